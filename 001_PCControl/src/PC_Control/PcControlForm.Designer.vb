Namespace PC_Control
Partial Class PcControlForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PcControlForm))
        Dim Label27 As System.Windows.Forms.Label
        Dim Label21 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label28 As System.Windows.Forms.Label
        Dim Label22 As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Me.StartButton = New System.Windows.Forms.Button
        Me.StatusLabel = New System.Windows.Forms.Label
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.InfoLabel = New System.Windows.Forms.Label
        Me.TransferProgressBar = New System.Windows.Forms.ProgressBar
        Me.DownloadProgressBar = New System.Windows.Forms.ProgressBar
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me._components)
        Me.SaveDialog = New System.Windows.Forms.SaveFileDialog
        Me.LogListBox = New System.Windows.Forms.ListBox
        Me.PollTimer = New System.Windows.Forms.Timer(Me._components)
        Me.AnimationTimer = New System.Windows.Forms.Timer(Me._components)
        Me.CountdownTimer = New System.Windows.Forms.Timer(Me._components)
        Me.OptionsGroupBox = New System.Windows.Forms.GroupBox
        Me.UseCheckBox = New System.Windows.Forms.CheckBox
        Me.ConfigBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.ConfigDataSet = New PC_Control.pccontrolDataSet
        Me.InputTextBox = New System.Windows.Forms.TextBox
        Me.DaysComboBox = New System.Windows.Forms.ComboBox
        Me.CountLabel = New System.Windows.Forms.Label
        Me.ImagesOptionCheckBox = New System.Windows.Forms.CheckBox
        Me.AgendaCheckedBox = New System.Windows.Forms.CheckBox
        Me.ImagesCheckedBox = New System.Windows.Forms.CheckBox
        Me.AutoStartCheckBox = New System.Windows.Forms.CheckBox
        Me.MuteCheckBox = New System.Windows.Forms.CheckBox
        Me.LoggingCheckBox = New System.Windows.Forms.CheckBox
        Me.AutoStartCheckBox2 = New System.Windows.Forms.CheckBox
        Me.DeviceGroupBox = New System.Windows.Forms.GroupBox
        Me.SourceFolderLabel = New System.Windows.Forms.Label
        Me.CameraCycleLabel = New System.Windows.Forms.Label
        Me.SourceFolderButton = New System.Windows.Forms.Button
        Me.SourceFolderTextBox = New System.Windows.Forms.TextBox
        Me.ImagesCheckBox = New System.Windows.Forms.CheckBox
        Me.AgendaTextBox = New System.Windows.Forms.TextBox
        Me.NetworkGroupBox = New System.Windows.Forms.GroupBox
        Me.DestinationFolderLabel = New System.Windows.Forms.Label
        Me.ScreenCycleLabel = New System.Windows.Forms.Label
        Me.DestinationFolderButton = New System.Windows.Forms.Button
        Me.AgendaCheckBox = New System.Windows.Forms.CheckBox
        Me.DestinationFolderTextBox = New System.Windows.Forms.TextBox
        Me.HostTextBox = New System.Windows.Forms.TextBox
        Me.ConfirmExitCheckBox = New System.Windows.Forms.CheckBox
        Me.NavigatorBar = New System.Windows.Forms.BindingNavigator(Me._components)
        Me.AddButton = New System.Windows.Forms.ToolStripButton
        Me.RecordLabel = New System.Windows.Forms.ToolStripLabel
        Me.DeleteButton = New System.Windows.Forms.ToolStripButton
        Me.MoveFirstButton = New System.Windows.Forms.ToolStripButton
        Me.MovePreviousButton = New System.Windows.Forms.ToolStripButton
        Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.PositionTextBox = New System.Windows.Forms.ToolStripTextBox
        Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.MoveNextButton = New System.Windows.Forms.ToolStripButton
        Me.MoveLastButton = New System.Windows.Forms.ToolStripButton
        Me.ThirdSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.HelpButton = New System.Windows.Forms.ToolStripButton
        Me.MainMenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.LanguageMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StartWithWindowsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.FileMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.LogsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BrowseButton = New System.Windows.Forms.Button
        Me.CancelButton2 = New System.Windows.Forms.Button
        Me.StatusLabel2 = New System.Windows.Forms.Label
        Me.HelpLinkLabel = New System.Windows.Forms.LinkLabel
        Me.HintToolTip = New System.Windows.Forms.ToolTip(Me._components)
        Me.NameTextBox = New System.Windows.Forms.TextBox
        Me.FolderDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.PreviewPictureBox = New System.Windows.Forms.PictureBox
        Me.PathTextBox2 = New System.Windows.Forms.TextBox
        Me.ImagesBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.Delete30TextBox = New System.Windows.Forms.TextBox
        Me.DaysBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.Delete60TextBox = New System.Windows.Forms.TextBox
        Me.Delete30BindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.Delete90TextBox = New System.Windows.Forms.TextBox
        Me.Delete60BindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.DataDeleteTextBox = New System.Windows.Forms.TextBox
        Me.Delete90BindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.ConfigTableAdapter = New PC_Control.pccontrolDataSetTableAdapters.configuraTableAdapter
        Me.AgendaAdapter = New PC_Control.pccontrolDataSetTableAdapters.agendaTableAdapter
        Me.ImagesAdapter = New PC_Control.pccontrolDataSetTableAdapters.imagensTableAdapter
        Me.Delete30Adapter = New PC_Control.pccontrolDataSetTableAdapters.condelete30TableAdapter
        Me.Delete60Adapter = New PC_Control.pccontrolDataSetTableAdapters.condelete60TableAdapter
        Me.Delete90Adapter = New PC_Control.pccontrolDataSetTableAdapters.condelete90TableAdapter
        Me.DataDeleteAdapter = New PC_Control.pccontrolDataSetTableAdapters.datadelTableAdapter
        Label27 = New System.Windows.Forms.Label
        Label21 = New System.Windows.Forms.Label
        Label17 = New System.Windows.Forms.Label
        Label28 = New System.Windows.Forms.Label
        Label22 = New System.Windows.Forms.Label
        Label18 = New System.Windows.Forms.Label
        Me.OptionsGroupBox.SuspendLayout()
        CType(Me.ConfigBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfigDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DeviceGroupBox.SuspendLayout()
        Me.NetworkGroupBox.SuspendLayout()
        CType(Me.NavigatorBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigatorBar.SuspendLayout()
        Me.MainMenuStrip.SuspendLayout()
        CType(Me.PreviewPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImagesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DaysBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Delete30BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Delete60BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Delete90BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label27
        '
        Label27.AutoSize = True
        Label27.Location = New System.Drawing.Point(20, 289)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(39, 13)
        Label27.TabIndex = 39
        Label27.Text = "Timer "
        '
        'Label21
        '
        Label21.AutoSize = True
        Label21.Location = New System.Drawing.Point(116, 288)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(34, 13)
        Label21.TabIndex = 40
        Label21.Text = "Hora:"
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.Location = New System.Drawing.Point(38, 315)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(34, 13)
        Label17.TabIndex = 41
        Label17.Text = "Hora:"
        '
        'Label28
        '
        Label28.AutoSize = True
        Label28.Location = New System.Drawing.Point(116, 315)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(34, 13)
        Label28.TabIndex = 42
        Label28.Text = "Hora:"
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.Location = New System.Drawing.Point(188, 313)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(34, 13)
        Label22.TabIndex = 43
        Label22.Text = "Hora:"
        '
        'Label18
        '
        Label18.AutoSize = True
        Label18.Location = New System.Drawing.Point(32, 341)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(32, 13)
        Label18.TabIndex = 44
        Label18.Text = "Data:"
        '
        'StartButton
        '
        Me.StartButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StartButton.Location = New System.Drawing.Point(198, 28)
        Me.StartButton.Name = "Button1"
        Me.StartButton.Size = New System.Drawing.Size(57, 24)
        Me.StartButton.TabIndex = 2
        Me.StartButton.Text = "Logs√"
        Me.StartButton.UseVisualStyleBackColor = True
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.StatusLabel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.Lime
        Me.StatusLabel.Location = New System.Drawing.Point(203, 369)
        Me.StatusLabel.Name = "stasc2wt"
        Me.StatusLabel.Size = New System.Drawing.Size(61, 20)
        Me.StatusLabel.TabIndex = 31
        Me.StatusLabel.Text = "Stand By"
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Image = CType(resources.GetObject("stasc1mn.Image"), System.Drawing.Image)
        Me.TitleLabel.Location = New System.Drawing.Point(9, 58)
        Me.TitleLabel.Name = "stasc1mn"
        Me.TitleLabel.Size = New System.Drawing.Size(20, 13)
        Me.TitleLabel.TabIndex = 30
        Me.TitleLabel.Text = "0%"
        '
        'InfoLabel
        '
        Me.InfoLabel.AutoSize = True
        Me.InfoLabel.Image = CType(resources.GetObject("proc1.Image"), System.Drawing.Image)
        Me.InfoLabel.Location = New System.Drawing.Point(9, 126)
        Me.InfoLabel.Name = "proc1"
        Me.InfoLabel.Size = New System.Drawing.Size(23, 13)
        Me.InfoLabel.TabIndex = 29
        Me.InfoLabel.Text = "0%"
        '
        'TransferProgressBar
        '
        Me.TransferProgressBar.Location = New System.Drawing.Point(38, 126)
        Me.TransferProgressBar.Name = "proc2"
        Me.TransferProgressBar.Size = New System.Drawing.Size(236, 13)
        Me.TransferProgressBar.TabIndex = 28
        '
        'DownloadProgressBar
        '
        Me.DownloadProgressBar.Location = New System.Drawing.Point(38, 58)
        Me.DownloadProgressBar.Name = "proc1_1"
        Me.DownloadProgressBar.Size = New System.Drawing.Size(236, 13)
        Me.DownloadProgressBar.TabIndex = 27
        '
        'LogListBox
        '
        Me.LogListBox.BackColor = System.Drawing.Color.AliceBlue
        Me.LogListBox.Location = New System.Drawing.Point(12, 77)
        Me.LogListBox.Name = "listlog"
        Me.LogListBox.Size = New System.Drawing.Size(262, 43)
        Me.LogListBox.TabIndex = 4
        '
        'OptionsGroupBox
        '
        Me.OptionsGroupBox.BackgroundImage = Global.Resources.Resources2.bribelor
        Me.OptionsGroupBox.Controls.Add(Me.UseCheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.InputTextBox)
        Me.OptionsGroupBox.Controls.Add(Me.DaysComboBox)
        Me.OptionsGroupBox.Controls.Add(Me.CountLabel)
        Me.OptionsGroupBox.Controls.Add(Me.ImagesOptionCheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.AgendaCheckedBox)
        Me.OptionsGroupBox.Controls.Add(Me.ImagesCheckedBox)
        Me.OptionsGroupBox.Controls.Add(Me.AutoStartCheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.MuteCheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.LoggingCheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.AutoStartCheckBox2)
        Me.OptionsGroupBox.Controls.Add(Me.DeviceGroupBox)
        Me.OptionsGroupBox.Controls.Add(Me.NetworkGroupBox)
        Me.OptionsGroupBox.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.OptionsGroupBox.Location = New System.Drawing.Point(287, 28)
        Me.OptionsGroupBox.Name = "GroupBox1"
        Me.OptionsGroupBox.Size = New System.Drawing.Size(263, 379)
        Me.OptionsGroupBox.TabIndex = 5
        Me.OptionsGroupBox.TabStop = False
        Me.OptionsGroupBox.Text = "Configura√ß√µes"
        '
        'UseCheckBox
        '
        Me.UseCheckBox.AutoSize = True
        Me.UseCheckBox.BackgroundImage = Global.Resources.Resources2.bribelor
        Me.UseCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ConfigBindingSource, "ebootint", True))
        Me.UseCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UseCheckBox.Location = New System.Drawing.Point(6, 19)
        Me.UseCheckBox.Name = "chkebootint"
        Me.UseCheckBox.Size = New System.Drawing.Size(99, 17)
        Me.UseCheckBox.TabIndex = 46
        Me.UseCheckBox.Text = "Boot Interrup."
        Me.UseCheckBox.UseVisualStyleBackColor = True
        '
        'ConfigBindingSource
        '
        Me.ConfigBindingSource.DataMember = "configura"
        Me.ConfigBindingSource.DataSource = Me.ConfigDataSet
        '
        'ConfigDataSet
        '
        Me.ConfigDataSet.DataSetName = "pccontrolDataSet"
        Me.ConfigDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'InputTextBox
        '
        Me.InputTextBox.BackColor = System.Drawing.Color.AliceBlue
        Me.InputTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ConfigBindingSource, "nome", True))
        Me.InputTextBox.Location = New System.Drawing.Point(108, 17)
        Me.InputTextBox.Name = "txtnome"
        Me.InputTextBox.Size = New System.Drawing.Size(143, 20)
        Me.InputTextBox.TabIndex = 45
        Me.InputTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DaysComboBox
        '
        Me.DaysComboBox.BackColor = System.Drawing.Color.AliceBlue
        Me.DaysComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ConfigBindingSource, "tipo_ebl", True))
        Me.DaysComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DaysComboBox.FormattingEnabled = True
        Me.DaysComboBox.Items.AddRange(New Object() {"A30", "A60", "A90"})
        Me.DaysComboBox.Location = New System.Drawing.Point(158, 108)
        Me.DaysComboBox.Name = "cbox_tipo_ebl"
        Me.DaysComboBox.Size = New System.Drawing.Size(45, 21)
        Me.DaysComboBox.TabIndex = 44
        '
        'CountLabel
        '
        Me.CountLabel.AutoSize = True
        Me.CountLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CountLabel.Image = Global.Resources.Resources2.bribelor
        Me.CountLabel.Location = New System.Drawing.Point(209, 111)
        Me.CountLabel.Name = "Label16"
        Me.CountLabel.Size = New System.Drawing.Size(26, 13)
        Me.CountLabel.TabIndex = 43
        Me.CountLabel.Text = "Min."
        '
        'ImagesOptionCheckBox
        '
        Me.ImagesOptionCheckBox.AutoSize = True
        Me.ImagesOptionCheckBox.BackgroundImage = CType(resources.GetObject("chkebtlcm.BackgroundImage"), System.Drawing.Image)
        Me.ImagesOptionCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ConfigBindingSource, Global.Resources.StringTable.GetString(46880), True))
        Me.ImagesOptionCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ImagesOptionCheckBox.Location = New System.Drawing.Point(6, 110)
        Me.ImagesOptionCheckBox.Name = "chkebtlcm"
        Me.ImagesOptionCheckBox.Size = New System.Drawing.Size(153, 17)
        Me.ImagesOptionCheckBox.TabIndex = 41
        Me.ImagesOptionCheckBox.Text = "Bloq. Telas c/ Interrup√ß√£o"
        Me.ImagesOptionCheckBox.UseVisualStyleBackColor = True
        '
        'AgendaCheckedBox
        '
        Me.AgendaCheckedBox.AutoSize = True
        Me.AgendaCheckedBox.BackgroundImage = CType(resources.GetObject("chkefx.BackgroundImage"), System.Drawing.Image)
        Me.AgendaCheckedBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AgendaCheckedBox.Location = New System.Drawing.Point(126, 87)
        Me.AgendaCheckedBox.Name = "chkefx"
        Me.AgendaCheckedBox.Size = New System.Drawing.Size(134, 17)
        Me.AgendaCheckedBox.TabIndex = 40
        Me.AgendaCheckedBox.Text = "Efeito Filme Actualiza√ß√£o"
        Me.AgendaCheckedBox.UseVisualStyleBackColor = True
        '
        'ImagesCheckedBox
        '
        Me.ImagesCheckedBox.AutoSize = True
        Me.ImagesCheckedBox.BackgroundImage = CType(resources.GetObject("chkebvlt_off.BackgroundImage"), System.Drawing.Image)
        Me.ImagesCheckedBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ImagesCheckedBox.Location = New System.Drawing.Point(6, 87)
        Me.ImagesCheckedBox.Name = "chkebvlt_off"
        Me.ImagesCheckedBox.Size = New System.Drawing.Size(116, 17)
        Me.ImagesCheckedBox.TabIndex = 39
        Me.ImagesCheckedBox.Text = "Volt Off  Monitor Vid."
        Me.ImagesCheckedBox.UseVisualStyleBackColor = True
        '
        'AutoStartCheckBox
        '
        Me.AutoStartCheckBox.BackgroundImage = CType(resources.GetObject("chkebvglt.BackgroundImage"), System.Drawing.Image)
        Me.AutoStartCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ConfigBindingSource, Global.Resources.StringTable.GetString(47274), True))
        Me.AutoStartCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AutoStartCheckBox.Location = New System.Drawing.Point(126, 61)
        Me.AutoStartCheckBox.Name = "chkebvglt"
        Me.AutoStartCheckBox.Size = New System.Drawing.Size(130, 24)
        Me.AutoStartCheckBox.TabIndex = 38
        Me.AutoStartCheckBox.Text = "Backlight Monit. Art."
        '
        'MuteCheckBox
        '
        Me.MuteCheckBox.BackgroundImage = CType(resources.GetObject("chkebhg.BackgroundImage"), System.Drawing.Image)
        Me.MuteCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ConfigBindingSource, Global.Resources.StringTable.GetString(47432), True))
        Me.MuteCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MuteCheckBox.Location = New System.Drawing.Point(126, 39)
        Me.MuteCheckBox.Name = "chkebhg"
        Me.MuteCheckBox.Size = New System.Drawing.Size(130, 24)
        Me.MuteCheckBox.TabIndex = 1
        Me.MuteCheckBox.Text = "Spots Impulso"
        '
        'LoggingCheckBox
        '
        Me.LoggingCheckBox.BackgroundImage = CType(resources.GetObject("chkebjmn.BackgroundImage"), System.Drawing.Image)
        Me.LoggingCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ConfigBindingSource, Global.Resources.StringTable.GetString(47568), True))
        Me.LoggingCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LoggingCheckBox.Location = New System.Drawing.Point(6, 61)
        Me.LoggingCheckBox.Name = "chkebjmn"
        Me.LoggingCheckBox.Size = New System.Drawing.Size(104, 24)
        Me.LoggingCheckBox.TabIndex = 37
        Me.LoggingCheckBox.Text = "Pre Aquecimento"
        '
        'AutoStartCheckBox2
        '
        Me.AutoStartCheckBox2.BackgroundImage = CType(resources.GetObject("chkeboc.BackgroundImage"), System.Drawing.Image)
        Me.AutoStartCheckBox2.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ConfigBindingSource, Global.Resources.StringTable.GetString(47678), True))
        Me.AutoStartCheckBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AutoStartCheckBox2.Location = New System.Drawing.Point(6, 39)
        Me.AutoStartCheckBox2.Name = "chkeboc"
        Me.AutoStartCheckBox2.Size = New System.Drawing.Size(104, 24)
        Me.AutoStartCheckBox2.TabIndex = 36
        Me.AutoStartCheckBox2.Text = "Pre Refrigera√ß√£o"
        '
        'DeviceGroupBox
        '
        Me.DeviceGroupBox.BackgroundImage = Global.Resources.Resources2.bribelor
        Me.DeviceGroupBox.Controls.Add(Me.SourceFolderLabel)
        Me.DeviceGroupBox.Controls.Add(Me.CameraCycleLabel)
        Me.DeviceGroupBox.Controls.Add(Me.SourceFolderButton)
        Me.DeviceGroupBox.Controls.Add(Me.SourceFolderTextBox)
        Me.DeviceGroupBox.Controls.Add(Me.ImagesCheckBox)
        Me.DeviceGroupBox.Controls.Add(Me.AgendaTextBox)
        Me.DeviceGroupBox.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.DeviceGroupBox.Location = New System.Drawing.Point(7, 255)
        Me.DeviceGroupBox.Name = "GroupBox3"
        Me.DeviceGroupBox.Size = New System.Drawing.Size(250, 119)
        Me.DeviceGroupBox.TabIndex = 35
        Me.DeviceGroupBox.TabStop = False
        Me.DeviceGroupBox.Text = "Activar"
        '
        'SourceFolderLabel
        '
        Me.SourceFolderLabel.AutoSize = True
        Me.SourceFolderLabel.BackColor = System.Drawing.Color.Transparent
        Me.SourceFolderLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SourceFolderLabel.Image = Global.Resources.Resources2.bribelor
        Me.SourceFolderLabel.Location = New System.Drawing.Point(9, 72)
        Me.SourceFolderLabel.Name = "Label14"
        Me.SourceFolderLabel.Size = New System.Drawing.Size(244, 13)
        Me.SourceFolderLabel.TabIndex = 50
        Me.SourceFolderLabel.Text = "Pasta Origem:"
        '
        'CameraCycleLabel
        '
        Me.CameraCycleLabel.AutoSize = True
        Me.CameraCycleLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CameraCycleLabel.Image = Global.Resources.Resources2.bribelor
        Me.CameraCycleLabel.Location = New System.Drawing.Point(6, 22)
        Me.CameraCycleLabel.Name = "Label13"
        Me.CameraCycleLabel.Size = New System.Drawing.Size(89, 13)
        Me.CameraCycleLabel.TabIndex = 49
        Me.CameraCycleLabel.Text = "Tempo Arquivo"
        '
        'SourceFolderButton
        '
        Me.SourceFolderButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SourceFolderButton.Enabled = False
        Me.SourceFolderButton.Image = Global.Resources.Resources2.bot_abrir
        Me.SourceFolderButton.Location = New System.Drawing.Point(221, 88)
        Me.SourceFolderButton.Name = "btnnovo_revelador"
        Me.SourceFolderButton.Size = New System.Drawing.Size(23, 20)
        Me.SourceFolderButton.TabIndex = 47
        Me.HintToolTip.SetToolTip(Me.SourceFolderButton, Global.Resources.StringTable.GetString(47949))
        Me.SourceFolderButton.UseVisualStyleBackColor = True
        '
        'SourceFolderTextBox
        '
        Me.SourceFolderTextBox.BackColor = System.Drawing.Color.AliceBlue
        Me.SourceFolderTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ConfigBindingSource, "end_rv", True))
        Me.SourceFolderTextBox.Enabled = False
        Me.SourceFolderTextBox.Location = New System.Drawing.Point(9, 88)
        Me.SourceFolderTextBox.Name = "txtend_rv"
        Me.SourceFolderTextBox.Size = New System.Drawing.Size(206, 20)
        Me.SourceFolderTextBox.TabIndex = 4
        '
        'ImagesCheckBox
        '
        Me.ImagesCheckBox.BackgroundImage = CType(resources.GetObject("txtrevelador.BackgroundImage"), System.Drawing.Image)
        Me.ImagesCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ConfigBindingSource, "erevelador", True))
        Me.ImagesCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ImagesCheckBox.Location = New System.Drawing.Point(9, 45)
        Me.ImagesCheckBox.Name = "txtrevelador"
        Me.ImagesCheckBox.Size = New System.Drawing.Size(235, 24)
        Me.ImagesCheckBox.TabIndex = 3
        Me.ImagesCheckBox.Text = Global.Resources.StringTable.GetString(48334)
        '
        'AgendaTextBox
        '
        Me.AgendaTextBox.BackColor = System.Drawing.Color.AliceBlue
        Me.AgendaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ConfigBindingSource, "tempoarquivo", True))
        Me.AgendaTextBox.Location = New System.Drawing.Point(101, 19)
        Me.AgendaTextBox.Name = "txtemail_plan"
        Me.AgendaTextBox.Size = New System.Drawing.Size(60, 20)
        Me.AgendaTextBox.TabIndex = 1
        Me.AgendaTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NetworkGroupBox
        '
        Me.NetworkGroupBox.BackgroundImage = Global.Resources.Resources2.bribelor
        Me.NetworkGroupBox.Controls.Add(Me.DestinationFolderLabel)
        Me.NetworkGroupBox.Controls.Add(Me.ScreenCycleLabel)
        Me.NetworkGroupBox.Controls.Add(Me.DestinationFolderButton)
        Me.NetworkGroupBox.Controls.Add(Me.AgendaCheckBox)
        Me.NetworkGroupBox.Controls.Add(Me.DestinationFolderTextBox)
        Me.NetworkGroupBox.Controls.Add(Me.HostTextBox)
        Me.NetworkGroupBox.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.NetworkGroupBox.Location = New System.Drawing.Point(7, 133)
        Me.NetworkGroupBox.Name = "GroupBox2"
        Me.NetworkGroupBox.Size = New System.Drawing.Size(250, 116)
        Me.NetworkGroupBox.TabIndex = 34
        Me.NetworkGroupBox.TabStop = False
        Me.NetworkGroupBox.Text = "Planilha"
        '
        'DestinationFolderLabel
        '
        Me.DestinationFolderLabel.AutoSize = True
        Me.DestinationFolderLabel.BackColor = System.Drawing.Color.Transparent
        Me.DestinationFolderLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DestinationFolderLabel.Image = Global.Resources.Resources2.bribelor
        Me.DestinationFolderLabel.Location = New System.Drawing.Point(9, 72)
        Me.DestinationFolderLabel.Name = "Label15"
        Me.DestinationFolderLabel.Size = New System.Drawing.Size(226, 13)
        Me.DestinationFolderLabel.TabIndex = 49
        Me.DestinationFolderLabel.Text = "Pasta Destino:"
        '
        'ScreenCycleLabel
        '
        Me.ScreenCycleLabel.AutoSize = True
        Me.ScreenCycleLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ScreenCycleLabel.Image = Global.Resources.Resources2.bribelor
        Me.ScreenCycleLabel.Location = New System.Drawing.Point(6, 22)
        Me.ScreenCycleLabel.Name = "Label12"
        Me.ScreenCycleLabel.Size = New System.Drawing.Size(89, 13)
        Me.ScreenCycleLabel.TabIndex = 48
        Me.ScreenCycleLabel.Text = "Tempo Arquivo"
        '
        'DestinationFolderButton
        '
        Me.DestinationFolderButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DestinationFolderButton.Enabled = False
        Me.DestinationFolderButton.Image = Global.Resources.Resources2.bot_abrir
        Me.DestinationFolderButton.Location = New System.Drawing.Point(221, 87)
        Me.DestinationFolderButton.Name = "btnnova_planilha"
        Me.DestinationFolderButton.Size = New System.Drawing.Size(23, 20)
        Me.DestinationFolderButton.TabIndex = 47
        Me.HintToolTip.SetToolTip(Me.DestinationFolderButton, Global.Resources.StringTable.GetString(47949))
        Me.DestinationFolderButton.UseVisualStyleBackColor = True
        '
        'AgendaCheckBox
        '
        Me.AgendaCheckBox.BackgroundImage = CType(resources.GetObject("chk_planilha.BackgroundImage"), System.Drawing.Image)
        Me.AgendaCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ConfigBindingSource, "eplanilha", True))
        Me.AgendaCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AgendaCheckBox.Location = New System.Drawing.Point(9, 45)
        Me.AgendaCheckBox.Name = "chk_planilha"
        Me.AgendaCheckBox.Size = New System.Drawing.Size(235, 24)
        Me.AgendaCheckBox.TabIndex = 5
        Me.AgendaCheckBox.Text = Global.Resources.StringTable.GetString(48334)
        '
        'DestinationFolderTextBox
        '
        Me.DestinationFolderTextBox.BackColor = System.Drawing.Color.AliceBlue
        Me.DestinationFolderTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ConfigBindingSource, "end_plan", True))
        Me.DestinationFolderTextBox.Enabled = False
        Me.DestinationFolderTextBox.Location = New System.Drawing.Point(9, 88)
        Me.DestinationFolderTextBox.Name = "txtend_plan"
        Me.DestinationFolderTextBox.Size = New System.Drawing.Size(206, 20)
        Me.DestinationFolderTextBox.TabIndex = 3
        '
        'HostTextBox
        '
        Me.HostTextBox.BackColor = System.Drawing.Color.AliceBlue
        Me.HostTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ConfigBindingSource, "end_origemplan", True))
        Me.HostTextBox.Location = New System.Drawing.Point(101, 19)
        Me.HostTextBox.MaxLength = 4
        Me.HostTextBox.Name = "txtcaddie_plan"
        Me.HostTextBox.Size = New System.Drawing.Size(60, 20)
        Me.HostTextBox.TabIndex = 2
        Me.HostTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ConfirmExitCheckBox
        '
        Me.ConfirmExitCheckBox.BackgroundImage = Global.Resources.Resources2.bribelor
        Me.ConfirmExitCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.ConfigBindingSource, "terms_plan", True))
        Me.ConfirmExitCheckBox.Location = New System.Drawing.Point(12, 26)
        Me.ConfirmExitCheckBox.Name = "txtterms_plan"
        Me.ConfirmExitCheckBox.Size = New System.Drawing.Size(104, 24)
        Me.ConfirmExitCheckBox.TabIndex = 1
        Me.ConfirmExitCheckBox.Text = "Termos Planilha"
        '
        'NavigatorBar
        '
        Me.NavigatorBar.AddNewItem = Me.AddButton
        Me.NavigatorBar.BindingSource = Me.ConfigBindingSource
        Me.NavigatorBar.CountItem = Me.RecordLabel
        Me.NavigatorBar.DeleteItem = Me.DeleteButton
        Me.NavigatorBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MoveFirstButton, Me.MovePreviousButton, Me.FirstSeparator, Me.PositionTextBox, Me.RecordLabel, Me.SecondSeparator, Me.MoveNextButton, Me.MoveLastButton, Me.ThirdSeparator, Me.AddButton, Me.HelpButton, Me.DeleteButton})
        Me.NavigatorBar.Location = New System.Drawing.Point(0, 24)
        Me.NavigatorBar.MoveFirstItem = Me.MoveFirstButton
        Me.NavigatorBar.MoveLastItem = Me.MoveLastButton
        Me.NavigatorBar.MoveNextItem = Me.MoveNextButton
        Me.NavigatorBar.MovePreviousItem = Me.MovePreviousButton
        Me.NavigatorBar.Name = Global.Resources.StringTable.GetString(48928)
        Me.NavigatorBar.PositionItem = Me.PositionTextBox
        Me.NavigatorBar.Size = New System.Drawing.Size(554, 25)
        Me.NavigatorBar.TabIndex = 34
        Me.NavigatorBar.Text = Global.Resources.StringTable.GetString(2851)
        Me.NavigatorBar.Visible = False
        '
        'AddButton
        '
        Me.AddButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AddButton.Image = CType(resources.GetObject(Global.Resources.StringTable.GetString(17288)), System.Drawing.Image)
        Me.AddButton.Name = Global.Resources.StringTable.GetString(17353)
        Me.AddButton.RightToLeftAutoMirrorImage = True
        Me.AddButton.Size = New System.Drawing.Size(23, 22)
        Me.AddButton.Text = Global.Resources.StringTable.GetString(17406)
        '
        'RecordLabel
        '
        Me.RecordLabel.Name = Global.Resources.StringTable.GetString(2886)
        Me.RecordLabel.Size = New System.Drawing.Size(35, 22)
        Me.RecordLabel.Text = Global.Resources.StringTable.GetString(2937)
        Me.RecordLabel.ToolTipText = Global.Resources.StringTable.GetString(2950)
        '
        'DeleteButton
        '
        Me.DeleteButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DeleteButton.Image = CType(resources.GetObject(Global.Resources.StringTable.GetString(3870)), System.Drawing.Image)
        Me.DeleteButton.Name = Global.Resources.StringTable.GetString(3935)
        Me.DeleteButton.RightToLeftAutoMirrorImage = True
        Me.DeleteButton.Size = New System.Drawing.Size(23, 22)
        Me.DeleteButton.Text = Global.Resources.StringTable.GetString(3988)
        '
        'MoveFirstButton
        '
        Me.MoveFirstButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MoveFirstButton.Image = CType(resources.GetObject(Global.Resources.StringTable.GetString(2993)), System.Drawing.Image)
        Me.MoveFirstButton.Name = Global.Resources.StringTable.GetString(3064)
        Me.MoveFirstButton.RightToLeftAutoMirrorImage = True
        Me.MoveFirstButton.Size = New System.Drawing.Size(23, 22)
        Me.MoveFirstButton.Text = Global.Resources.StringTable.GetString(3123)
        '
        'MovePreviousButton
        '
        Me.MovePreviousButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MovePreviousButton.Image = CType(resources.GetObject(Global.Resources.StringTable.GetString(3144)), System.Drawing.Image)
        Me.MovePreviousButton.Name = Global.Resources.StringTable.GetString(3221)
        Me.MovePreviousButton.RightToLeftAutoMirrorImage = True
        Me.MovePreviousButton.Size = New System.Drawing.Size(23, 22)
        Me.MovePreviousButton.Text = Global.Resources.StringTable.GetString(3286)
        '
        'FirstSeparator
        '
        Me.FirstSeparator.Name = Global.Resources.StringTable.GetString(3313)
        Me.FirstSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'PositionTextBox
        '
        Me.PositionTextBox.AccessibleName = Global.Resources.StringTable.GetString(3364)
        Me.PositionTextBox.AutoSize = False
        Me.PositionTextBox.Name = Global.Resources.StringTable.GetString(3381)
        Me.PositionTextBox.Size = New System.Drawing.Size(50, 23)
        Me.PositionTextBox.Text = Global.Resources.StringTable.GetString(3438)
        Me.PositionTextBox.ToolTipText = Global.Resources.StringTable.GetString(3441)
        '
        'SecondSeparator
        '
        Me.SecondSeparator.Name = Global.Resources.StringTable.GetString(3474)
        Me.SecondSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'MoveNextButton
        '
        Me.MoveNextButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MoveNextButton.Image = CType(resources.GetObject(Global.Resources.StringTable.GetString(3527)), System.Drawing.Image)
        Me.MoveNextButton.Name = Global.Resources.StringTable.GetString(3596)
        Me.MoveNextButton.RightToLeftAutoMirrorImage = True
        Me.MoveNextButton.Size = New System.Drawing.Size(23, 22)
        Me.MoveNextButton.Text = Global.Resources.StringTable.GetString(3653)
        '
        'MoveLastButton
        '
        Me.MoveLastButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MoveLastButton.Image = CType(resources.GetObject(Global.Resources.StringTable.GetString(3672)), System.Drawing.Image)
        Me.MoveLastButton.Name = Global.Resources.StringTable.GetString(3741)
        Me.MoveLastButton.RightToLeftAutoMirrorImage = True
        Me.MoveLastButton.Size = New System.Drawing.Size(23, 22)
        Me.MoveLastButton.Text = Global.Resources.StringTable.GetString(3798)
        '
        'ThirdSeparator
        '
        Me.ThirdSeparator.Name = Global.Resources.StringTable.GetString(3817)
        Me.ThirdSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'HelpButton
        '
        Me.HelpButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpButton.Image = CType(resources.GetObject(Global.Resources.StringTable.GetString(48979)), System.Drawing.Image)
        Me.HelpButton.Name = Global.Resources.StringTable.GetString(49058)
        Me.HelpButton.Size = New System.Drawing.Size(23, 22)
        Me.HelpButton.Text = Global.Resources.StringTable.GetString(49125)
        '
        'MainMenuStrip
        '
        Me.MainMenuStrip.BackgroundImage = Global.Resources.Resources2.bribelor
        Me.MainMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenuItem2, Me.OptionsMenuItem, Me.ReportMenuItem})
        Me.MainMenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainMenuStrip.Name = Global.Resources.StringTable.GetString(4735)
        Me.MainMenuStrip.Size = New System.Drawing.Size(559, 24)
        Me.MainMenuStrip.TabIndex = 0
        Me.MainMenuStrip.Text = Global.Resources.StringTable.GetString(4735)
        '
        'FileMenuItem2
        '
        Me.FileMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenMenuItem, Me.ExitMenuItem, Me.HelpMenuItem3})
        Me.FileMenuItem2.Name = Global.Resources.StringTable.GetString(49144)
        Me.FileMenuItem2.Size = New System.Drawing.Size(61, 20)
        Me.FileMenuItem2.Text = Global.Resources.StringTable.GetString(4789)
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.OpenMenuItem.Image = CType(resources.GetObject(Global.Resources.StringTable.GetString(49197)), System.Drawing.Image)
        Me.OpenMenuItem.Name = Global.Resources.StringTable.GetString(49280)
        Me.OpenMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.OpenMenuItem.Text = Global.Resources.StringTable.GetString(49351)
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.ExitMenuItem.Image = CType(resources.GetObject(Global.Resources.StringTable.GetString(49388)), System.Drawing.Image)
        Me.ExitMenuItem.Name = Global.Resources.StringTable.GetString(49461)
        Me.ExitMenuItem.ShortcutKeys = System.Windows.Forms.Keys.O Or System.Windows.Forms.Keys.Control
        Me.ExitMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.ExitMenuItem.Text = Global.Resources.StringTable.GetString(12210)
        Me.ExitMenuItem.ToolTipText = Global.Resources.StringTable.GetString(49522)
        '
        'HelpMenuItem3
        '
        Me.HelpMenuItem3.BackColor = System.Drawing.Color.AliceBlue
        Me.HelpMenuItem3.Image = CType(resources.GetObject(Global.Resources.StringTable.GetString(49611)), System.Drawing.Image)
        Me.HelpMenuItem3.Name = Global.Resources.StringTable.GetString(49650)
        Me.HelpMenuItem3.ShortcutKeys = System.Windows.Forms.Keys.F Or System.Windows.Forms.Keys.Control
        Me.HelpMenuItem3.Size = New System.Drawing.Size(209, 22)
        Me.HelpMenuItem3.Text = Global.Resources.StringTable.GetString(49677)
        Me.HelpMenuItem3.ToolTipText = Global.Resources.StringTable.GetString(49714)
        '
        'OptionsMenuItem
        '
        Me.OptionsMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.OptionsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearMenuItem, Me.AboutMenuItem2, Me.LanguageMenuItem, Me.SettingsMenuItem, Me.StartWithWindowsMenuItem})
        Me.OptionsMenuItem.Name = Global.Resources.StringTable.GetString(49773)
        Me.OptionsMenuItem.RightToLeftAutoMirrorImage = True
        Me.OptionsMenuItem.Size = New System.Drawing.Size(84, 20)
        Me.OptionsMenuItem.Text = Global.Resources.StringTable.GetString(5126)
        '
        'ClearMenuItem
        '
        Me.ClearMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.ClearMenuItem.Image = CType(resources.GetObject(Global.Resources.StringTable.GetString(49832)), System.Drawing.Image)
        Me.ClearMenuItem.Name = Global.Resources.StringTable.GetString(49905)
        Me.ClearMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.ClearMenuItem.Text = "Configura√ß√µes"
        '
        'AboutMenuItem2
        '
        Me.AboutMenuItem2.BackColor = System.Drawing.Color.AliceBlue
        Me.AboutMenuItem2.Image = CType(resources.GetObject(Global.Resources.StringTable.GetString(49966)), System.Drawing.Image)
        Me.AboutMenuItem2.Name = Global.Resources.StringTable.GetString(50053)
        Me.AboutMenuItem2.Size = New System.Drawing.Size(256, 22)
        Me.AboutMenuItem2.Text = Global.Resources.StringTable.GetString(50128)
        '
        'LanguageMenuItem
        '
        Me.LanguageMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.LanguageMenuItem.Image = CType(resources.GetObject(Global.Resources.StringTable.GetString(50173)), System.Drawing.Image)
        Me.LanguageMenuItem.Name = Global.Resources.StringTable.GetString(50238)
        Me.LanguageMenuItem.ShortcutKeys = System.Windows.Forms.Keys.P Or System.Windows.Forms.Keys.Alt
        Me.LanguageMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.LanguageMenuItem.Text = Global.Resources.StringTable.GetString(5308)
        '
        'SettingsMenuItem
        '
        Me.SettingsMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.SettingsMenuItem.Image = CType(resources.GetObject(Global.Resources.StringTable.GetString(50291)), System.Drawing.Image)
        Me.SettingsMenuItem.Name = Global.Resources.StringTable.GetString(50354)
        Me.SettingsMenuItem.ShortcutKeys = System.Windows.Forms.Keys.A Or System.Windows.Forms.Keys.Alt
        Me.SettingsMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.SettingsMenuItem.Text = Global.Resources.StringTable.GetString(50405)
        '
        'StartWithWindowsMenuItem
        '
        Me.StartWithWindowsMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.StartWithWindowsMenuItem.Name = Global.Resources.StringTable.GetString(50420)
        Me.StartWithWindowsMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.StartWithWindowsMenuItem.Text = Global.Resources.StringTable.GetString(50489)
        '
        'ReportMenuItem
        '
        Me.ReportMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpMenuItem2})
        Me.ReportMenuItem.Name = Global.Resources.StringTable.GetString(50554)
        Me.ReportMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.ReportMenuItem.Text = Global.Resources.StringTable.GetString(5449)
        '
        'HelpMenuItem2
        '
        Me.HelpMenuItem2.BackColor = System.Drawing.Color.AliceBlue
        Me.HelpMenuItem2.Image = CType(resources.GetObject(Global.Resources.StringTable.GetString(14125)), System.Drawing.Image)
        Me.HelpMenuItem2.Name = Global.Resources.StringTable.GetString(14182)
        Me.HelpMenuItem2.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.HelpMenuItem2.Size = New System.Drawing.Size(152, 22)
        Me.HelpMenuItem2.Text = Global.Resources.StringTable.GetString(5518)
        '
        'FileMenuItem
        '
        Me.FileMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolsMenuItem2, Me.LogsMenuItem, Me.ToolsMenuItem})
        Me.FileMenuItem.Name = Global.Resources.StringTable.GetString(11574)
        Me.FileMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.FileMenuItem.Text = Global.Resources.StringTable.GetString(4789)
        '
        'ToolsMenuItem2
        '
        Me.ToolsMenuItem2.Name = Global.Resources.StringTable.GetString(50579)
        Me.ToolsMenuItem2.Size = New System.Drawing.Size(200, 22)
        Me.ToolsMenuItem2.Text = Global.Resources.StringTable.GetString(49351)
        '
        'LogsMenuItem
        '
        Me.LogsMenuItem.Name = Global.Resources.StringTable.GetString(50648)
        Me.LogsMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.LogsMenuItem.Text = "Logs√"
        '
        'ToolsMenuItem
        '
        Me.ToolsMenuItem.Name = Global.Resources.StringTable.GetString(50695)
        Me.ToolsMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ToolsMenuItem.Text = Global.Resources.StringTable.GetString(50772)
        '
        'EditMenuItem
        '
        Me.EditMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewMenuItem, Me.HelpMenuItem, Me.AboutMenuItem})
        Me.EditMenuItem.Name = Global.Resources.StringTable.GetString(12539)
        Me.EditMenuItem.Size = New System.Drawing.Size(84, 20)
        Me.EditMenuItem.Text = Global.Resources.StringTable.GetString(5126)
        '
        'ViewMenuItem
        '
        Me.ViewMenuItem.Name = Global.Resources.StringTable.GetString(50823)
        Me.ViewMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ViewMenuItem.Text = "Configura√ß√µes"
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.Name = Global.Resources.StringTable.GetString(50886)
        Me.HelpMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.HelpMenuItem.Text = Global.Resources.StringTable.GetString(50128)
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Name = Global.Resources.StringTable.GetString(50963)
        Me.AboutMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.AboutMenuItem.Text = Global.Resources.StringTable.GetString(50405)
        '
        'BrowseButton
        '
        Me.BrowseButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BrowseButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseButton.Location = New System.Drawing.Point(261, 28)
        Me.BrowseButton.Name = Global.Resources.StringTable.GetString(16087)
        Me.BrowseButton.Size = New System.Drawing.Size(13, 24)
        Me.BrowseButton.TabIndex = 3
        Me.BrowseButton.Text = Global.Resources.StringTable.GetString(16104)
        Me.HintToolTip.SetToolTip(Me.BrowseButton, Global.Resources.StringTable.GetString(51012))
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'CancelButton2
        '
        Me.CancelButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CancelButton2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButton2.Location = New System.Drawing.Point(261, 28)
        Me.CancelButton2.Name = Global.Resources.StringTable.GetString(16261)
        Me.CancelButton2.Size = New System.Drawing.Size(13, 24)
        Me.CancelButton2.TabIndex = 37
        Me.CancelButton2.Text = Global.Resources.StringTable.GetString(16276)
        Me.HintToolTip.SetToolTip(Me.CancelButton2, Global.Resources.StringTable.GetString(51083))
        Me.CancelButton2.UseVisualStyleBackColor = True
        Me.CancelButton2.Visible = False
        '
        'StatusLabel2
        '
        Me.StatusLabel2.AutoSize = True
        Me.StatusLabel2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.StatusLabel2.Image = CType(resources.GetObject(Global.Resources.StringTable.GetString(51158)), System.Drawing.Image)
        Me.StatusLabel2.Location = New System.Drawing.Point(20, 394)
        Me.StatusLabel2.Name = Global.Resources.StringTable.GetString(256)
        Me.StatusLabel2.Size = New System.Drawing.Size(61, 13)
        Me.StatusLabel2.TabIndex = 38
        Me.StatusLabel2.Text = Global.Resources.StringTable.GetString(51183)
        '
        'HelpLinkLabel
        '
        Me.HelpLinkLabel.AutoSize = True
        Me.HelpLinkLabel.Image = CType(resources.GetObject(Global.Resources.StringTable.GetString(51204)), System.Drawing.Image)
        Me.HelpLinkLabel.Location = New System.Drawing.Point(169, 394)
        Me.HelpLinkLabel.Name = Global.Resources.StringTable.GetString(789)
        Me.HelpLinkLabel.Size = New System.Drawing.Size(95, 13)
        Me.HelpLinkLabel.TabIndex = 39
        Me.HelpLinkLabel.TabStop = True
        Me.HelpLinkLabel.Text = Global.Resources.StringTable.GetString(810)
        '
        'NameTextBox
        '
        Me.NameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ConfigBindingSource, Global.Resources.StringTable.GetString(51237), True))
        Me.NameTextBox.Location = New System.Drawing.Point(65, 286)
        Me.NameTextBox.Name = Global.Resources.StringTable.GetString(51250)
        Me.NameTextBox.Size = New System.Drawing.Size(42, 20)
        Me.NameTextBox.TabIndex = 40
        '
        'PreviewPictureBox
        '
        Me.PreviewPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.PreviewPictureBox.BackgroundImage = Global.Resources.Resources2.about
        Me.PreviewPictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PreviewPictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PreviewPictureBox.Location = New System.Drawing.Point(12, 150)
        Me.PreviewPictureBox.Name = Global.Resources.StringTable.GetString(51269)
        Me.PreviewPictureBox.Size = New System.Drawing.Size(262, 241)
        Me.PreviewPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PreviewPictureBox.TabIndex = 26
        Me.PreviewPictureBox.TabStop = False
        '
        'PathTextBox2
        '
        Me.PathTextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ImagesBindingSource, Global.Resources.StringTable.GetString(4680), True))
        Me.PathTextBox2.Location = New System.Drawing.Point(156, 285)
        Me.PathTextBox2.Name = Global.Resources.StringTable.GetString(51294)
        Me.PathTextBox2.Size = New System.Drawing.Size(41, 20)
        Me.PathTextBox2.TabIndex = 41
        '
        'ImagesBindingSource
        '
        Me.ImagesBindingSource.DataMember = Global.Resources.StringTable.GetString(6793)
        Me.ImagesBindingSource.DataSource = Me.ConfigDataSet
        '
        'Delete30TextBox
        '
        Me.Delete30TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DaysBindingSource, Global.Resources.StringTable.GetString(4680), True))
        Me.Delete30TextBox.Location = New System.Drawing.Point(78, 312)
        Me.Delete30TextBox.Name = Global.Resources.StringTable.GetString(51319)
        Me.Delete30TextBox.Size = New System.Drawing.Size(29, 20)
        Me.Delete30TextBox.TabIndex = 42
        '
        'DaysBindingSource
        '
        Me.DaysBindingSource.DataMember = Global.Resources.StringTable.GetString(51334)
        Me.DaysBindingSource.DataSource = Me.ConfigDataSet
        '
        'Delete60TextBox
        '
        Me.Delete60TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Delete30BindingSource, Global.Resources.StringTable.GetString(4680), True))
        Me.Delete60TextBox.Location = New System.Drawing.Point(156, 312)
        Me.Delete60TextBox.Name = Global.Resources.StringTable.GetString(51357)
        Me.Delete60TextBox.Size = New System.Drawing.Size(29, 20)
        Me.Delete60TextBox.TabIndex = 43
        '
        'Delete30BindingSource
        '
        Me.Delete30BindingSource.DataMember = Global.Resources.StringTable.GetString(51372)
        Me.Delete30BindingSource.DataSource = Me.ConfigDataSet
        '
        'Delete90TextBox
        '
        Me.Delete90TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Delete60BindingSource, Global.Resources.StringTable.GetString(4680), True))
        Me.Delete90TextBox.Location = New System.Drawing.Point(228, 310)
        Me.Delete90TextBox.Name = Global.Resources.StringTable.GetString(51395)
        Me.Delete90TextBox.Size = New System.Drawing.Size(36, 20)
        Me.Delete90TextBox.TabIndex = 44
        '
        'Delete60BindingSource
        '
        Me.Delete60BindingSource.DataMember = Global.Resources.StringTable.GetString(51410)
        Me.Delete60BindingSource.DataSource = Me.ConfigDataSet
        '
        'DataDeleteTextBox
        '
        Me.DataDeleteTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Delete90BindingSource, Global.Resources.StringTable.GetString(51433), True))
        Me.DataDeleteTextBox.Location = New System.Drawing.Point(70, 338)
        Me.DataDeleteTextBox.Name = Global.Resources.StringTable.GetString(51444)
        Me.DataDeleteTextBox.Size = New System.Drawing.Size(37, 20)
        Me.DataDeleteTextBox.TabIndex = 45
        '
        'Delete90BindingSource
        '
        Me.Delete90BindingSource.DataMember = Global.Resources.StringTable.GetString(51469)
        Me.Delete90BindingSource.DataSource = Me.ConfigDataSet
        '
        'ConfigTableAdapter
        '
        Me.ConfigTableAdapter.ClearBeforeFill = True
        '
        'AgendaAdapter
        '
        Me.AgendaAdapter.ClearBeforeFill = True
        '
        'ImagesAdapter
        '
        Me.ImagesAdapter.ClearBeforeFill = True
        '
        'Delete30Adapter
        '
        Me.Delete30Adapter.ClearBeforeFill = True
        '
        'Delete60Adapter
        '
        Me.Delete60Adapter.ClearBeforeFill = True
        '
        'Delete90Adapter
        '
        Me.Delete90Adapter.ClearBeforeFill = True
        '
        'DataDeleteAdapter
        '
        Me.DataDeleteAdapter.ClearBeforeFill = True
        '
        'PcControlForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.Resources.Resources2.bribelor
        Me.ClientSize = New System.Drawing.Size(559, 410)
        Me.Controls.Add(Me.HelpLinkLabel)
        Me.Controls.Add(Me.StatusLabel2)
        Me.Controls.Add(Me.BrowseButton)
        Me.Controls.Add(Me.CancelButton2)
        Me.Controls.Add(Me.NavigatorBar)
        Me.Controls.Add(Me.MainMenuStrip)
        Me.Controls.Add(Me.OptionsGroupBox)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.InfoLabel)
        Me.Controls.Add(Me.TransferProgressBar)
        Me.Controls.Add(Me.ConfirmExitCheckBox)
        Me.Controls.Add(Me.DownloadProgressBar)
        Me.Controls.Add(Me.StartButton)
        Me.Controls.Add(Me.LogListBox)
        Me.Controls.Add(Me.PreviewPictureBox)
        Me.Controls.Add(Label27)
        Me.Controls.Add(Me.NameTextBox)
        Me.Controls.Add(Label21)
        Me.Controls.Add(Me.PathTextBox2)
        Me.Controls.Add(Label22)
        Me.Controls.Add(Me.Delete90TextBox)
        Me.Controls.Add(Label28)
        Me.Controls.Add(Me.Delete60TextBox)
        Me.Controls.Add(Label17)
        Me.Controls.Add(Me.Delete30TextBox)
        Me.Controls.Add(Label18)
        Me.Controls.Add(Me.DataDeleteTextBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        MyBase.MainMenuStrip = Me.MainMenuStrip
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(565, 439)
        Me.MinimumSize = New System.Drawing.Size(292, 439)
        Me.Name = "frmtlcm"
        Me.Text = "PC Control"
        Me.OptionsGroupBox.ResumeLayout(False)
        Me.OptionsGroupBox.PerformLayout()
        CType(Me.ConfigBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfigDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DeviceGroupBox.ResumeLayout(False)
        Me.DeviceGroupBox.PerformLayout()
        Me.NetworkGroupBox.ResumeLayout(False)
        Me.NetworkGroupBox.PerformLayout()
        CType(Me.NavigatorBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigatorBar.ResumeLayout(False)
        Me.NavigatorBar.PerformLayout()
        Me.MainMenuStrip.ResumeLayout(False)
        Me.MainMenuStrip.PerformLayout()
        CType(Me.PreviewPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DaysBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Delete30BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Delete60BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Delete90BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
