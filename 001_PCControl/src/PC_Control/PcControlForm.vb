Namespace PC_Control
Partial Class PcControlForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the components that Dispose releases. While it stays Nothing, Dispose skips it and
    ''' only the base class cleans up.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents AnimationTimer As System.Windows.Forms.Timer
    Friend WithEvents AutoStartCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AutoStartCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents CameraCycleLabel As System.Windows.Forms.Label
    Friend WithEvents SourceFolderLabel As System.Windows.Forms.Label
    Friend WithEvents CancelButton2 As System.Windows.Forms.Button
    Friend WithEvents ConfigDataSet As PC_Control.pccontrolDataSet
    Friend WithEvents ConfigTableAdapter As PC_Control.pccontrolDataSetTableAdapters.configuraTableAdapter
    Friend WithEvents ConfirmExitCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CountdownTimer As System.Windows.Forms.Timer
    Friend WithEvents DeleteButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DeviceGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DownloadProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents MoveFirstButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents EditMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' WithEvents is what lets the Handles clause on OpenArchive attach to this item's Click. If a
    ''' new item is assigned to the field, the handler moves to that item.
    ''' </summary>
    Friend WithEvents LogsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoveLastButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Shadows hides the Boolean HelpButton property that Form already has. Inside this class,
    ''' HelpButton therefore means this toolbar button and not the caption-bar help setting.
    ''' </summary>
    Friend Shadows WithEvents HelpButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HostTextBox As System.Windows.Forms.TextBox
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents InputTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LogListBox As System.Windows.Forms.ListBox
    Friend WithEvents LoggingCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MuteCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NavigatorBar As System.Windows.Forms.BindingNavigator
    Friend WithEvents NetworkGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents OptionsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DestinationFolderTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PollTimer As System.Windows.Forms.Timer
    Friend WithEvents PreviewPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents MoveNextButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RecordLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents MovePreviousButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents SaveDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ScreenCycleLabel As System.Windows.Forms.Label
    Friend WithEvents DestinationFolderLabel As System.Windows.Forms.Label
    Friend WithEvents PositionTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StartButton As System.Windows.Forms.Button
    Friend WithEvents StartWithWindowsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents ToolsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransferProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents UseCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ViewMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' The control fields above are declared without New, so they hold Nothing until they are
    ''' assigned. Any code that uses them belongs after InitializeComponent, not before it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' A disposing value of True means Dispose was called explicitly. A value of False means the
    ''' call comes from finalization, when other managed objects may already be gone and must not be
    ''' touched.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' AndAlso checks for Nothing first, so the container's Dispose is never called on an
            ' unset field.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Because this sits in Finally, the form's own cleanup still runs even when disposing
            ' the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ' The archive of the screens and cameras recorded, from the menu's "Logs" item.
    Private Sub OpenArchive(ByVal sender As Object, ByVal e As System.EventArgs) Handles LogsMenuItem.Click
        ' frmarquivo is the form's default instance, so repeated clicks show the same window and
        ' do not open new ones. Once that window has been closed and disposed, the next access
        ' creates a fresh instance.
        frmarquivo.Show()
    End Sub

End Class
End Namespace
