' Declares the archive form's controls, binding sources, typed-dataset table adapters, and print
' and preview components as WithEvents fields, and handles the form's closing. The closing handler
' decides which window comes back when the archive closes. If no visible PcControlForm is among
' the application's open forms, it shows MainWindow. Otherwise it shows nothing, leaving the
' visible menu in front.
Namespace PC_Control
Partial Class frmarquivo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each field is declared WithEvents, so a method whose Handles clause names the field stays
    ''' attached even when the field is assigned a new instance.
    ''' </summary>
    Friend WithEvents PrimaryPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents DetailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PageBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' Each table adapter type comes from the typed pccontrolDataSet's generated TableAdapters
    ''' namespace. These adapters are how this form's data is read from and written to the database.
    ''' </summary>
    Friend WithEvents AccountTableAdapter As PC_Control.pccontrolDataSetTableAdapters.conteladataTableAdapter
    Friend WithEvents AccountSearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AccountSearchBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AccountSearchTableAdapter As PC_Control.pccontrolDataSetTableAdapters.contelapesqTableAdapter
    Friend WithEvents ClientTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ClientBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CameraTableAdapter As PC_Control.pccontrolDataSetTableAdapters.concamdataTableAdapter
    Friend WithEvents CameraTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CameraBindingSource2 As System.Windows.Forms.BindingSource
    Friend WithEvents CameraSearchTableAdapter As PC_Control.pccontrolDataSetTableAdapters.concampesqTableAdapter
    Friend WithEvents CameraSearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SecondaryPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ThumbnailPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents PreviewPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents EmptyPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents PreviewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsPrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BannerPictureBox As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A PrintDocument raises PrintPage once for each page it renders. A PrintPreviewDialog shows
    ''' the pages of whatever PrintDocument is assigned to its Document property.
    ''' </summary>
    Friend WithEvents ReportDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents ReportPreviewDialog As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents ToolbarSearchBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents HeightLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolbarFilterBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolbarCountLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents PrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ImageTableAdapter As PC_Control.pccontrolDataSetTableAdapters.imagensTableAdapter
    Friend WithEvents ImageTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DeleteMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents HelpTooltip As System.Windows.Forms.ToolTip
    Friend WithEvents ShowAllButton As System.Windows.Forms.Button
    Friend WithEvents HelpMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These DataGridViewTextBoxColumn fields show each cell's value as text and edit it in a
    ''' TextBox.
    ''' </summary>
    Friend WithEvents DateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PlaceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TimeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FileColumn As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' The handler never reads e.CloseReason or sets e.Cancel, so it runs the same check whenever
    ''' this form begins closing, whatever started the close. OfType skips open forms of any other
    ''' type. With no PcControlForm open at all, Any returns False and MainWindow is shown.
    ''' </summary>
    Private Sub ReopenMainFormOnClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The archive opened from the visible main menu returns to it; opened from MainWindow,
        ' which hid itself, it shows MainWindow again. The menu is looked up among the open forms,
        ' since My.Forms.MainMenu would create a hidden one when none exists.
        If Not Application.OpenForms.OfType(Of PcControlForm)().Any(Function(menu) menu.Visible) Then My.Forms.MainWindow.Show()
    End Sub
End Class
End Namespace
