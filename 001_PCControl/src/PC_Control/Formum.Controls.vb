Namespace PC_Control
Partial Public Class Formum
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The controls the Handles clauses name. Each one that has a control on the form under its
    ''' new name is pointed at it after InitializeComponent, so the handler binds to that control.
    ''' </summary>
    Friend WithEvents recogAltCheckBox As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents footerPanel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideButton As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MinimizeButton As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents listPanel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HomeButton As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAgendaButton As System.Windows.Forms.Button
    Friend WithEvents SaveAgendaToolButton As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents loginButton As System.Windows.Forms.Button
    Friend Shadows WithEvents HelpButton As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IncluirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As New System.Windows.Forms.Timer
    Friend WithEvents picfotoemail As New System.Windows.Forms.PictureBox

    Public Sub New()
        InitializeComponent()
        NotifyIcon1 = TrayIcon
        recogAltCheckBox = ContactMenuItem
        footerPanel = OptionsMenuItem
        HideButton = TrayHideMenuItem
        listPanel = SecondMenuItem
        HomeButton = TrayExitMenuItem
        SaveAgendaButton = ActionButton
        SaveAgendaToolButton = RefreshButton
        Button4 = FourthMenuItem
        Button3 = TrayShowMenuItem
        Button18 = SettingsMenuItem
        Button12 = ReportMenuItem
        Button14 = SettingsMenuItem
        Button27 = SeventhMenuItem
        loginButton = ThirdButton
        HelpButton = FifthMenuItem
        IncluirToolStripMenuItem = ThirdMenuItem
        ' The agenda entry's delete and the archive beside the agenda's list, the description file
        ' beside Monitor Travado; placed from their neighbours, which InitializeComponent has scaled.
        Button17 = New System.Windows.Forms.Button With {.Text = "Excluir"}
        Button10 = New System.Windows.Forms.Button With {.Text = "Arquivo"}
        Button2 = New System.Windows.Forms.Button With {.Text = "Descrição"}
        Controls.AddRange({Button17, Button10, Button2})
        For Each button In {Button17, Button10, Button2}
            button.Width = TextRenderer.MeasureText(button.Text, button.Font).Width + 12
        Next
        Button17.Location = New System.Drawing.Point(TitleLabel.Right + 4, ActionButton.Bottom + 1)
        Button10.Location = New System.Drawing.Point(Button17.Right + 2, Button17.Top)
        Button2.Location = New System.Drawing.Point(EnableCheckBox.Right + 4, ModeComboBox.Bottom + 3)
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
