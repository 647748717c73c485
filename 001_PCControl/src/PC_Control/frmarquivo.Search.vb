Namespace PC_Control
Partial Public Class frmarquivo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the components that Dispose releases; Dispose touches it only when disposing is True
    ''' and it is not Nothing.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    Friend WithEvents SearchBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents NavigatorBar As System.Windows.Forms.BindingNavigator
    Friend WithEvents CountLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents MoveFirstButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MovePreviousButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PositionTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MoveNextButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MoveLastButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ThirdSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FourthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SearchToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrimaryBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MenuBar As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SearchButton As System.Windows.Forms.Button
    Friend WithEvents CameraBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SearchQueryTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SearchResultsSource As System.Windows.Forms.BindingSource
    Friend WithEvents ImagesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FirstPreviewBox As System.Windows.Forms.PictureBox
    Friend WithEvents SecondPreviewBox As System.Windows.Forms.PictureBox
    Friend WithEvents ThirdPreviewBox As System.Windows.Forms.PictureBox
    Friend WithEvents LogoPictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ConImagensAdapter As PC_Control.pccontrolDataSetTableAdapters.conimagensTableAdapter
    Friend WithEvents ConImgDataAdapter As PC_Control.pccontrolDataSetTableAdapters.conimgdataTableAdapter
    Friend WithEvents ConScreenAdapter As PC_Control.pccontrolDataSetTableAdapters.contelaTableAdapter
    Friend WithEvents CameraAdapter As PC_Control.pccontrolDataSetTableAdapters.concamaraTableAdapter
    Friend WithEvents ConSearchAdapter As PC_Control.pccontrolDataSetTableAdapters.conpesquisaTableAdapter

    ''' <summary>
    ''' Set by ValidatePrintAndPreview just before the preview opens and read by PrintArchive while
    ''' the page is drawn, so it carries the chosen picture from the click to the print handler. It
    ''' may be Nothing, and then only the grid rows are printed.
    ''' </summary>
    Private _printImage As System.Drawing.Image

    ''' <summary>
    ''' Because _accessMode is fixed here, ConfirmAndDelete always takes its sites wording on an
    ''' empty grid and its sites branch when it asks for confirmation.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' The archive holds the records of the sites used: the mode ConfirmAndDelete asks for.
        _accessMode = "Utilização de Sites"
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Disposing the components only on an explicit Dispose, not during finalization, means
            ' the form releases no managed objects from the finalizer thread.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is disposed even when disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the archive's searches and keeps those of the days the calendars tick: from the first
    ''' calendar's day, up to the second's when it is ticked too; with none ticked, all of them.
    ''' </summary>
    Private Sub ApplySearchFilter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchButton.Click, SearchToolButton.Click, SearchMenuItem.Click
        ' The table is refilled on every search, including the one ConfirmAndDelete runs after
        ' Apaga, so the filter below applies to the rows as they are now saved.
        SearchAdapter.Fill(ControlData.pesquisa)
        If StartDatePicker.Checked Then
            Dim inicio As Date = StartDatePicker.Value.Date
            ' With only the start calendar ticked, fim equals inicio, so the range covers that
            ' single day.
            Dim fim As Date = If(EndDatePicker.Checked, EndDatePicker.Value.Date, inicio)
            ' Both bounds are whole days, and the upper bound is the day after fim and is
            ' exclusive, so rows timed late on the end day still match. For a start on day D and
            ' an end on day D+2, the filter keeps D <= pesqdatainicial < D+3. InvariantCulture
            ' keeps the month/day/year literal free of the user's regional separators. An end day
            ' before the start day leaves no rows.
            SearchBindingSource.Filter = String.Format(System.Globalization.CultureInfo.InvariantCulture, _
                "pesqdatainicial >= #{0:MM/dd/yyyy}# AND pesqdatainicial < #{1:MM/dd/yyyy}#", inicio, fim.AddDays(1))
        Else
            ' With the start calendar unticked, the end calendar is ignored and every filled row
            ' is shown.
            SearchBindingSource.RemoveFilter()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the record selected in the archive and saves.
    ''' </summary>
    Private Sub Apaga()
        ' Marks the current row as deleted in the table. Update must come after it, because only
        ' rows already marked deleted are sent to the database as deletes.
        SearchBindingSource.RemoveCurrent()
        SearchAdapter.Update(ControlData.pesquisa)
    End Sub

    ''' <summary>
    ''' Closes the connection only when it is open, so calling it on a connection that is already
    ''' closed does nothing.
    ''' </summary>
    Private Sub FecharBD()
        If SearchAdapter.Connection.State = ConnectionState.Open Then SearchAdapter.Connection.Close()
    End Sub

    ''' <summary>
    ''' Shows the print preview of the archive list and of the picture double-clicked (or of the
    ''' one the archive shows); with nothing to print, a warning.
    ''' </summary>
    Private Sub ValidatePrintAndPreview(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintMenuItem.Click, PrintToolButton.Click, ToolsPrintMenuItem.Click, PreviewMenuItem.Click
        ' Menu and tool-button clicks are not PictureBoxes, so TryCast gives Nothing and they fall
        ' back to LogoPictureBox2. A double-clicked picture prints itself.
        Dim imagem As PictureBox = TryCast(sender, PictureBox)
        If imagem Is Nothing Then imagem = LogoPictureBox2
        ' The warning appears only when the grid is empty and the picture is empty too. Rows
        ' alone, or a picture alone, are enough to open the preview.
        If ResultsGrid.Rows.Count = 0 And imagem.Image Is Nothing Then
            MsgBox("Não existem registos para imprimir", MsgBoxStyle.Exclamation, "Aviso")
            Exit Sub
        End If
        _printImage = imagem.Image
        ' Opening the preview makes ReportDocument render its pages, which raises PrintPage and
        ' runs PrintArchive.
        ReportPreviewDialog.Document = ReportDocument
        ReportPreviewDialog.ShowDialog()
    End Sub

    Private Sub PrintArchive(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ReportDocument.PrintPage
        ' Starts at the top margin and moves down by one line of the form's font for each grid
        ' row.
        Dim y As Single = e.MarginBounds.Top
        For Each linha As DataGridViewRow In ResultsGrid.Rows
            Dim campos As New List(Of String)
            For Each celula As DataGridViewCell In linha.Cells
                ' Uses each cell's FormattedValue, so the printout shows the text as the grid
                ' displays it rather than the raw cell value.
                campos.Add(CStr(celula.FormattedValue))
            Next
            ' Each row prints as one line, with its cells joined by four spaces and no column
            ' alignment.
            e.Graphics.DrawString(String.Join("    ", campos), Me.Font, Brushes.Black, e.MarginBounds.Left, y)
            y += Me.Font.GetHeight(e.Graphics)
        Next
        ' The picture is drawn at its natural size below the last row. HasMorePages is never set,
        ' so everything is drawn on one page.
        If _printImage IsNot Nothing Then e.Graphics.DrawImage(_printImage, e.MarginBounds.Left, y)
    End Sub

    Private Sub CloseArchive(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseMenu.Click, CloseToolButton.Click
        Me.Close()
    End Sub

End Class
End Namespace
