Namespace PC_Control
Partial Public Class Formum
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The controls the Handles clauses name. Each one that has a control on the form under its
    ''' new name is pointed at it after InitializeComponent, so the handler binds to that control.
    ''' </summary>
    Friend WithEvents MinimizeButton As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteEntryButton As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents ArchiveButton As System.Windows.Forms.Button
    Friend WithEvents DescriptionButton As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As New System.Windows.Forms.Timer
    Friend WithEvents picfotoemail As New System.Windows.Forms.PictureBox

    Public Sub New()
        InitializeComponent()
        Button12 = ReportMenuItem
        Button14 = SettingsMenuItem
        Button27 = SeventhMenuItem
        ' The agenda entry's delete and the archive beside the agenda's list, the description file
        ' beside Monitor Travado; placed from their neighbours, which InitializeComponent has scaled.
        DeleteEntryButton = New System.Windows.Forms.Button With {.Text = "Excluir"}
        ArchiveButton = New System.Windows.Forms.Button With {.Text = "Arquivo"}
        DescriptionButton = New System.Windows.Forms.Button With {.Text = "Descrição"}
        Controls.AddRange({DeleteEntryButton, ArchiveButton, DescriptionButton})
        For Each button In {DeleteEntryButton, ArchiveButton, DescriptionButton}
            button.Width = TextRenderer.MeasureText(button.Text, button.Font).Width + 12
        Next
        DeleteEntryButton.Location = New System.Drawing.Point(TitleLabel.Right + 4, SaveAgendaButton.Bottom + 1)
        ArchiveButton.Location = New System.Drawing.Point(DeleteEntryButton.Right + 2, DeleteEntryButton.Top)
        DescriptionButton.Location = New System.Drawing.Point(EnableCheckBox.Right + 4, ModeComboBox.Bottom + 3)
        ' A new agenda row has no date yet: Mono hands its DBNull on to the picker and throws,
        ' where .NET leaves the picker as it is.
        DatePicker.DataBindings("Value").NullValue = Now
    End Sub

    ' The registration forms set these on the main window; each stands for the menu item that
    ' VerificaRegisto sets the same way.
    Friend ReadOnly Property EditionItem As System.Windows.Forms.ToolStripMenuItem
        Get
            Return SixthMenuItem
        End Get
    End Property

    Friend ReadOnly Property txttitulo As System.Windows.Forms.ToolStripMenuItem
        Get
            Return SixthMenuItem
        End Get
    End Property

    Friend ReadOnly Property btmudar As System.Windows.Forms.ToolStripMenuItem
        Get
            Return SeventhMenuItem
        End Get
    End Property

    Friend ReadOnly Property btok As System.Windows.Forms.ToolStripMenuItem
        Get
            Return SettingsMenuItem
        End Get
    End Property

    Friend ReadOnly Property btcancel As System.Windows.Forms.ToolStripMenuItem
        Get
            Return ReportMenuItem
        End Get
    End Property

End Class
End Namespace
