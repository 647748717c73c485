Namespace PC_Control
Partial Class Formum
    Inherits System.Windows.Forms.Form

    Friend WithEvents ModeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents EnableCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ModeLabel As System.Windows.Forms.Label
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents SettingsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents AutoStartCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FirstRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SecondRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ThirdRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents FourthRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenAgendaMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TrayIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents TrayContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TrayShowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayAboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayHideMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgressTimer As System.Windows.Forms.Timer
    Friend WithEvents LoadProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents InputTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ValueLabel As System.Windows.Forms.Label
    Friend WithEvents AutoSaveTimer As System.Windows.Forms.Timer
    Friend WithEvents SaveChangesButton As System.Windows.Forms.Button
    Friend WithEvents HelpToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents CopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents StartButton As System.Windows.Forms.Button
    Friend WithEvents SaveAgendaButton As System.Windows.Forms.Button
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents ToolsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpAboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
