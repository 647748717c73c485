Namespace PC_Control
Partial Class Formum
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Formum))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DayLabel = New System.Windows.Forms.Label
        Me.HourLabel = New System.Windows.Forms.Label
        Me.MinuteLabel = New System.Windows.Forms.Label
        Me.ModeComboBox = New System.Windows.Forms.ComboBox
        Me.AgendaEntriesBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.AgendaDataSet = New PC_Control.pccontrolDataSet
        Me.ApplyButton = New System.Windows.Forms.Button
        Me.EnableCheckBox = New System.Windows.Forms.CheckBox
        Me.ModeLabel = New System.Windows.Forms.Label
        Me.CancelButton = New System.Windows.Forms.Button
        Me.SettingsGroupBox = New System.Windows.Forms.GroupBox
        Me.FourthRadioButton = New System.Windows.Forms.RadioButton
        Me.FirstRadioButton = New System.Windows.Forms.RadioButton
        Me.SecondRadioButton = New System.Windows.Forms.RadioButton
        Me.ThirdRadioButton = New System.Windows.Forms.RadioButton
        Me.AutoStartCheckBox = New System.Windows.Forms.CheckBox
        Me.MainMenu = New System.Windows.Forms.MenuStrip
        Me.FileMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RestartAgendaMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenAgendaMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpAboutMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PingNetMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoginMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VoiceRecognitionMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VoiceProgramMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RecogMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WelcomeMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LogoutMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpContentsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SuggestionsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SixthMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SeventhMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayIcon = New System.Windows.Forms.NotifyIcon(Me._components)
        Me.TrayContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.TrayShowMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayVoiceProgramMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayHelpMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayAboutMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TrayHideMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProgressTimer = New System.Windows.Forms.Timer(Me._components)
        Me.LoadProgressBar = New System.Windows.Forms.ProgressBar
        Me.InputTextBox = New System.Windows.Forms.TextBox
        Me.ValueLabel = New System.Windows.Forms.Label
        Me.AutoSaveTimer = New System.Windows.Forms.Timer(Me._components)
        Me.SaveChangesButton = New System.Windows.Forms.Button
        Me.HelpToolTip = New System.Windows.Forms.ToolTip(Me._components)
        Me.BrowseButton = New System.Windows.Forms.Button
        Me.StartButton = New System.Windows.Forms.Button
        Me.FirstButton = New System.Windows.Forms.Button
        Me.InfoLabel = New System.Windows.Forms.Label
        Me.SaveAgendaButton = New System.Windows.Forms.Button
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.CloseButton = New System.Windows.Forms.Button
        Me.AgendaGrid = New System.Windows.Forms.DataGridView
        Me.TaskColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HourColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MinuteColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DatePicker = New System.Windows.Forms.DateTimePicker
        Me.RecordNavigator = New System.Windows.Forms.BindingNavigator(Me._components)
        Me.FirstToolButton = New System.Windows.Forms.ToolStripButton
        Me.NavigatorBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.ToolLabel = New System.Windows.Forms.ToolStripLabel
        Me.ActionToolButton = New System.Windows.Forms.ToolStripButton
        Me.ThirdToolButton = New System.Windows.Forms.ToolStripButton
        Me.FourthToolButton = New System.Windows.Forms.ToolStripButton
        Me.FirstToolSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.ToolTextBox = New System.Windows.Forms.ToolStripTextBox
        Me.SecondToolSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.FifthToolButton = New System.Windows.Forms.ToolStripButton
        Me.SixthToolButton = New System.Windows.Forms.ToolStripButton
        Me.ThirdToolSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.SeventhToolButton = New System.Windows.Forms.ToolStripButton
        Me.EighthToolButton = New System.Windows.Forms.ToolStripButton
        Me.NinthToolButton = New System.Windows.Forms.ToolStripButton
        Me.TenthToolButton = New System.Windows.Forms.ToolStripButton
        Me.FourthToolSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.EleventhToolButton = New System.Windows.Forms.ToolStripButton
        Me.TwelfthToolButton = New System.Windows.Forms.ToolStripButton
        Me.ThirteenthToolButton = New System.Windows.Forms.ToolStripButton
        Me.FifthToolSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.FourteenthToolButton = New System.Windows.Forms.ToolStripButton
        Me.CurrentIdTextBox = New System.Windows.Forms.TextBox
        Me.IdTextBox = New System.Windows.Forms.TextBox
        Me.DateTextBox = New System.Windows.Forms.TextBox
        Me.HourTextBox = New System.Windows.Forms.TextBox
        Me.HourMaskedTextBox = New System.Windows.Forms.MaskedTextBox
        Me.MinuteMaskedTextBox = New System.Windows.Forms.MaskedTextBox
        Me.MinuteTextBox = New System.Windows.Forms.TextBox
        Me.AttachmentTextBox = New System.Windows.Forms.TextBox
        Me.FileOpenDialog = New System.Windows.Forms.OpenFileDialog
        Me.PasswordPanel = New System.Windows.Forms.Panel
        Me.PasswordCancelButton = New System.Windows.Forms.Button
        Me.LoginButton = New System.Windows.Forms.Button
        Me.StatusLabel = New System.Windows.Forms.Label
        Me.PasswordTextBox = New System.Windows.Forms.TextBox
        Me.SearchTextBox = New System.Windows.Forms.TextBox
        Me.ScheduleBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.TaskTextBox = New System.Windows.Forms.TextBox
        Me.ClockTimer = New System.Windows.Forms.Timer(Me._components)
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me._components)
        Me.AlertTimer = New System.Windows.Forms.Timer(Me._components)
        Me.AgendaTableAdapter = New PC_Control.pccontrolDataSetTableAdapters.agendaTableAdapter
        Me.ConagendaTableAdapter = New PC_Control.pccontrolDataSetTableAdapters.conagendaTableAdapter
        Me.TempoAdapter = New PC_Control.pccontrolDataSetTableAdapters.tempoTableAdapter
        Me.TrayIcon2 = New System.Windows.Forms.NotifyIcon(Me._components)
        Me.CheckTimer = New System.Windows.Forms.Timer(Me._components)
        Me.MessageTimer = New System.Windows.Forms.Timer(Me._components)
        Me.AltTrayIcon = New System.Windows.Forms.NotifyIcon(Me._components)
        Dim Label1 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        CType(Me.AgendaEntriesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AgendaDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsGroupBox.SuspendLayout()
        Me.MainMenu.SuspendLayout()
        Me.TrayContextMenu.SuspendLayout()
        CType(Me.AgendaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RecordNavigator.SuspendLayout()
        CType(Me.NavigatorBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PasswordPanel.SuspendLayout()
        CType(Me.ScheduleBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Location = New System.Drawing.Point(405, 240)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(41, 13)
        Label7.TabIndex = 75
        Label7.Text = "Status:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(247, 240)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(37, 13)
        Label1.TabIndex = 76
        Label1.Text = "Exec.:"
        '
        'DayLabel
        '
        Me.DayLabel.AutoSize = True
        Me.DayLabel.Image = CType(resources.GetObject("DayLabel.Image"), System.Drawing.Image)
        Me.DayLabel.Location = New System.Drawing.Point(234, 47)
        Me.DayLabel.Name = "DayLabel"
        Me.DayLabel.Size = New System.Drawing.Size(84, 13)
        Me.DayLabel.TabIndex = 31
        Me.DayLabel.Text = "Pcs da Rede"
        '
        'HourLabel
        '
        Me.HourLabel.AutoSize = True
        Me.HourLabel.Image = CType(resources.GetObject("HourLabel.Image"), System.Drawing.Image)
        Me.HourLabel.Location = New System.Drawing.Point(234, 75)
        Me.HourLabel.Name = "HourLabel"
        Me.HourLabel.Size = New System.Drawing.Size(120, 13)
        Me.HourLabel.TabIndex = 32
        Me.HourLabel.Text = "Pcs Selecionados"
        '
        'MinuteLabel
        '
        Me.MinuteLabel.AutoSize = True
        Me.MinuteLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinuteLabel.Image = CType(resources.GetObject("MinuteLabel.Image"), System.Drawing.Image)
        Me.MinuteLabel.Location = New System.Drawing.Point(414, 74)
        Me.MinuteLabel.Name = "MinuteLabel"
        Me.MinuteLabel.Size = New System.Drawing.Size(34, 15)
        Me.MinuteLabel.TabIndex = 43
        Me.MinuteLabel.Text = "Aula"
        '
        'ModeComboBox
        '
        Me.ModeComboBox.BackColor = System.Drawing.Color.AliceBlue
        Me.ModeComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AgendaEntriesBindingSource, "tarefa", True))
        Me.ModeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ModeComboBox.FormattingEnabled = True
        Me.ModeComboBox.Items.AddRange(New Object() {"Encerrar", "Suspender", "Reiniciar", "Bloquear", "Informação", "probagama", "Programa", "Shutdown", "Hibernar", "Opcao10", "Opcao11"})
        Me.ModeComboBox.Location = New System.Drawing.Point(12, 44)
        Me.ModeComboBox.Name = "ModeComboBox"
        Me.ModeComboBox.Size = New System.Drawing.Size(200, 21)
        Me.ModeComboBox.TabIndex = 1
        '
        'AgendaEntriesBindingSource
        '
        Me.AgendaEntriesBindingSource.DataMember = "agenda"
        Me.AgendaEntriesBindingSource.DataSource = Me.AgendaDataSet
        '
        'AgendaDataSet
        '
        Me.AgendaDataSet.DataSetName = "pccontrolDataSet"
        Me.AgendaDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ApplyButton
        '
        Me.ApplyButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ApplyButton.Location = New System.Drawing.Point(12, 231)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(76, 26)
        Me.ApplyButton.TabIndex = 6
        Me.ApplyButton.Text = "Selec. Tudo"
        Me.ApplyButton.UseVisualStyleBackColor = True
        '
        'EnableCheckBox
        '
        Me.EnableCheckBox.AutoSize = True
        Me.EnableCheckBox.BackgroundImage = Global.Resources.Resources2.FileIconImage
        Me.EnableCheckBox.Location = New System.Drawing.Point(11, 71)
        Me.EnableCheckBox.Name = "EnableCheckBox"
        Me.EnableCheckBox.Size = New System.Drawing.Size(109, 17)
        Me.EnableCheckBox.TabIndex = 3
        Me.EnableCheckBox.Text = "Monitor Travado"
        Me.EnableCheckBox.UseVisualStyleBackColor = True
        '
        'ModeLabel
        '
        Me.ModeLabel.AutoSize = True
        Me.ModeLabel.Image = Global.Resources.Resources2.FileIconImage
        Me.ModeLabel.Location = New System.Drawing.Point(9, 28)
        Me.ModeLabel.Name = "ModeLabel"
        Me.ModeLabel.Size = New System.Drawing.Size(102, 13)
        Me.ModeLabel.TabIndex = 3
        Me.ModeLabel.Text = "Laboratório/Aula"
        '
        'CancelButton
        '
        Me.CancelButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CancelButton.Enabled = False
        Me.CancelButton.Location = New System.Drawing.Point(136, 231)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(76, 26)
        Me.CancelButton.TabIndex = 7
        Me.CancelButton.Text = "Desligar"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'SettingsGroupBox
        '
        Me.SettingsGroupBox.BackgroundImage = Global.Resources.Resources2.FileIconImage
        Me.SettingsGroupBox.Controls.Add(Me.FourthRadioButton)
        Me.SettingsGroupBox.Controls.Add(Me.FirstRadioButton)
        Me.SettingsGroupBox.Controls.Add(Me.SecondRadioButton)
        Me.SettingsGroupBox.Controls.Add(Me.ThirdRadioButton)
        Me.SettingsGroupBox.Enabled = False
        Me.SettingsGroupBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SettingsGroupBox.Location = New System.Drawing.Point(12, 140)
        Me.SettingsGroupBox.Name = "SettingsGroupBox"
        Me.SettingsGroupBox.Size = New System.Drawing.Size(199, 69)
        Me.SettingsGroupBox.TabIndex = 5
        Me.SettingsGroupBox.TabStop = False
        Me.SettingsGroupBox.Text = "Selecione a Ação"
        '
        'FourthRadioButton
        '
        Me.FourthRadioButton.AutoSize = True
        Me.FourthRadioButton.BackgroundImage = CType(resources.GetObject("FourthRadioButton.BackgroundImage"), System.Drawing.Image)
        Me.FourthRadioButton.ForeColor = System.Drawing.Color.Black
        Me.FourthRadioButton.Location = New System.Drawing.Point(113, 42)
        Me.FourthRadioButton.Name = "FourthRadioButton"
        Me.FourthRadioButton.Size = New System.Drawing.Size(70, 17)
        Me.FourthRadioButton.TabIndex = 11
        Me.FourthRadioButton.Text = "Reiniciar"
        Me.FourthRadioButton.UseVisualStyleBackColor = True
        '
        'FirstRadioButton
        '
        Me.FirstRadioButton.AutoSize = True
        Me.FirstRadioButton.BackgroundImage = CType(resources.GetObject("FirstRadioButton.BackgroundImage"), System.Drawing.Image)
        Me.FirstRadioButton.ForeColor = System.Drawing.Color.Black
        Me.FirstRadioButton.Location = New System.Drawing.Point(113, 19)
        Me.FirstRadioButton.Name = "FirstRadioButton"
        Me.FirstRadioButton.Size = New System.Drawing.Size(70, 17)
        Me.FirstRadioButton.TabIndex = 10
        Me.FirstRadioButton.Text = "Bloquear"
        Me.FirstRadioButton.UseVisualStyleBackColor = True
        '
        'SecondRadioButton
        '
        Me.SecondRadioButton.AutoSize = True
        Me.SecondRadioButton.BackgroundImage = CType(resources.GetObject("SecondRadioButton.BackgroundImage"), System.Drawing.Image)
        Me.SecondRadioButton.ForeColor = System.Drawing.Color.Black
        Me.SecondRadioButton.Location = New System.Drawing.Point(6, 42)
        Me.SecondRadioButton.Name = "SecondRadioButton"
        Me.SecondRadioButton.Size = New System.Drawing.Size(65, 17)
        Me.SecondRadioButton.TabIndex = 9
        Me.SecondRadioButton.Text = "Desligar"
        Me.SecondRadioButton.UseVisualStyleBackColor = True
        '
        'ThirdRadioButton
        '
        Me.ThirdRadioButton.AutoSize = True
        Me.ThirdRadioButton.BackgroundImage = CType(resources.GetObject("ThirdRadioButton.BackgroundImage"), System.Drawing.Image)
        Me.ThirdRadioButton.Checked = True
        Me.ThirdRadioButton.ForeColor = System.Drawing.Color.Black
        Me.ThirdRadioButton.Location = New System.Drawing.Point(6, 19)
        Me.ThirdRadioButton.Name = "ThirdRadioButton"
        Me.ThirdRadioButton.Size = New System.Drawing.Size(86, 17)
        Me.ThirdRadioButton.TabIndex = 0
        Me.ThirdRadioButton.TabStop = True
        Me.ThirdRadioButton.Text = "Desbloquear"
        Me.ThirdRadioButton.UseVisualStyleBackColor = True
        '
        'AutoStartCheckBox
        '
        Me.AutoStartCheckBox.AutoSize = True
        Me.AutoStartCheckBox.BackgroundImage = Global.Resources.Resources2.FileIconImage
        Me.AutoStartCheckBox.Enabled = False
        Me.AutoStartCheckBox.Location = New System.Drawing.Point(12, 120)
        Me.AutoStartCheckBox.Name = "AutoStartCheckBox"
        Me.AutoStartCheckBox.Size = New System.Drawing.Size(180, 17)
        Me.AutoStartCheckBox.TabIndex = 4
        Me.AutoStartCheckBox.Text = "Usar Tempo de Inicialização"
        Me.AutoStartCheckBox.UseVisualStyleBackColor = True
        '
        'MainMenu
        '
        Me.MainMenu.BackgroundImage = Global.Resources.Resources2.FileIconImage
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenuItem, Me.ToolsMenu, Me.HelpMenu})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(499, 24)
        Me.MainMenu.TabIndex = 2
        Me.MainMenu.Text = "MainMenu"
        '
        'FileMenuItem
        '
        Me.FileMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyMenuItem, Me.PasteMenuItem, Me.RestartAgendaMenuItem, Me.OpenAgendaMenuItem, Me.MenuSeparator, Me.ExitMenuItem})
        Me.FileMenuItem.Name = "FileMenuItem"
        Me.FileMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.FileMenuItem.Text = "Arquivo"
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.CopyMenuItem.Image = CType(resources.GetObject("CopyMenuItem.Image"), System.Drawing.Image)
        Me.CopyMenuItem.Name = "CopyMenuItem"
        Me.CopyMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.CopyMenuItem.Text = "Selec. Tudo"
        '
        'PasteMenuItem
        '
        Me.PasteMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.PasteMenuItem.Enabled = False
        Me.PasteMenuItem.Image = CType(resources.GetObject("PasteMenuItem.Image"), System.Drawing.Image)
        Me.PasteMenuItem.Name = "PasteMenuItem"
        Me.PasteMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.PasteMenuItem.Text = "Desligar"
        '
        'RestartAgendaMenuItem
        '
        Me.RestartAgendaMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.RestartAgendaMenuItem.Enabled = False
        Me.RestartAgendaMenuItem.Image = CType(resources.GetObject("RestartAgendaMenuItem.Image"), System.Drawing.Image)
        Me.RestartAgendaMenuItem.Name = "RestartAgendaMenuItem"
        Me.RestartAgendaMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.RestartAgendaMenuItem.Text = "Reiniciar"
        '
        'OpenAgendaMenuItem
        '
        Me.OpenAgendaMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.OpenAgendaMenuItem.Image = CType(resources.GetObject("OpenAgendaMenuItem.Image"), System.Drawing.Image)
        Me.OpenAgendaMenuItem.Name = "OpenAgendaMenuItem"
        Me.OpenAgendaMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenAgendaMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.OpenAgendaMenuItem.Text = "Abrir Agenda"
        Me.OpenAgendaMenuItem.ToolTipText = "Clique para selecionar os laboratórios das aulas e para conectar com a impressora" & _
            "."
        '
        'MenuSeparator
        '
        Me.MenuSeparator.BackColor = System.Drawing.Color.AliceBlue
        Me.MenuSeparator.Name = "MenuSeparator"
        Me.MenuSeparator.Size = New System.Drawing.Size(198, 6)
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.ExitMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.ExitMenuItem.Image = CType(resources.GetObject("ExitMenuItem.Image"), System.Drawing.Image)
        Me.ExitMenuItem.Name = "ExitMenuItem"
        Me.ExitMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ExitMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ExitMenuItem.Text = "Sair"
        Me.ExitMenuItem.ToolTipText = "Sair do Programa"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolsMenuItem, Me.HelpAboutMenuItem, Me.PingNetMenuItem, Me.LoginMenuItem, Me.ReportMenuItem, Me.VoiceRecognitionMenuItem, Me.WelcomeMenuItem, Me.LogoutMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(84, 20)
        Me.ToolsMenu.Text = "Ferramentas"
        '
        'ToolsMenuItem
        '
        Me.ToolsMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.ToolsMenuItem.Image = CType(resources.GetObject("ToolsMenuItem.Image"), System.Drawing.Image)
        Me.ToolsMenuItem.Name = "ToolsMenuItem"
        Me.ToolsMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.ToolsMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ToolsMenuItem.Text = "Bloquear Seleção"
        '
        'HelpAboutMenuItem
        '
        Me.HelpAboutMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.HelpAboutMenuItem.Enabled = False
        Me.HelpAboutMenuItem.Image = CType(resources.GetObject("HelpAboutMenuItem.Image"), System.Drawing.Image)
        Me.HelpAboutMenuItem.Name = "HelpAboutMenuItem"
        Me.HelpAboutMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.HelpAboutMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.HelpAboutMenuItem.Text = "Desbloquear Seleção"
        '
        'PingNetMenuItem
        '
        Me.PingNetMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.PingNetMenuItem.Image = CType(resources.GetObject("PingNetMenuItem.Image"), System.Drawing.Image)
        Me.PingNetMenuItem.Name = "PingNetMenuItem"
        Me.PingNetMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.PingNetMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.PingNetMenuItem.Text = "Novo Item (Agenda)"
        '
        'LoginMenuItem
        '
        Me.LoginMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.LoginMenuItem.Image = CType(resources.GetObject("LoginMenuItem.Image"), System.Drawing.Image)
        Me.LoginMenuItem.Name = "LoginMenuItem"
        Me.LoginMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.LoginMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.LoginMenuItem.Text = "Visualizar Agenda"
        '
        'ReportMenuItem
        '
        Me.ReportMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.ReportMenuItem.Image = Global.Resources.Resources2.controls1
        Me.ReportMenuItem.Name = "ReportMenuItem"
        Me.ReportMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ReportMenuItem.Text = "Controle de Áudio (Padrão)"
        '
        'VoiceRecognitionMenuItem
        '
        Me.VoiceRecognitionMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.VoiceRecognitionMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VoiceProgramMenuItem, Me.RecogMenuItem})
        Me.VoiceRecognitionMenuItem.Name = "VoiceRecognitionMenuItem"
        Me.VoiceRecognitionMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.VoiceRecognitionMenuItem.Text = "Reconhecimento de Voz"
        Me.VoiceRecognitionMenuItem.ToolTipText = "Controle os computadores por comandos de voz."
        '
        'VoiceProgramMenuItem
        '
        Me.VoiceProgramMenuItem.Name = "VoiceProgramMenuItem"
        Me.VoiceProgramMenuItem.Size = New System.Drawing.Size(265, 22)
        Me.VoiceProgramMenuItem.Text = "Controle de Áudio"
        '
        'RecogMenuItem
        '
        Me.RecogMenuItem.Name = "RecogMenuItem"
        Me.RecogMenuItem.Size = New System.Drawing.Size(265, 22)
        Me.RecogMenuItem.Text = "Configurar Reconhecimento"
        '
        'WelcomeMenuItem
        '
        Me.WelcomeMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.WelcomeMenuItem.Name = "WelcomeMenuItem"
        Me.WelcomeMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.WelcomeMenuItem.Text = "Mensagem Inicial"
        Me.WelcomeMenuItem.ToolTipText = "Mostra a mensagem de boas-vindas do programa."
        '
        'LogoutMenuItem
        '
        Me.LogoutMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.LogoutMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportMenuItem, Me.ExitMenuItem2})
        Me.LogoutMenuItem.Name = "LogoutMenuItem"
        Me.LogoutMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.LogoutMenuItem.Text = "Segurança/Reiniciar"
        '
        'ImportMenuItem
        '
        Me.ImportMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.ImportMenuItem.Name = "ImportMenuItem"
        Me.ImportMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.ImportMenuItem.Text = "Cód. Segurança"
        '
        'ExitMenuItem2
        '
        Me.ExitMenuItem2.BackColor = System.Drawing.Color.AliceBlue
        Me.ExitMenuItem2.Name = "ExitMenuItem2"
        Me.ExitMenuItem2.Size = New System.Drawing.Size(128, 22)
        Me.ExitMenuItem2.Text = "Segurança"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpContentsMenuItem, Me.SuggestionsMenuItem, Me.AboutMenuItem, Me.SettingsMenuItem, Me.SixthMenuItem, Me.SeventhMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(60, 20)
        Me.HelpMenu.Text = "Ajuda"
        '
        'HelpContentsMenuItem
        '
        Me.HelpContentsMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.HelpContentsMenuItem.Image = CType(resources.GetObject("HelpContentsMenuItem.Image"), System.Drawing.Image)
        Me.HelpContentsMenuItem.Name = "HelpContentsMenuItem"
        Me.HelpContentsMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.HelpContentsMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.HelpContentsMenuItem.Text = "Ajuda"
        '
        'SuggestionsMenuItem
        '
        Me.SuggestionsMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.SuggestionsMenuItem.Image = CType(resources.GetObject("SuggestionsMenuItem.Image"), System.Drawing.Image)
        Me.SuggestionsMenuItem.Name = "SuggestionsMenuItem"
        Me.SuggestionsMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.SuggestionsMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.SuggestionsMenuItem.Text = "Envio de Sugestões"
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.AboutMenuItem.Image = CType(resources.GetObject("AboutMenuItem.Image"), System.Drawing.Image)
        Me.AboutMenuItem.Name = "AboutMenuItem"
        Me.AboutMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.AboutMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.AboutMenuItem.Text = "Sobre"
        '
        'SettingsMenuItem
        '
        Me.SettingsMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.SettingsMenuItem.Image = CType(resources.GetObject("SettingsMenuItem.Image"), System.Drawing.Image)
        Me.SettingsMenuItem.Name = "SettingsMenuItem"
        Me.SettingsMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.SettingsMenuItem.Text = "Atualizações"
        '
        'SixthMenuItem
        '
        Me.SixthMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.SixthMenuItem.Name = "SixthMenuItem"
        Me.SixthMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.SixthMenuItem.Text = "Contatos"
        '
        'SeventhMenuItem
        '
        Me.SeventhMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.SeventhMenuItem.Name = "SeventhMenuItem"
        Me.SeventhMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.SeventhMenuItem.Text = "Onde Stoper"
        '
        'TrayIcon
        '
        Me.TrayIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TrayIcon.BalloonTipText = "Clique para Acessar os Menus"
        Me.TrayIcon.BalloonTipTitle = "Pc Control"
        Me.TrayIcon.ContextMenuStrip = Me.TrayContextMenu
        Me.TrayIcon.Icon = CType(resources.GetObject("TrayIcon.Icon"), System.Drawing.Icon)
        Me.TrayIcon.Text = "PC Control"
        Me.TrayIcon.Visible = True
        '
        'TrayContextMenu
        '
        Me.TrayContextMenu.AccessibleDescription = Global.Resources.MainFormStrings.cbum_Items10
        Me.TrayContextMenu.AccessibleName = Global.Resources.MainFormStrings.cbum_Items10
        Me.TrayContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TrayShowMenuItem, Me.TrayVoiceProgramMenuItem, Me.TrayHelpMenuItem, Me.TrayAboutMenuItem, Me.TrayHideMenuItem, Me.OpenMenuItem})
        Me.TrayContextMenu.Name = "TrayContextMenu"
        Me.TrayContextMenu.Size = New System.Drawing.Size(266, 136)
        Me.TrayContextMenu.Text = "TrayIcon"
        '
        'TrayShowMenuItem
        '
        Me.TrayShowMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.TrayShowMenuItem.BackgroundImage = CType(resources.GetObject("TrayShowMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.TrayShowMenuItem.Image = Global.Resources.Resources2.b_mover_direita
        Me.TrayShowMenuItem.Name = "TrayShowMenuItem"
        Me.TrayShowMenuItem.Size = New System.Drawing.Size(265, 22)
        Me.TrayShowMenuItem.Text = "Abrir Agenda"
        '
        'TrayVoiceProgramMenuItem
        '
        Me.TrayVoiceProgramMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.TrayVoiceProgramMenuItem.BackgroundImage = Global.Resources.Resources2.FileIconImage
        Me.TrayVoiceProgramMenuItem.Name = "TrayVoiceProgramMenuItem"
        Me.TrayVoiceProgramMenuItem.Size = New System.Drawing.Size(265, 22)
        Me.TrayVoiceProgramMenuItem.Text = "Controle de Áudio"
        '
        'TrayHelpMenuItem
        '
        Me.TrayHelpMenuItem.BackgroundImage = Global.Resources.Resources2.FileIconImage
        Me.TrayHelpMenuItem.Image = CType(resources.GetObject("TrayHelpMenuItem.Image"), System.Drawing.Image)
        Me.TrayHelpMenuItem.Name = "TrayHelpMenuItem"
        Me.TrayHelpMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.TrayHelpMenuItem.Size = New System.Drawing.Size(265, 22)
        Me.TrayHelpMenuItem.Text = "Ajuda"
        '
        'TrayAboutMenuItem
        '
        Me.TrayAboutMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.TrayAboutMenuItem.BackgroundImage = CType(resources.GetObject("TrayAboutMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.TrayAboutMenuItem.Image = CType(resources.GetObject("TrayAboutMenuItem.Image"), System.Drawing.Image)
        Me.TrayAboutMenuItem.Name = "TrayAboutMenuItem"
        Me.TrayAboutMenuItem.Size = New System.Drawing.Size(265, 22)
        Me.TrayAboutMenuItem.Text = "Sobre"
        '
        'TrayHideMenuItem
        '
        Me.TrayHideMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.TrayHideMenuItem.BackgroundImage = CType(resources.GetObject("TrayHideMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.TrayHideMenuItem.Image = CType(resources.GetObject("TrayHideMenuItem.Image"), System.Drawing.Image)
        Me.TrayHideMenuItem.Name = "TrayHideMenuItem"
        Me.TrayHideMenuItem.Size = New System.Drawing.Size(265, 22)
        Me.TrayHideMenuItem.Text = "Sair"
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.BackgroundImage = Global.Resources.Resources2.FileIconImage
        Me.OpenMenuItem.Name = "OpenMenuItem"
        Me.OpenMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.OpenMenuItem.Size = New System.Drawing.Size(265, 22)
        Me.OpenMenuItem.Text = "Timer"
        Me.OpenMenuItem.Visible = False
        '
        'LoadProgressBar
        '
        Me.LoadProgressBar.Location = New System.Drawing.Point(12, 215)
        Me.LoadProgressBar.Name = "LoadProgressBar"
        Me.LoadProgressBar.Size = New System.Drawing.Size(200, 10)
        Me.LoadProgressBar.TabIndex = 11
        Me.LoadProgressBar.Visible = False
        '
        'InputTextBox
        '
        Me.InputTextBox.BackColor = System.Drawing.Color.AliceBlue
        Me.InputTextBox.Location = New System.Drawing.Point(145, 94)
        Me.InputTextBox.MaxLength = 6
        Me.InputTextBox.Name = "InputTextBox"
        Me.InputTextBox.Size = New System.Drawing.Size(66, 20)
        Me.InputTextBox.TabIndex = 0
        Me.InputTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ValueLabel
        '
        Me.ValueLabel.AutoSize = True
        Me.ValueLabel.Image = CType(resources.GetObject("ValueLabel.Image"), System.Drawing.Image)
        Me.ValueLabel.Location = New System.Drawing.Point(9, 97)
        Me.ValueLabel.Name = "ValueLabel"
        Me.ValueLabel.Size = New System.Drawing.Size(130, 13)
        Me.ValueLabel.TabIndex = 13
        Me.ValueLabel.Text = "Senha de Segurança"
        '
        'SaveChangesButton
        '
        Me.SaveChangesButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SaveChangesButton.Location = New System.Drawing.Point(11, 263)
        Me.SaveChangesButton.Name = "SaveChangesButton"
        Me.SaveChangesButton.Size = New System.Drawing.Size(201, 26)
        Me.SaveChangesButton.TabIndex = 8
        Me.SaveChangesButton.Text = "Salvar Alterações"
        Me.HelpToolTip.SetToolTip(Me.SaveChangesButton, "Clique para salvar suas alterações")
        Me.SaveChangesButton.UseVisualStyleBackColor = True
        '
        'BrowseButton
        '
        Me.BrowseButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BrowseButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseButton.Location = New System.Drawing.Point(217, 120)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(14, 24)
        Me.BrowseButton.TabIndex = 5
        Me.BrowseButton.Text = "+"
        Me.HelpToolTip.SetToolTip(Me.BrowseButton, "Mostrar Novas Opções")
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'StartButton
        '
        Me.StartButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StartButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartButton.Location = New System.Drawing.Point(217, 120)
        Me.StartButton.Name = "StartButton"
        Me.StartButton.Size = New System.Drawing.Size(14, 24)
        Me.StartButton.TabIndex = 19
        Me.StartButton.Text = "-"
        Me.HelpToolTip.SetToolTip(Me.StartButton, "Ocultar Novas Opções")
        Me.StartButton.UseVisualStyleBackColor = True
        Me.StartButton.Visible = False
        '
        'FirstButton
        '
        Me.FirstButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FirstButton.Enabled = False
        Me.FirstButton.Image = Global.Resources.Resources2.b_alterar
        Me.FirstButton.Location = New System.Drawing.Point(189, 296)
        Me.FirstButton.Name = "FirstButton"
        Me.FirstButton.Size = New System.Drawing.Size(23, 20)
        Me.FirstButton.TabIndex = 46
        Me.HelpToolTip.SetToolTip(Me.FirstButton, "Clique no ícone para salvar o que foi alterado e disponibilizá-lo aos computadores" & _
                " clientes.")
        Me.FirstButton.UseVisualStyleBackColor = True
        '
        'InfoLabel
        '
        Me.InfoLabel.AutoSize = True
        Me.InfoLabel.Image = CType(resources.GetObject("InfoLabel.Image"), System.Drawing.Image)
        Me.InfoLabel.Location = New System.Drawing.Point(234, 28)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Size = New System.Drawing.Size(103, 13)
        Me.InfoLabel.TabIndex = 10
        Me.InfoLabel.Text = "Programação"
        '
        'SaveAgendaButton
        '
        Me.SaveAgendaButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SaveAgendaButton.Enabled = False
        Me.SaveAgendaButton.Location = New System.Drawing.Point(237, 97)
        Me.SaveAgendaButton.Name = "SaveAgendaButton"
        Me.SaveAgendaButton.Size = New System.Drawing.Size(105, 26)
        Me.SaveAgendaButton.TabIndex = 14
        Me.SaveAgendaButton.Text = "Adicionar Aula"
        Me.SaveAgendaButton.UseVisualStyleBackColor = True
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Image = CType(resources.GetObject("TitleLabel.Image"), System.Drawing.Image)
        Me.TitleLabel.Location = New System.Drawing.Point(234, 133)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(102, 13)
        Me.TitleLabel.TabIndex = 26
        Me.TitleLabel.Text = "Lista dos Pcs"
        '
        'CloseButton
        '
        Me.CloseButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CloseButton.Location = New System.Drawing.Point(348, 97)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(141, 26)
        Me.CloseButton.TabIndex = 15
        Me.CloseButton.Text = "Editar Detalhes"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'AgendaGrid
        '
        Me.AgendaGrid.AllowUserToAddRows = False
        Me.AgendaGrid.AllowUserToDeleteRows = False
        Me.AgendaGrid.AllowUserToResizeColumns = False
        Me.AgendaGrid.AllowUserToResizeRows = False
        Me.AgendaGrid.AutoGenerateColumns = False
        Me.AgendaGrid.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.AgendaGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AgendaGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TaskColumn, Me.DateColumn, Me.HourColumn, Me.MinuteColumn})
        Me.AgendaGrid.DataSource = Me.AgendaEntriesBindingSource
        Me.AgendaGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.AgendaGrid.Location = New System.Drawing.Point(237, 149)
        Me.AgendaGrid.MultiSelect = False
        Me.AgendaGrid.Name = "AgendaGrid"
        Me.AgendaGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AgendaGrid.Size = New System.Drawing.Size(255, 167)
        Me.AgendaGrid.TabIndex = 16
        '
        'TaskColumn
        '
        Me.TaskColumn.DataPropertyName = "tarefa"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle4.NullValue = Nothing
        Me.TaskColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.TaskColumn.HeaderText = "Laboratório"
        Me.TaskColumn.MaxInputLength = 30
        Me.TaskColumn.Name = "TaskColumn"
        Me.TaskColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.TaskColumn.Width = 68
        '
        'DateColumn
        '
        Me.DateColumn.DataPropertyName = "data"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.AliceBlue
        Me.DateColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.DateColumn.HeaderText = "Título"
        Me.DateColumn.MaxInputLength = 18
        Me.DateColumn.Name = "title"
        Me.DateColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DateColumn.Width = 64
        '
        'HourColumn
        '
        Me.HourColumn.DataPropertyName = "hora"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.AliceBlue
        Me.HourColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.HourColumn.HeaderText = "Dia"
        Me.HourColumn.MaxInputLength = 2
        Me.HourColumn.Name = "dia"
        Me.HourColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.HourColumn.Width = 32
        '
        'MinuteColumn
        '
        Me.MinuteColumn.DataPropertyName = "minuto"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.AliceBlue
        Me.MinuteColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.MinuteColumn.HeaderText = "Hora"
        Me.MinuteColumn.MaxInputLength = 2
        Me.MinuteColumn.Name = "MinuteColumn"
        Me.MinuteColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.MinuteColumn.Width = 31
        '
        'DatePicker
        '
        Me.DatePicker.CalendarMonthBackground = System.Drawing.Color.AliceBlue
        Me.DatePicker.Checked = False
        Me.DatePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.AgendaEntriesBindingSource, "data", True))
        Me.DatePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DatePicker.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DatePicker.Location = New System.Drawing.Point(341, 46)
        Me.DatePicker.Name = "DatePicker"
        Me.DatePicker.ShowCheckBox = True
        Me.DatePicker.Size = New System.Drawing.Size(148, 20)
        Me.DatePicker.TabIndex = 11
        Me.DatePicker.Value = New Date(2010, 4, 6, 0, 0, 0, 0)
        '
        'RecordNavigator
        '
        Me.RecordNavigator.AddNewItem = Me.FirstToolButton
        Me.RecordNavigator.BindingSource = Me.NavigatorBindingSource
        Me.RecordNavigator.CountItem = Me.ToolLabel
        Me.RecordNavigator.DeleteItem = Me.ActionToolButton
        Me.RecordNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ThirdToolButton, Me.FourthToolButton, Me.FirstToolSeparator, Me.ToolTextBox, Me.ToolLabel, Me.SecondToolSeparator, Me.FifthToolButton, Me.SixthToolButton, Me.ThirdToolSeparator, Me.FirstToolButton, Me.ActionToolButton, Me.SeventhToolButton, Me.EighthToolButton, Me.NinthToolButton, Me.TenthToolButton, Me.FourthToolSeparator, Me.EleventhToolButton, Me.TwelfthToolButton, Me.ThirteenthToolButton, Me.FifthToolSeparator, Me.FourteenthToolButton})
        Me.RecordNavigator.Location = New System.Drawing.Point(0, 24)
        Me.RecordNavigator.MoveFirstItem = Me.ThirdToolButton
        Me.RecordNavigator.MoveLastItem = Me.SixthToolButton
        Me.RecordNavigator.MoveNextItem = Me.FifthToolButton
        Me.RecordNavigator.MovePreviousItem = Me.FourthToolButton
        Me.RecordNavigator.Name = "RecordNavigator"
        Me.RecordNavigator.PositionItem = Me.ToolTextBox
        Me.RecordNavigator.Size = New System.Drawing.Size(499, 25)
        Me.RecordNavigator.TabIndex = 36
        Me.RecordNavigator.Text = "BindingNavigator"
        Me.RecordNavigator.Visible = False
        '
        'FirstToolButton
        '
        Me.FirstToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FirstToolButton.Image = CType(resources.GetObject("FirstToolButton.Image"), System.Drawing.Image)
        Me.FirstToolButton.Name = "FirstToolButton"
        Me.FirstToolButton.RightToLeftAutoMirrorImage = True
        Me.FirstToolButton.Size = New System.Drawing.Size(23, 22)
        Me.FirstToolButton.Text = "Add new"
        '
        'NavigatorBindingSource
        '
        Me.NavigatorBindingSource.DataMember = "agendaconagenda"
        Me.NavigatorBindingSource.DataSource = Me.AgendaDataSet
        '
        'ToolLabel
        '
        Me.ToolLabel.Name = "ToolLabel"
        Me.ToolLabel.Size = New System.Drawing.Size(35, 22)
        Me.ToolLabel.Text = "of {0}"
        Me.ToolLabel.ToolTipText = "Número total de itens"
        '
        'ActionToolButton
        '
        Me.ActionToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ActionToolButton.Image = CType(resources.GetObject("ActionToolButton.Image"), System.Drawing.Image)
        Me.ActionToolButton.Name = "ActionToolButton"
        Me.ActionToolButton.RightToLeftAutoMirrorImage = True
        Me.ActionToolButton.Size = New System.Drawing.Size(23, 22)
        Me.ActionToolButton.Text = "Delete"
        '
        'ThirdToolButton
        '
        Me.ThirdToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ThirdToolButton.Image = CType(resources.GetObject("ThirdToolButton.Image"), System.Drawing.Image)
        Me.ThirdToolButton.Name = "ThirdToolButton"
        Me.ThirdToolButton.RightToLeftAutoMirrorImage = True
        Me.ThirdToolButton.Size = New System.Drawing.Size(23, 22)
        Me.ThirdToolButton.Text = "Move first"
        '
        'FourthToolButton
        '
        Me.FourthToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FourthToolButton.Image = CType(resources.GetObject("FourthToolButton.Image"), System.Drawing.Image)
        Me.FourthToolButton.Name = "FourthToolButton"
        Me.FourthToolButton.RightToLeftAutoMirrorImage = True
        Me.FourthToolButton.Size = New System.Drawing.Size(23, 22)
        Me.FourthToolButton.Text = "Move previous"
        '
        'FirstToolSeparator
        '
        Me.FirstToolSeparator.Name = "FirstToolSeparator"
        Me.FirstToolSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'ToolTextBox
        '
        Me.ToolTextBox.AccessibleName = "Position"
        Me.ToolTextBox.AutoSize = False
        Me.ToolTextBox.Name = "ToolTextBox"
        Me.ToolTextBox.Size = New System.Drawing.Size(50, 23)
        Me.ToolTextBox.Text = "0"
        Me.ToolTextBox.ToolTipText = "Posição atual"
        '
        'SecondToolSeparator
        '
        Me.SecondToolSeparator.Name = "SecondToolSeparator"
        Me.SecondToolSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'FifthToolButton
        '
        Me.FifthToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FifthToolButton.Image = CType(resources.GetObject("FifthToolButton.Image"), System.Drawing.Image)
        Me.FifthToolButton.Name = "FifthToolButton"
        Me.FifthToolButton.RightToLeftAutoMirrorImage = True
        Me.FifthToolButton.Size = New System.Drawing.Size(23, 22)
        Me.FifthToolButton.Text = "Move next"
        '
        'SixthToolButton
        '
        Me.SixthToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SixthToolButton.Image = CType(resources.GetObject("SixthToolButton.Image"), System.Drawing.Image)
        Me.SixthToolButton.Name = "SixthToolButton"
        Me.SixthToolButton.RightToLeftAutoMirrorImage = True
        Me.SixthToolButton.Size = New System.Drawing.Size(23, 22)
        Me.SixthToolButton.Text = "Move last"
        '
        'ThirdToolSeparator
        '
        Me.ThirdToolSeparator.Name = "ThirdToolSeparator"
        Me.ThirdToolSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'SeventhToolButton
        '
        Me.SeventhToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SeventhToolButton.Image = CType(resources.GetObject("SeventhToolButton.Image"), System.Drawing.Image)
        Me.SeventhToolButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SeventhToolButton.Name = "SeventhToolButton"
        Me.SeventhToolButton.Size = New System.Drawing.Size(23, 22)
        Me.SeventhToolButton.Text = "Save Data"
        '
        'EighthToolButton
        '
        Me.EighthToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EighthToolButton.Image = CType(resources.GetObject("EighthToolButton.Image"), System.Drawing.Image)
        Me.EighthToolButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EighthToolButton.Name = "EighthToolButton"
        Me.EighthToolButton.Size = New System.Drawing.Size(23, 22)
        Me.EighthToolButton.Text = "Download Data"
        '
        'NinthToolButton
        '
        Me.NinthToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NinthToolButton.Image = CType(resources.GetObject("NinthToolButton.Image"), System.Drawing.Image)
        Me.NinthToolButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NinthToolButton.Name = "NinthToolButton"
        Me.NinthToolButton.Size = New System.Drawing.Size(23, 22)
        Me.NinthToolButton.Text = "Validate"
        '
        'TenthToolButton
        '
        Me.TenthToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TenthToolButton.Image = CType(resources.GetObject("TenthToolButton.Image"), System.Drawing.Image)
        Me.TenthToolButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TenthToolButton.Name = "TenthToolButton"
        Me.TenthToolButton.Size = New System.Drawing.Size(23, 22)
        Me.TenthToolButton.Text = "Configure"
        '
        'FourthToolSeparator
        '
        Me.FourthToolSeparator.Name = "FourthToolSeparator"
        Me.FourthToolSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'EleventhToolButton
        '
        Me.EleventhToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EleventhToolButton.Image = CType(resources.GetObject("EleventhToolButton.Image"), System.Drawing.Image)
        Me.EleventhToolButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EleventhToolButton.Name = "EleventhToolButton"
        Me.EleventhToolButton.Size = New System.Drawing.Size(23, 22)
        Me.EleventhToolButton.Text = "Go Offline"
        '
        'TwelfthToolButton
        '
        Me.TwelfthToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TwelfthToolButton.Image = CType(resources.GetObject("TwelfthToolButton.Image"), System.Drawing.Image)
        Me.TwelfthToolButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TwelfthToolButton.Name = "TwelfthToolButton"
        Me.TwelfthToolButton.Size = New System.Drawing.Size(23, 22)
        Me.TwelfthToolButton.Text = "Check Data"
        '
        'ThirteenthToolButton
        '
        Me.ThirteenthToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ThirteenthToolButton.Image = CType(resources.GetObject("ThirteenthToolButton.Image"), System.Drawing.Image)
        Me.ThirteenthToolButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ThirteenthToolButton.Name = "ThirteenthToolButton"
        Me.ThirteenthToolButton.Size = New System.Drawing.Size(23, 22)
        Me.ThirteenthToolButton.Text = "Consolidate"
        '
        'FifthToolSeparator
        '
        Me.FifthToolSeparator.Name = "FifthToolSeparator"
        Me.FifthToolSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'FourteenthToolButton
        '
        Me.FourteenthToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FourteenthToolButton.Image = CType(resources.GetObject("FourteenthToolButton.Image"), System.Drawing.Image)
        Me.FourteenthToolButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FourteenthToolButton.Name = "FourteenthToolButton"
        Me.FourteenthToolButton.Size = New System.Drawing.Size(23, 22)
        Me.FourteenthToolButton.Text = "Help"
        '
        'CurrentIdTextBox
        '
        Me.CurrentIdTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AgendaEntriesBindingSource, "id", True))
        Me.CurrentIdTextBox.Enabled = False
        Me.CurrentIdTextBox.Location = New System.Drawing.Point(245, 265)
        Me.CurrentIdTextBox.MaxLength = 3
        Me.CurrentIdTextBox.Name = "CurrentIdTextBox"
        Me.CurrentIdTextBox.Size = New System.Drawing.Size(50, 20)
        Me.CurrentIdTextBox.TabIndex = 37
        Me.CurrentIdTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IdTextBox
        '
        Me.IdTextBox.Enabled = False
        Me.IdTextBox.Location = New System.Drawing.Point(301, 267)
        Me.IdTextBox.Multiline = True
        Me.IdTextBox.Name = "IdTextBox"
        Me.IdTextBox.Size = New System.Drawing.Size(34, 18)
        Me.IdTextBox.TabIndex = 39
        '
        'DateTextBox
        '
        Me.DateTextBox.Enabled = False
        Me.DateTextBox.Location = New System.Drawing.Point(341, 267)
        Me.DateTextBox.Multiline = True
        Me.DateTextBox.Name = "DateTextBox"
        Me.DateTextBox.Size = New System.Drawing.Size(66, 18)
        Me.DateTextBox.TabIndex = 40
        '
        'HourTextBox
        '
        Me.HourTextBox.Enabled = False
        Me.HourTextBox.Location = New System.Drawing.Point(415, 267)
        Me.HourTextBox.Multiline = True
        Me.HourTextBox.Name = "HourTextBox"
        Me.HourTextBox.Size = New System.Drawing.Size(30, 18)
        Me.HourTextBox.TabIndex = 41
        '
        'HourMaskedTextBox
        '
        Me.HourMaskedTextBox.BackColor = System.Drawing.Color.AliceBlue
        Me.HourMaskedTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AgendaEntriesBindingSource, "hora", True))
        Me.HourMaskedTextBox.Location = New System.Drawing.Point(370, 72)
        Me.HourMaskedTextBox.Mask = "00:00"
        Me.HourMaskedTextBox.Name = "HourMaskedTextBox"
        Me.HourMaskedTextBox.Size = New System.Drawing.Size(38, 20)
        Me.HourMaskedTextBox.TabIndex = 12
        Me.HourMaskedTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MinuteMaskedTextBox
        '
        Me.MinuteMaskedTextBox.BackColor = System.Drawing.Color.AliceBlue
        Me.MinuteMaskedTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AgendaEntriesBindingSource, "minuto", True))
        Me.MinuteMaskedTextBox.Location = New System.Drawing.Point(454, 72)
        Me.MinuteMaskedTextBox.Mask = "00:00"
        Me.MinuteMaskedTextBox.Name = "MinuteMaskedTextBox"
        Me.MinuteMaskedTextBox.Size = New System.Drawing.Size(35, 20)
        Me.MinuteMaskedTextBox.TabIndex = 13
        Me.MinuteMaskedTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MinuteTextBox
        '
        Me.MinuteTextBox.Enabled = False
        Me.MinuteTextBox.Location = New System.Drawing.Point(451, 267)
        Me.MinuteTextBox.Multiline = True
        Me.MinuteTextBox.Name = "MinuteTextBox"
        Me.MinuteTextBox.Size = New System.Drawing.Size(30, 18)
        Me.MinuteTextBox.TabIndex = 44
        '
        'AttachmentTextBox
        '
        Me.AttachmentTextBox.BackColor = System.Drawing.Color.AliceBlue
        Me.AttachmentTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AgendaEntriesBindingSource, "anexo", True))
        Me.AttachmentTextBox.Enabled = False
        Me.AttachmentTextBox.Location = New System.Drawing.Point(11, 297)
        Me.AttachmentTextBox.MaxLength = 200
        Me.AttachmentTextBox.Name = "AttachmentTextBox"
        Me.AttachmentTextBox.Size = New System.Drawing.Size(172, 20)
        Me.AttachmentTextBox.TabIndex = 9
        '
        'FileOpenDialog
        '
        Me.FileOpenDialog.FileName = "arquivo.xml"
        '
        'PasswordPanel
        '
        Me.PasswordPanel.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.PasswordPanel.BackgroundImage = Global.Resources.Resources2.FileIconImage
        Me.PasswordPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PasswordPanel.Controls.Add(Me.PasswordCancelButton)
        Me.PasswordPanel.Controls.Add(Me.LoginButton)
        Me.PasswordPanel.Controls.Add(Me.StatusLabel)
        Me.PasswordPanel.Controls.Add(Me.PasswordTextBox)
        Me.PasswordPanel.Location = New System.Drawing.Point(81, 23)
        Me.PasswordPanel.Name = "PasswordPanel"
        Me.PasswordPanel.Size = New System.Drawing.Size(150, 79)
        Me.PasswordPanel.TabIndex = 75
        Me.PasswordPanel.Visible = False
        '
        'PasswordCancelButton
        '
        Me.PasswordCancelButton.BackColor = System.Drawing.Color.SkyBlue
        Me.PasswordCancelButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PasswordCancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PasswordCancelButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.PasswordCancelButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PasswordCancelButton.Location = New System.Drawing.Point(93, 47)
        Me.PasswordCancelButton.Name = "PasswordCancelButton"
        Me.PasswordCancelButton.Size = New System.Drawing.Size(50, 22)
        Me.PasswordCancelButton.TabIndex = 12
        Me.PasswordCancelButton.Text = "&Cancelar"
        Me.PasswordCancelButton.UseVisualStyleBackColor = False
        '
        'LoginButton
        '
        Me.LoginButton.BackColor = System.Drawing.Color.SkyBlue
        Me.LoginButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LoginButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.LoginButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LoginButton.Location = New System.Drawing.Point(56, 47)
        Me.LoginButton.Name = "LoginButton"
        Me.LoginButton.Size = New System.Drawing.Size(31, 22)
        Me.LoginButton.TabIndex = 11
        Me.LoginButton.Text = "&OK"
        Me.LoginButton.UseVisualStyleBackColor = False
        '
        'StatusLabel
        '
        Me.StatusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.StatusLabel.Image = Global.Resources.Resources2.FileIconImage
        Me.StatusLabel.Location = New System.Drawing.Point(3, 4)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(140, 14)
        Me.StatusLabel.TabIndex = 10
        Me.StatusLabel.Text = "Senha de Segurança"
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.BackColor = System.Drawing.Color.AliceBlue
        Me.PasswordTextBox.Location = New System.Drawing.Point(6, 21)
        Me.PasswordTextBox.MaxLength = 100
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.Size = New System.Drawing.Size(137, 20)
        Me.PasswordTextBox.TabIndex = 0
        Me.PasswordTextBox.UseSystemPasswordChar = True
        '
        'SearchTextBox
        '
        Me.SearchTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ScheduleBindingSource, "data", True))
        Me.SearchTextBox.Location = New System.Drawing.Point(452, 237)
        Me.SearchTextBox.Name = "SearchTextBox"
        Me.SearchTextBox.Size = New System.Drawing.Size(29, 20)
        Me.SearchTextBox.TabIndex = 76
        '
        'ScheduleBindingSource
        '
        Me.ScheduleBindingSource.DataMember = "conagenda"
        Me.ScheduleBindingSource.DataSource = Me.AgendaDataSet
        '
        'TaskTextBox
        '
        Me.TaskTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AgendaEntriesBindingSource, "tarefa", True))
        Me.TaskTextBox.Location = New System.Drawing.Point(290, 237)
        Me.TaskTextBox.Name = "TaskTextBox"
        Me.TaskTextBox.Size = New System.Drawing.Size(100, 20)
        Me.TaskTextBox.TabIndex = 77
        '
        'ClockTimer
        '
        Me.ClockTimer.Interval = 60000
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Enabled = True
        Me.RefreshTimer.Interval = 30000
        '
        'AlertTimer
        '
        Me.AlertTimer.Interval = 60000
        '
        'AgendaTableAdapter
        '
        Me.AgendaTableAdapter.ClearBeforeFill = True
        '
        'ConagendaTableAdapter
        '
        Me.ConagendaTableAdapter.ClearBeforeFill = True
        '
        'TempoAdapter
        '
        Me.TempoAdapter.ClearBeforeFill = True
        '
        'TrayIcon2
        '
        Me.TrayIcon2.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TrayIcon2.BalloonTipText = "Você deve sair do programa pelo Icone, pois ele deve continuar funcionando, impede" & _
            "ndo o bloqueio, travamento ou desligamento do computador."
        Me.TrayIcon2.BalloonTipTitle = "Pc Control"
        Me.TrayIcon2.Icon = CType(resources.GetObject("TrayIcon2.Icon"), System.Drawing.Icon)
        Me.TrayIcon2.Text = "PC Control"
        '
        'CheckTimer
        '
        Me.CheckTimer.Interval = 6000
        '
        'MessageTimer
        '
        Me.MessageTimer.Interval = 1000
        '
        'AltTrayIcon
        '
        Me.AltTrayIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.AltTrayIcon.BalloonTipText = "Clique no ícone, depois clique em Adicionar Aula. Os horários pré-carregados já s" & _
            "erve como exemplo, mudando apenas o horário você já pode salvar."
        Me.AltTrayIcon.BalloonTipTitle = "Pc Control"
        Me.AltTrayIcon.Icon = CType(resources.GetObject("AltTrayIcon.Icon"), System.Drawing.Icon)
        Me.AltTrayIcon.Text = "PC Control"
        '
        'Formum
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.Resources.Resources2.FileIconImage
        Me.ClientSize = New System.Drawing.Size(499, 326)
        Me.Controls.Add(Me.DatePicker)
        Me.Controls.Add(Me.AgendaGrid)
        Me.Controls.Add(Me.AttachmentTextBox)
        Me.Controls.Add(Me.FirstButton)
        Me.Controls.Add(Me.MinuteTextBox)
        Me.Controls.Add(Me.HourTextBox)
        Me.Controls.Add(Me.DateTextBox)
        Me.Controls.Add(Me.PasswordPanel)
        Me.Controls.Add(Me.IdTextBox)
        Me.Controls.Add(Me.RecordNavigator)
        Me.Controls.Add(Me.CurrentIdTextBox)
        Me.Controls.Add(Me.ValueLabel)
        Me.Controls.Add(Me.InfoLabel)
        Me.Controls.Add(Me.HourLabel)
        Me.Controls.Add(Me.MinuteLabel)
        Me.Controls.Add(Me.MinuteMaskedTextBox)
        Me.Controls.Add(Me.DayLabel)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.HourMaskedTextBox)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.SaveAgendaButton)
        Me.Controls.Add(Me.BrowseButton)
        Me.Controls.Add(Me.StartButton)
        Me.Controls.Add(Me.InputTextBox)
        Me.Controls.Add(Me.LoadProgressBar)
        Me.Controls.Add(Me.SaveChangesButton)
        Me.Controls.Add(Me.AutoStartCheckBox)
        Me.Controls.Add(Me.SettingsGroupBox)
        Me.Controls.Add(Me.ModeLabel)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.EnableCheckBox)
        Me.Controls.Add(Me.ModeComboBox)
        Me.Controls.Add(Me.ApplyButton)
        Me.Controls.Add(Me.MainMenu)
        Me.Controls.Add(Label7)
        Me.Controls.Add(Me.SearchTextBox)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.TaskTextBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MainMenu
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(505, 355)
        Me.MinimumSize = New System.Drawing.Size(240, 355)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pc Control"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        CType(Me.AgendaEntriesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AgendaDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsGroupBox.ResumeLayout(False)
        Me.SettingsGroupBox.PerformLayout()
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.TrayContextMenu.ResumeLayout(False)
        CType(Me.AgendaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RecordNavigator.ResumeLayout(False)
        Me.RecordNavigator.PerformLayout()
        CType(Me.NavigatorBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PasswordPanel.ResumeLayout(False)
        Me.PasswordPanel.PerformLayout()
        CType(Me.ScheduleBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
