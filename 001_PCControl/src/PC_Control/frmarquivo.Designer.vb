Namespace PC_Control
Partial Class frmarquivo
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmarquivo))
        Dim Label8 As System.Windows.Forms.Label
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim Label4 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Me.ResultsGrid = New System.Windows.Forms.DataGridView
        Me.DateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PlaceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TimeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StatusColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FileColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SearchBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.ControlData = New PC_Control.pccontrolDataSet
        Me.NavigatorBar = New System.Windows.Forms.BindingNavigator(Me._components)
        Me.CountLabel = New System.Windows.Forms.ToolStripLabel
        Me.MoveFirstButton = New System.Windows.Forms.ToolStripButton
        Me.MovePreviousButton = New System.Windows.Forms.ToolStripButton
        Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.PositionTextBox = New System.Windows.Forms.ToolStripTextBox
        Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.MoveNextButton = New System.Windows.Forms.ToolStripButton
        Me.MoveLastButton = New System.Windows.Forms.ToolStripButton
        Me.ThirdSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.CloseToolButton = New System.Windows.Forms.ToolStripButton
        Me.PrintToolButton = New System.Windows.Forms.ToolStripButton
        Me.FourthSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.ToolbarCountLabel = New System.Windows.Forms.ToolStripLabel
        Me.ToolbarFilterBox = New System.Windows.Forms.ToolStripTextBox
        Me.HeightLabel = New System.Windows.Forms.ToolStripLabel
        Me.ToolbarSearchBox = New System.Windows.Forms.ToolStripTextBox
        Me.SearchToolButton = New System.Windows.Forms.ToolStripButton
        Me.TitleTextBox = New System.Windows.Forms.TextBox
        Me.PrimaryBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.MenuBar = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SearchMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsPrintMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PreviewMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EndDatePicker = New System.Windows.Forms.DateTimePicker
        Me.OptionsGroupBox = New System.Windows.Forms.GroupBox
        Me.StartDatePicker = New System.Windows.Forms.DateTimePicker
        Me.SearchButton = New System.Windows.Forms.Button
        Me.ShowAllButton = New System.Windows.Forms.Button
        Me.OfflineRadio = New System.Windows.Forms.RadioButton
        Me.ActiveRadio = New System.Windows.Forms.RadioButton
        Me.AllRadio = New System.Windows.Forms.RadioButton
        Me.ScreenNameTextBox = New System.Windows.Forms.TextBox
        Me.CameraNameTextBox = New System.Windows.Forms.TextBox
        Me.CameraBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.SearchQueryTextBox = New System.Windows.Forms.TextBox
        Me.ScreenBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.KeywordTextBox = New System.Windows.Forms.TextBox
        Me.SearchResultsSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.StartDateText = New System.Windows.Forms.MaskedTextBox
        Me.EndDateText = New System.Windows.Forms.MaskedTextBox
        Me.DetailTextBox = New System.Windows.Forms.TextBox
        Me.ImagesBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.AccountSearchTextBox = New System.Windows.Forms.TextBox
        Me.PageBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.ClientTextBox = New System.Windows.Forms.TextBox
        Me.AccountSearchBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.CameraTextBox = New System.Windows.Forms.TextBox
        Me.ClientBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.CameraSearchTextBox = New System.Windows.Forms.TextBox
        Me.CameraBindingSource2 = New System.Windows.Forms.BindingSource(Me._components)
        Me.EmptyPictureBox = New System.Windows.Forms.PictureBox
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox
        Me.PreviewPictureBox = New System.Windows.Forms.PictureBox
        Me.ThumbnailPictureBox = New System.Windows.Forms.PictureBox
        Me.SecondaryPictureBox = New System.Windows.Forms.PictureBox
        Me.PrimaryPictureBox = New System.Windows.Forms.PictureBox
        Me.ThirdPreviewBox = New System.Windows.Forms.PictureBox
        Me.SecondPreviewBox = New System.Windows.Forms.PictureBox
        Me.FirstPreviewBox = New System.Windows.Forms.PictureBox
        Me.LogoPictureBox2 = New System.Windows.Forms.PictureBox
        Me.BannerPictureBox = New System.Windows.Forms.PictureBox
        Me.ReportDocument = New System.Drawing.Printing.PrintDocument
        Me.ReportPreviewDialog = New System.Windows.Forms.PrintPreviewDialog
        Me.ImageTextBox = New System.Windows.Forms.TextBox
        Me.ReportBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.HelpTooltip = New System.Windows.Forms.ToolTip(Me._components)
        Me.ConImagensAdapter = New PC_Control.pccontrolDataSetTableAdapters.conimagensTableAdapter
        Me.ConImgDataAdapter = New PC_Control.pccontrolDataSetTableAdapters.conimgdataTableAdapter
        Me.ConScreenAdapter = New PC_Control.pccontrolDataSetTableAdapters.contelaTableAdapter
        Me.CameraAdapter = New PC_Control.pccontrolDataSetTableAdapters.concamaraTableAdapter
        Me.SearchAdapter = New PC_Control.pccontrolDataSetTableAdapters.pesquisaTableAdapter
        Me.ConSearchAdapter = New PC_Control.pccontrolDataSetTableAdapters.conpesquisaTableAdapter
        Me.AccountTableAdapter = New PC_Control.pccontrolDataSetTableAdapters.conteladataTableAdapter
        Me.AccountSearchTableAdapter = New PC_Control.pccontrolDataSetTableAdapters.contelapesqTableAdapter
        Me.CameraTableAdapter = New PC_Control.pccontrolDataSetTableAdapters.concamdataTableAdapter
        Me.CameraSearchTableAdapter = New PC_Control.pccontrolDataSetTableAdapters.concampesqTableAdapter
        Me.ImageTableAdapter = New PC_Control.pccontrolDataSetTableAdapters.imagensTableAdapter
        Label8 = New System.Windows.Forms.Label
        Label4 = New System.Windows.Forms.Label
        Label5 = New System.Windows.Forms.Label
        Label6 = New System.Windows.Forms.Label
        Label7 = New System.Windows.Forms.Label
        Label9 = New System.Windows.Forms.Label
        Label10 = New System.Windows.Forms.Label
        Label11 = New System.Windows.Forms.Label
        Label12 = New System.Windows.Forms.Label
        Label13 = New System.Windows.Forms.Label
        Label14 = New System.Windows.Forms.Label
        Label17 = New System.Windows.Forms.Label
        Label18 = New System.Windows.Forms.Label
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ControlData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigatorBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigatorBar.SuspendLayout()
        CType(Me.PrimaryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuBar.SuspendLayout()
        Me.OptionsGroupBox.SuspendLayout()
        CType(Me.CameraBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScreenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchResultsSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImagesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountSearchBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CameraBindingSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptyPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreviewPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThumbnailPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdPreviewBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondPreviewBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstPreviewBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoPictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BannerPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Location = New System.Drawing.Point(18, 197)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(75, 13)
        Label8.TabIndex = 2
        Label8.Text = "Nome Tela :"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Label4.Image = Global.Resources.Resources2.FileIconImage
        Label4.Location = New System.Drawing.Point(186, 13)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(79, 13)
        Label4.TabIndex = 8
        Label4.Text = "Calendário 2 :"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.Image = Global.Resources.Resources2.FileIconImage
        Label5.Location = New System.Drawing.Point(305, 13)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(64, 13)
        Label5.TabIndex = 9
        Label5.Text = "Busca Rápida :"
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Location = New System.Drawing.Point(150, 197)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(53, 13)
        Label6.TabIndex = 9
        Label6.Text = "Endereco:"
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Location = New System.Drawing.Point(272, 197)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(71, 13)
        Label7.TabIndex = 10
        Label7.Text = "Tempo (Seg):"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Location = New System.Drawing.Point(404, 197)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(41, 13)
        Label9.TabIndex = 13
        Label9.Text = "Tipo :"
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Location = New System.Drawing.Point(150, 223)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(56, 13)
        Label10.TabIndex = 17
        Label10.Text = "Endereço :"
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.Location = New System.Drawing.Point(55, 223)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(34, 13)
        Label11.TabIndex = 19
        Label11.Text = "Hora :"
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.Location = New System.Drawing.Point(18, 257)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(71, 13)
        Label12.TabIndex = 24
        Label12.Text = "Nome Câmera:"
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Location = New System.Drawing.Point(150, 257)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(73, 13)
        Label13.TabIndex = 25
        Label13.Text = "Endereco IP(1):"
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Location = New System.Drawing.Point(284, 257)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(74, 13)
        Label14.TabIndex = 27
        Label14.Text = "Endereco IP(2):"
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.Location = New System.Drawing.Point(18, 286)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(76, 13)
        Label17.TabIndex = 29
        Label17.Text = "Modulo/Canal:"
        '
        'Label18
        '
        Label18.AutoSize = True
        Label18.Location = New System.Drawing.Point(161, 286)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(34, 13)
        Label18.TabIndex = 37
        Label18.Text = "Hora :"
        '
        'ResultsGrid
        '
        Me.ResultsGrid.AllowUserToAddRows = False
        Me.ResultsGrid.AllowUserToDeleteRows = False
        Me.ResultsGrid.AllowUserToResizeColumns = False
        Me.ResultsGrid.AllowUserToResizeRows = False
        Me.ResultsGrid.AutoGenerateColumns = False
        Me.ResultsGrid.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.ResultsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ResultsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DateColumn, Me.PlaceColumn, Me.TimeColumn, Me.StatusColumn, Me.FileColumn})
        Me.ResultsGrid.DataSource = Me.SearchBindingSource
        Me.ResultsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.ResultsGrid.Location = New System.Drawing.Point(12, 52)
        Me.ResultsGrid.MultiSelect = False
        Me.ResultsGrid.Name = "DataGridView1"
        Me.ResultsGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.ResultsGrid.Size = New System.Drawing.Size(504, 288)
        Me.ResultsGrid.TabIndex = 0
        '
        'DateColumn
        '
        Me.DateColumn.DataPropertyName = "Data"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.AliceBlue
        Me.DateColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.DateColumn.HeaderText = "Data"
        Me.DateColumn.Name = "Data"
        Me.DateColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DateColumn.Width = 125
        '
        'PlaceColumn
        '
        Me.PlaceColumn.DataPropertyName = "Local"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.AliceBlue
        Me.PlaceColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.PlaceColumn.HeaderText = "Local"
        Me.PlaceColumn.Name = "Local"
        Me.PlaceColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.PlaceColumn.Width = 153
        '
        'TimeColumn
        '
        Me.TimeColumn.DataPropertyName = "Hora"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.AliceBlue
        Me.TimeColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.TimeColumn.HeaderText = "Hora"
        Me.TimeColumn.Name = "Hora"
        Me.TimeColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.TimeColumn.Width = 70
        '
        'StatusColumn
        '
        Me.StatusColumn.DataPropertyName = "Status"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.StatusColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.StatusColumn.HeaderText = "Stat."
        Me.StatusColumn.Name = "Status"
        Me.StatusColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.StatusColumn.Width = 45
        '
        'FileColumn
        '
        Me.FileColumn.DataPropertyName = "Arquivo"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.AliceBlue
        Me.FileColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.FileColumn.HeaderText = "Arq."
        Me.FileColumn.Name = "Arquivo"
        Me.FileColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.FileColumn.Width = 50
        '
        'SearchBindingSource
        '
        Me.SearchBindingSource.DataMember = "Pesquisa"
        Me.SearchBindingSource.DataSource = Me.ControlData
        '
        'ControlData
        '
        Me.ControlData.DataSetName = "pccontrolDataSet"
        Me.ControlData.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'NavigatorBar
        '
        Me.NavigatorBar.AddNewItem = Nothing
        Me.NavigatorBar.BackgroundImage = Global.Resources.Resources2.FileIconImage
        Me.NavigatorBar.CountItem = Me.CountLabel
        Me.NavigatorBar.DeleteItem = Nothing
        Me.NavigatorBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MoveFirstButton, Me.MovePreviousButton, Me.FirstSeparator, Me.PositionTextBox, Me.CountLabel, Me.SecondSeparator, Me.MoveNextButton, Me.MoveLastButton, Me.ThirdSeparator, Me.CloseToolButton, Me.PrintToolButton, Me.FourthSeparator, Me.ToolbarCountLabel, Me.ToolbarFilterBox, Me.HeightLabel, Me.ToolbarSearchBox, Me.SearchToolButton})
        Me.NavigatorBar.Location = New System.Drawing.Point(0, 24)
        Me.NavigatorBar.MoveFirstItem = Me.MoveFirstButton
        Me.NavigatorBar.MoveLastItem = Me.MoveLastButton
        Me.NavigatorBar.MoveNextItem = Me.MoveNextButton
        Me.NavigatorBar.MovePreviousItem = Me.MovePreviousButton
        Me.NavigatorBar.Name = "BindingNavigator1"
        Me.NavigatorBar.PositionItem = Me.PositionTextBox
        Me.NavigatorBar.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.NavigatorBar.Size = New System.Drawing.Size(947, 25)
        Me.NavigatorBar.TabIndex = 1
        Me.NavigatorBar.Text = "BindingNavigator1"
        '
        'CountLabel
        '
        Me.CountLabel.Name = "BindingNavigatorCountItem"
        Me.CountLabel.Size = New System.Drawing.Size(35, 22)
        Me.CountLabel.Text = "de {0}"
        Me.CountLabel.ToolTipText = "Número total de itens"
        '
        'MoveFirstButton
        '
        Me.MoveFirstButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MoveFirstButton.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.MoveFirstButton.Name = "BindingNavigatorMoveFirstItem"
        Me.MoveFirstButton.RightToLeftAutoMirrorImage = True
        Me.MoveFirstButton.Size = New System.Drawing.Size(23, 22)
        Me.MoveFirstButton.Text = "Mover para o primeiro"
        '
        'MovePreviousButton
        '
        Me.MovePreviousButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MovePreviousButton.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.MovePreviousButton.Name = "BindingNavigatorMovePreviousItem"
        Me.MovePreviousButton.RightToLeftAutoMirrorImage = True
        Me.MovePreviousButton.Size = New System.Drawing.Size(23, 22)
        Me.MovePreviousButton.Text = "Mover para o anterior"
        '
        'FirstSeparator
        '
        Me.FirstSeparator.Name = "BindingNavigatorSeparator"
        Me.FirstSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'PositionTextBox
        '
        Me.PositionTextBox.AccessibleName = "Posição"
        Me.PositionTextBox.AutoSize = False
        Me.PositionTextBox.BackColor = System.Drawing.Color.AliceBlue
        Me.PositionTextBox.Name = "BindingNavigatorPositionItem"
        Me.PositionTextBox.Size = New System.Drawing.Size(50, 23)
        Me.PositionTextBox.Text = "0"
        Me.PositionTextBox.ToolTipText = "Posição atual"
        '
        'SecondSeparator
        '
        Me.SecondSeparator.Name = "BindingNavigatorSeparator1"
        Me.SecondSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'MoveNextButton
        '
        Me.MoveNextButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MoveNextButton.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.MoveNextButton.Name = "BindingNavigatorMoveNextItem"
        Me.MoveNextButton.RightToLeftAutoMirrorImage = True
        Me.MoveNextButton.Size = New System.Drawing.Size(23, 22)
        Me.MoveNextButton.Text = "Mover para o próximo"
        '
        'MoveLastButton
        '
        Me.MoveLastButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MoveLastButton.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.MoveLastButton.Name = "BindingNavigatorMoveLastItem"
        Me.MoveLastButton.RightToLeftAutoMirrorImage = True
        Me.MoveLastButton.Size = New System.Drawing.Size(23, 22)
        Me.MoveLastButton.Text = "Mover para o último"
        '
        'ThirdSeparator
        '
        Me.ThirdSeparator.Name = "BindingNavigatorSeparator2"
        Me.ThirdSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'CloseToolButton
        '
        Me.CloseToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CloseToolButton.Image = CType(resources.GetObject("FecharToolStripButton.Image"), System.Drawing.Image)
        Me.CloseToolButton.Name = "FecharToolStripButton"
        Me.CloseToolButton.RightToLeftAutoMirrorImage = True
        Me.CloseToolButton.Size = New System.Drawing.Size(23, 22)
        Me.CloseToolButton.Text = "Sair"
        Me.CloseToolButton.ToolTipText = "Fechar a Janela"
        '
        'PrintToolButton
        '
        Me.PrintToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolButton.Image = CType(resources.GetObject("imprimirToolStripButtonBindingNavigator.Image"), System.Drawing.Image)
        Me.PrintToolButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolButton.Name = "imprimirToolStripButtonBindingNavigator"
        Me.PrintToolButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintToolButton.Text = "Imprimir"
        Me.PrintToolButton.ToolTipText = "Imprimir"
        '
        'FourthSeparator
        '
        Me.FourthSeparator.Name = "FourthSeparator"
        Me.FourthSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'ToolbarCountLabel
        '
        Me.ToolbarCountLabel.Name = "ToolStripLabel1"
        Me.ToolbarCountLabel.Size = New System.Drawing.Size(50, 22)
        Me.ToolbarCountLabel.Text = "Calend 1:"
        '
        'ToolbarFilterBox
        '
        Me.ToolbarFilterBox.BackColor = System.Drawing.Color.AliceBlue
        Me.ToolbarFilterBox.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ToolbarFilterBox.MaxLength = 4
        Me.ToolbarFilterBox.Name = "ToolStripTextBox1"
        Me.ToolbarFilterBox.Size = New System.Drawing.Size(30, 25)
        Me.ToolbarFilterBox.Text = "0"
        '
        'HeightLabel
        '
        Me.HeightLabel.Name = "ToolStripLabel2"
        Me.HeightLabel.Size = New System.Drawing.Size(42, 22)
        Me.HeightLabel.Text = "Busca:"
        '
        'ToolbarSearchBox
        '
        Me.ToolbarSearchBox.BackColor = System.Drawing.Color.AliceBlue
        Me.ToolbarSearchBox.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ToolbarSearchBox.MaxLength = 4
        Me.ToolbarSearchBox.Name = "ToolStripTextBox2"
        Me.ToolbarSearchBox.Size = New System.Drawing.Size(30, 25)
        Me.ToolbarSearchBox.Text = "0"
        '
        'SearchToolButton
        '
        Me.SearchToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SearchToolButton.Image = CType(resources.GetObject("BindingNavigatorSeparator3.Image"), System.Drawing.Image)
        Me.SearchToolButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SearchToolButton.Name = "BindingNavigatorSeparator3"
        Me.SearchToolButton.Size = New System.Drawing.Size(23, 22)
        Me.SearchToolButton.Text = "Pesquisar"
        Me.SearchToolButton.ToolTipText = "Buscar"
        '
        'TitleTextBox
        '
        Me.TitleTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrimaryBindingSource, "Hora", True))
        Me.TitleTextBox.Location = New System.Drawing.Point(99, 194)
        Me.TitleTextBox.Name = "TextBox9"
        Me.TitleTextBox.Size = New System.Drawing.Size(45, 20)
        Me.TitleTextBox.TabIndex = 3
        '
        'PrimaryBindingSource
        '
        Me.PrimaryBindingSource.DataMember = "conpesquisa"
        Me.PrimaryBindingSource.DataSource = Me.ControlData
        '
        'MenuBar
        '
        Me.MenuBar.BackgroundImage = Global.Resources.Resources2.FileIconImage
        Me.MenuBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.ToolsMenu, Me.HelpMenuItem2})
        Me.MenuBar.Location = New System.Drawing.Point(0, 0)
        Me.MenuBar.Name = "MenuStrip1"
        Me.MenuBar.Size = New System.Drawing.Size(947, 24)
        Me.MenuBar.TabIndex = 2
        Me.MenuBar.Text = "MenuStrip1"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintMenuItem, Me.DeleteMenu, Me.CloseMenu})
        Me.FileMenu.Name = "ArquivoToolStripMenuItem"
        Me.FileMenu.Size = New System.Drawing.Size(61, 20)
        Me.FileMenu.Text = "Arquivo"
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.PrintMenuItem.Image = CType(resources.GetObject("ImprimirToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintMenuItem.Name = "ImprimirToolStripMenuItem"
        Me.PrintMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PrintMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.PrintMenuItem.Text = "Imprimir"
        '
        'DeleteMenu
        '
        Me.DeleteMenu.BackColor = System.Drawing.Color.AliceBlue
        Me.DeleteMenu.Image = CType(resources.GetObject("ExcluirToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DeleteMenu.Name = "ExcluirToolStripMenuItem"
        Me.DeleteMenu.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.DeleteMenu.Size = New System.Drawing.Size(230, 22)
        Me.DeleteMenu.Text = "Excluir"
        '
        'CloseMenu
        '
        Me.CloseMenu.BackColor = System.Drawing.Color.AliceBlue
        Me.CloseMenu.Image = CType(resources.GetObject("SairToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CloseMenu.Name = "SairToolStripMenuItem"
        Me.CloseMenu.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.CloseMenu.Size = New System.Drawing.Size(230, 22)
        Me.CloseMenu.Text = "Sair"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.BackColor = System.Drawing.SystemColors.Control
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SearchMenuItem, Me.ToolsPrintMenuItem, Me.PreviewMenuItem})
        Me.ToolsMenu.Name = "PesquisaToolStripMenuItem"
        Me.ToolsMenu.Size = New System.Drawing.Size(84, 20)
        Me.ToolsMenu.Text = "Ferramentas"
        '
        'SearchMenuItem
        '
        Me.SearchMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.SearchMenuItem.Image = CType(resources.GetObject("PesquisarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SearchMenuItem.Name = "PesquisarToolStripMenuItem"
        Me.SearchMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.SearchMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.SearchMenuItem.Text = "Pesquisar"
        '
        'ToolsPrintMenuItem
        '
        Me.ToolsPrintMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.ToolsPrintMenuItem.Image = CType(resources.GetObject("AjudaToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolsPrintMenuItem.Name = "AjudaToolStripMenuItem1"
        Me.ToolsPrintMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ToolsPrintMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ToolsPrintMenuItem.Text = "Imprimir"
        '
        'PreviewMenuItem
        '
        Me.PreviewMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.PreviewMenuItem.Image = CType(resources.GetObject("AjudaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PreviewMenuItem.Name = "AjudaToolStripMenuItem"
        Me.PreviewMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PreviewMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.PreviewMenuItem.Text = "Visualização"
        '
        'HelpMenuItem2
        '
        Me.HelpMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpMenuItem})
        Me.HelpMenuItem2.Name = "HelpMenuItem2"
        Me.HelpMenuItem2.Size = New System.Drawing.Size(60, 20)
        Me.HelpMenuItem2.Text = "Ajuda"
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.BackColor = System.Drawing.Color.AliceBlue
        Me.HelpMenuItem.Image = CType(resources.GetObject("HelpMenuItem.Image"), System.Drawing.Image)
        Me.HelpMenuItem.Name = "HelpMenuItem"
        Me.HelpMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.HelpMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.HelpMenuItem.Text = "Ajuda"
        '
        'EndDatePicker
        '
        Me.EndDatePicker.CalendarMonthBackground = System.Drawing.Color.AliceBlue
        Me.EndDatePicker.Checked = False
        Me.EndDatePicker.Enabled = False
        Me.EndDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.EndDatePicker.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EndDatePicker.Location = New System.Drawing.Point(308, 29)
        Me.EndDatePicker.Name = "DateTimePicker1"
        Me.EndDatePicker.Size = New System.Drawing.Size(116, 20)
        Me.EndDatePicker.TabIndex = 22
        Me.EndDatePicker.Value = New Date(2010, 4, 6, 0, 0, 0, 0)
        '
        'OptionsGroupBox
        '
        Me.OptionsGroupBox.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.OptionsGroupBox.Controls.Add(Label5)
        Me.OptionsGroupBox.Controls.Add(Label4)
        Me.OptionsGroupBox.Controls.Add(Me.StartDatePicker)
        Me.OptionsGroupBox.Controls.Add(Me.SearchButton)
        Me.OptionsGroupBox.Controls.Add(Me.ShowAllButton)
        Me.OptionsGroupBox.Controls.Add(Me.EndDatePicker)
        Me.OptionsGroupBox.Controls.Add(Me.OfflineRadio)
        Me.OptionsGroupBox.Controls.Add(Me.ActiveRadio)
        Me.OptionsGroupBox.Controls.Add(Me.AllRadio)
        Me.OptionsGroupBox.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.OptionsGroupBox.Location = New System.Drawing.Point(12, 346)
        Me.OptionsGroupBox.Name = "GroupBox1"
        Me.OptionsGroupBox.Size = New System.Drawing.Size(504, 66)
        Me.OptionsGroupBox.TabIndex = 9
        Me.OptionsGroupBox.TabStop = False
        Me.OptionsGroupBox.Text = "Pesquisar"
        '
        'StartDatePicker
        '
        Me.StartDatePicker.CalendarMonthBackground = System.Drawing.Color.AliceBlue
        Me.StartDatePicker.Checked = False
        Me.StartDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.StartDatePicker.Location = New System.Drawing.Point(186, 29)
        Me.StartDatePicker.Name = "RT2"
        Me.StartDatePicker.ShowCheckBox = True
        Me.StartDatePicker.Size = New System.Drawing.Size(116, 20)
        Me.StartDatePicker.TabIndex = 21
        Me.StartDatePicker.Value = New Date(2010, 4, 19, 0, 0, 0, 0)
        '
        'SearchButton
        '
        Me.SearchButton.BackColor = System.Drawing.Color.AliceBlue
        Me.SearchButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SearchButton.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.SearchButton.Location = New System.Drawing.Point(430, 13)
        Me.SearchButton.Name = "Button2"
        Me.SearchButton.Size = New System.Drawing.Size(68, 22)
        Me.SearchButton.TabIndex = 10
        Me.SearchButton.Text = "Pesquisar"
        Me.SearchButton.UseVisualStyleBackColor = False
        '
        'ShowAllButton
        '
        Me.ShowAllButton.BackColor = System.Drawing.Color.AliceBlue
        Me.ShowAllButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ShowAllButton.ForeColor = System.Drawing.Color.Red
        Me.ShowAllButton.Location = New System.Drawing.Point(430, 37)
        Me.ShowAllButton.Name = "Button3"
        Me.ShowAllButton.Size = New System.Drawing.Size(68, 23)
        Me.ShowAllButton.TabIndex = 11
        Me.ShowAllButton.Text = "Todos"
        Me.ShowAllButton.UseVisualStyleBackColor = False
        '
        'OfflineRadio
        '
        Me.OfflineRadio.AutoSize = True
        Me.OfflineRadio.BackgroundImage = Global.Resources.Resources2.FileIconImage
        Me.OfflineRadio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OfflineRadio.Location = New System.Drawing.Point(122, 29)
        Me.OfflineRadio.Name = "rbna"
        Me.OfflineRadio.Size = New System.Drawing.Size(61, 17)
        Me.OfflineRadio.TabIndex = 2
        Me.OfflineRadio.Text = "Offline"
        Me.OfflineRadio.UseVisualStyleBackColor = True
        '
        'ActiveRadio
        '
        Me.ActiveRadio.AutoSize = True
        Me.ActiveRadio.BackgroundImage = Global.Resources.Resources2.FileIconImage
        Me.ActiveRadio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ActiveRadio.Location = New System.Drawing.Point(67, 29)
        Me.ActiveRadio.Name = "rbvalid"
        Me.ActiveRadio.Size = New System.Drawing.Size(46, 17)
        Me.ActiveRadio.TabIndex = 1
        Me.ActiveRadio.Text = "Ativo"
        Me.ActiveRadio.UseVisualStyleBackColor = True
        '
        'AllRadio
        '
        Me.AllRadio.AutoSize = True
        Me.AllRadio.BackgroundImage = Global.Resources.Resources2.FileIconImage
        Me.AllRadio.Checked = True
        Me.AllRadio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AllRadio.Location = New System.Drawing.Point(6, 29)
        Me.AllRadio.Name = "rbtodos"
        Me.AllRadio.Size = New System.Drawing.Size(55, 17)
        Me.AllRadio.TabIndex = 0
        Me.AllRadio.TabStop = True
        Me.AllRadio.Text = "Todos"
        Me.AllRadio.UseVisualStyleBackColor = True
        '
        'ScreenNameTextBox
        '
        Me.ScreenNameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SearchBindingSource, "Hora", True))
        Me.ScreenNameTextBox.Location = New System.Drawing.Point(209, 194)
        Me.ScreenNameTextBox.Name = "TextBox2"
        Me.ScreenNameTextBox.Size = New System.Drawing.Size(48, 20)
        Me.ScreenNameTextBox.TabIndex = 10
        '
        'CameraNameTextBox
        '
        Me.CameraNameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CameraBindingSource, "Hora", True))
        Me.CameraNameTextBox.Location = New System.Drawing.Point(349, 194)
        Me.CameraNameTextBox.Name = "TextBox4"
        Me.CameraNameTextBox.Size = New System.Drawing.Size(46, 20)
        Me.CameraNameTextBox.TabIndex = 11
        '
        'CameraBindingSource
        '
        Me.CameraBindingSource.DataMember = "Cameras"
        Me.CameraBindingSource.DataSource = Me.ControlData
        '
        'SearchQueryTextBox
        '
        Me.SearchQueryTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ScreenBindingSource, "Campo3", True))
        Me.SearchQueryTextBox.Location = New System.Drawing.Point(451, 194)
        Me.SearchQueryTextBox.Name = "TextBox8"
        Me.SearchQueryTextBox.Size = New System.Drawing.Size(49, 20)
        Me.SearchQueryTextBox.TabIndex = 14
        '
        'ScreenBindingSource
        '
        Me.ScreenBindingSource.DataMember = "tela"
        Me.ScreenBindingSource.DataSource = Me.ControlData
        '
        'KeywordTextBox
        '
        Me.KeywordTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SearchResultsSource, "Hora", True))
        Me.KeywordTextBox.Location = New System.Drawing.Point(209, 220)
        Me.KeywordTextBox.Name = "TextBox7"
        Me.KeywordTextBox.Size = New System.Drawing.Size(48, 20)
        Me.KeywordTextBox.TabIndex = 18
        '
        'SearchResultsSource
        '
        Me.SearchResultsSource.DataMember = "Enderecos"
        Me.SearchResultsSource.DataSource = Me.ControlData
        '
        'StartDateText
        '
        Me.StartDateText.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ScreenBindingSource, "Data", True))
        Me.StartDateText.Location = New System.Drawing.Point(275, 223)
        Me.StartDateText.Mask = "00/00/00"
        Me.StartDateText.Name = "TextBox11"
        Me.StartDateText.Size = New System.Drawing.Size(76, 20)
        Me.StartDateText.TabIndex = 21
        Me.StartDateText.ValidatingType = GetType(Date)
        '
        'EndDateText
        '
        Me.EndDateText.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ScreenBindingSource, "Hora", True))
        Me.EndDateText.Location = New System.Drawing.Point(369, 223)
        Me.EndDateText.Mask = "00/00/00"
        Me.EndDateText.Name = "TextBox12"
        Me.EndDateText.Size = New System.Drawing.Size(76, 20)
        Me.EndDateText.TabIndex = 22
        Me.EndDateText.ValidatingType = GetType(Date)
        '
        'DetailTextBox
        '
        Me.DetailTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ImagesBindingSource, "Hora", True))
        Me.DetailTextBox.Location = New System.Drawing.Point(95, 220)
        Me.DetailTextBox.Name = "TextBox16"
        Me.DetailTextBox.Size = New System.Drawing.Size(49, 20)
        Me.DetailTextBox.TabIndex = 24
        '
        'ImagesBindingSource
        '
        Me.ImagesBindingSource.DataMember = "Imagens"
        Me.ImagesBindingSource.DataSource = Me.ControlData
        '
        'AccountSearchTextBox
        '
        Me.AccountSearchTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PageBindingSource, "Hora", True))
        Me.AccountSearchTextBox.Location = New System.Drawing.Point(92, 254)
        Me.AccountSearchTextBox.Name = "TextBox19"
        Me.AccountSearchTextBox.Size = New System.Drawing.Size(52, 20)
        Me.AccountSearchTextBox.TabIndex = 25
        '
        'PageBindingSource
        '
        Me.PageBindingSource.DataMember = "conteladata"
        Me.PageBindingSource.DataSource = Me.ControlData
        '
        'ClientTextBox
        '
        Me.ClientTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AccountSearchBindingSource, "Hora", True))
        Me.ClientTextBox.Location = New System.Drawing.Point(229, 254)
        Me.ClientTextBox.Name = "TextBox21"
        Me.ClientTextBox.Size = New System.Drawing.Size(49, 20)
        Me.ClientTextBox.TabIndex = 26
        '
        'AccountSearchBindingSource
        '
        Me.AccountSearchBindingSource.DataMember = "contelapesq"
        Me.AccountSearchBindingSource.DataSource = Me.ControlData
        '
        'CameraTextBox
        '
        Me.CameraTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientBindingSource, "Hora", True))
        Me.CameraTextBox.Location = New System.Drawing.Point(364, 254)
        Me.CameraTextBox.Name = "TextBox23"
        Me.CameraTextBox.Size = New System.Drawing.Size(52, 20)
        Me.CameraTextBox.TabIndex = 28
        '
        'ClientBindingSource
        '
        Me.ClientBindingSource.DataMember = "concamdata"
        Me.ClientBindingSource.DataSource = Me.ControlData
        '
        'CameraSearchTextBox
        '
        Me.CameraSearchTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CameraBindingSource2, "Hora", True))
        Me.CameraSearchTextBox.Location = New System.Drawing.Point(99, 283)
        Me.CameraSearchTextBox.Name = "CameraSearchTextBox"
        Me.CameraSearchTextBox.Size = New System.Drawing.Size(45, 20)
        Me.CameraSearchTextBox.TabIndex = 30
        '
        'CameraBindingSource2
        '
        Me.CameraBindingSource2.DataMember = "concampesq"
        Me.CameraBindingSource2.DataSource = Me.ControlData
        '
        'EmptyPictureBox
        '
        Me.EmptyPictureBox.Image = CType(resources.GetObject("PictureBox19.Image"), System.Drawing.Image)
        Me.EmptyPictureBox.Location = New System.Drawing.Point(522, 52)
        Me.EmptyPictureBox.Name = "PictureBox19"
        Me.EmptyPictureBox.Size = New System.Drawing.Size(416, 360)
        Me.EmptyPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.EmptyPictureBox.TabIndex = 35
        Me.EmptyPictureBox.TabStop = False
        Me.EmptyPictureBox.Visible = False
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.LogoPictureBox.DataBindings.Add(New System.Windows.Forms.Binding("Image", Me.CameraBindingSource2, "Arquivo", True))
        Me.LogoPictureBox.Location = New System.Drawing.Point(522, 52)
        Me.LogoPictureBox.Name = "PictureBox18"
        Me.LogoPictureBox.Size = New System.Drawing.Size(416, 360)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPictureBox.TabIndex = 34
        Me.LogoPictureBox.TabStop = False
        Me.HelpTooltip.SetToolTip(Me.LogoPictureBox, "Clique com o botão direito para exibir menu")
        Me.LogoPictureBox.Visible = False
        '
        'PreviewPictureBox
        '
        Me.PreviewPictureBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.PreviewPictureBox.DataBindings.Add(New System.Windows.Forms.Binding("Image", Me.ClientBindingSource, "Arquivo", True))
        Me.PreviewPictureBox.Location = New System.Drawing.Point(522, 52)
        Me.PreviewPictureBox.Name = "PictureBox4"
        Me.PreviewPictureBox.Size = New System.Drawing.Size(416, 360)
        Me.PreviewPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PreviewPictureBox.TabIndex = 33
        Me.PreviewPictureBox.TabStop = False
        Me.HelpTooltip.SetToolTip(Me.PreviewPictureBox, "Clique com o botão direito para exibir menu")
        Me.PreviewPictureBox.Visible = False
        '
        'ThumbnailPictureBox
        '
        Me.ThumbnailPictureBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.ThumbnailPictureBox.DataBindings.Add(New System.Windows.Forms.Binding("Image", Me.AccountSearchBindingSource, "Arquivo", True))
        Me.ThumbnailPictureBox.Location = New System.Drawing.Point(522, 52)
        Me.ThumbnailPictureBox.Name = "PictureBox11"
        Me.ThumbnailPictureBox.Size = New System.Drawing.Size(416, 360)
        Me.ThumbnailPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ThumbnailPictureBox.TabIndex = 32
        Me.ThumbnailPictureBox.TabStop = False
        Me.HelpTooltip.SetToolTip(Me.ThumbnailPictureBox, "Clique com o botão direito para exibir menu")
        Me.ThumbnailPictureBox.Visible = False
        '
        'SecondaryPictureBox
        '
        Me.SecondaryPictureBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.SecondaryPictureBox.DataBindings.Add(New System.Windows.Forms.Binding("Image", Me.PageBindingSource, "Arquivo", True))
        Me.SecondaryPictureBox.Location = New System.Drawing.Point(522, 52)
        Me.SecondaryPictureBox.Name = "PictureBox13"
        Me.SecondaryPictureBox.Size = New System.Drawing.Size(416, 360)
        Me.SecondaryPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SecondaryPictureBox.TabIndex = 31
        Me.SecondaryPictureBox.TabStop = False
        Me.HelpTooltip.SetToolTip(Me.SecondaryPictureBox, "Clique com o botão direito para exibir menu")
        Me.SecondaryPictureBox.Visible = False
        '
        'PrimaryPictureBox
        '
        Me.PrimaryPictureBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrimaryPictureBox.DataBindings.Add(New System.Windows.Forms.Binding("Image", Me.SearchResultsSource, "Arquivo", True))
        Me.PrimaryPictureBox.Location = New System.Drawing.Point(522, 52)
        Me.PrimaryPictureBox.Name = "PictureBox17"
        Me.PrimaryPictureBox.Size = New System.Drawing.Size(416, 360)
        Me.PrimaryPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PrimaryPictureBox.TabIndex = 23
        Me.PrimaryPictureBox.TabStop = False
        Me.HelpTooltip.SetToolTip(Me.PrimaryPictureBox, "Clique com o botão direito para exibir menu")
        Me.PrimaryPictureBox.Visible = False
        '
        'ThirdPreviewBox
        '
        Me.ThirdPreviewBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.ThirdPreviewBox.DataBindings.Add(New System.Windows.Forms.Binding("Image", Me.ImagesBindingSource, "Arquivo", True))
        Me.ThirdPreviewBox.Location = New System.Drawing.Point(522, 52)
        Me.ThirdPreviewBox.Name = "PictureBox7"
        Me.ThirdPreviewBox.Size = New System.Drawing.Size(416, 360)
        Me.ThirdPreviewBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ThirdPreviewBox.TabIndex = 19
        Me.ThirdPreviewBox.TabStop = False
        Me.HelpTooltip.SetToolTip(Me.ThirdPreviewBox, "Clique com o botão direito para exibir menu")
        Me.ThirdPreviewBox.Visible = False
        '
        'SecondPreviewBox
        '
        Me.SecondPreviewBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.SecondPreviewBox.DataBindings.Add(New System.Windows.Forms.Binding("Image", Me.CameraBindingSource, "Arquivo", True))
        Me.SecondPreviewBox.Location = New System.Drawing.Point(522, 52)
        Me.SecondPreviewBox.Name = "PictureBox12"
        Me.SecondPreviewBox.Size = New System.Drawing.Size(416, 360)
        Me.SecondPreviewBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SecondPreviewBox.TabIndex = 13
        Me.SecondPreviewBox.TabStop = False
        Me.HelpTooltip.SetToolTip(Me.SecondPreviewBox, "Clique com o botão direito para exibir menu")
        Me.SecondPreviewBox.Visible = False
        '
        'FirstPreviewBox
        '
        Me.FirstPreviewBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.FirstPreviewBox.DataBindings.Add(New System.Windows.Forms.Binding("Image", Me.SearchBindingSource, "Arquivo", True))
        Me.FirstPreviewBox.Location = New System.Drawing.Point(522, 52)
        Me.FirstPreviewBox.Name = "PictureBox9"
        Me.FirstPreviewBox.Size = New System.Drawing.Size(416, 360)
        Me.FirstPreviewBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FirstPreviewBox.TabIndex = 12
        Me.FirstPreviewBox.TabStop = False
        Me.HelpTooltip.SetToolTip(Me.FirstPreviewBox, "Clique com o botão direito para exibir menu")
        Me.FirstPreviewBox.Visible = False
        '
        'LogoPictureBox2
        '
        Me.LogoPictureBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LogoPictureBox2.DataBindings.Add(New System.Windows.Forms.Binding("Image", Me.PrimaryBindingSource, "Arquivo", True))
        Me.LogoPictureBox2.Location = New System.Drawing.Point(522, 52)
        Me.LogoPictureBox2.Name = "PictureBox16"
        Me.LogoPictureBox2.Size = New System.Drawing.Size(416, 360)
        Me.LogoPictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPictureBox2.TabIndex = 5
        Me.LogoPictureBox2.TabStop = False
        Me.HelpTooltip.SetToolTip(Me.LogoPictureBox2, "Clique com o botão direito para exibir menu")
        '
        'BannerPictureBox
        '
        Me.BannerPictureBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.BannerPictureBox.Location = New System.Drawing.Point(522, 52)
        Me.BannerPictureBox.Name = "PictureBox10"
        Me.BannerPictureBox.Size = New System.Drawing.Size(416, 360)
        Me.BannerPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BannerPictureBox.TabIndex = 36
        Me.BannerPictureBox.TabStop = False
        Me.HelpTooltip.SetToolTip(Me.BannerPictureBox, "Clique com o botão direito para exibir menu")
        Me.BannerPictureBox.Visible = False
        '
        'ReportPreviewDialog
        '
        Me.ReportPreviewDialog.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ReportPreviewDialog.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.ReportPreviewDialog.ClientSize = New System.Drawing.Size(400, 300)
        Me.ReportPreviewDialog.Enabled = True
        Me.ReportPreviewDialog.Icon = CType(resources.GetObject("ppreview.Icon"), System.Drawing.Icon)
        Me.ReportPreviewDialog.Name = "ppreview"
        Me.ReportPreviewDialog.Visible = False
        '
        'ImageTextBox
        '
        Me.ImageTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ReportBindingSource, "Hora", True))
        Me.ImageTextBox.Location = New System.Drawing.Point(201, 283)
        Me.ImageTextBox.Name = "TextBox5"
        Me.ImageTextBox.Size = New System.Drawing.Size(56, 20)
        Me.ImageTextBox.TabIndex = 38
        '
        'ReportBindingSource
        '
        Me.ReportBindingSource.DataMember = "devicesinfo"
        Me.ReportBindingSource.DataSource = Me.ControlData
        '
        'ConImagensAdapter
        '
        Me.ConImagensAdapter.ClearBeforeFill = True
        '
        'ConImgDataAdapter
        '
        Me.ConImgDataAdapter.ClearBeforeFill = True
        '
        'ConScreenAdapter
        '
        Me.ConScreenAdapter.ClearBeforeFill = True
        '
        'CameraAdapter
        '
        Me.CameraAdapter.ClearBeforeFill = True
        '
        'SearchAdapter
        '
        Me.SearchAdapter.ClearBeforeFill = True
        '
        'ConSearchAdapter
        '
        Me.ConSearchAdapter.ClearBeforeFill = True
        '
        'AccountTableAdapter
        '
        Me.AccountTableAdapter.ClearBeforeFill = True
        '
        'AccountSearchTableAdapter
        '
        Me.AccountSearchTableAdapter.ClearBeforeFill = True
        '
        'CameraTableAdapter
        '
        Me.CameraTableAdapter.ClearBeforeFill = True
        '
        'CameraSearchTableAdapter
        '
        Me.CameraSearchTableAdapter.ClearBeforeFill = True
        '
        'ImageTableAdapter
        '
        Me.ImageTableAdapter.ClearBeforeFill = True
        '
        'frmarquivo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(947, 422)
        Me.Controls.Add(Me.EmptyPictureBox)
        Me.Controls.Add(Me.BannerPictureBox)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Controls.Add(Me.PreviewPictureBox)
        Me.Controls.Add(Me.ThumbnailPictureBox)
        Me.Controls.Add(Me.SecondaryPictureBox)
        Me.Controls.Add(Me.PrimaryPictureBox)
        Me.Controls.Add(Me.ThirdPreviewBox)
        Me.Controls.Add(Me.SecondPreviewBox)
        Me.Controls.Add(Me.FirstPreviewBox)
        Me.Controls.Add(Me.OptionsGroupBox)
        Me.Controls.Add(Me.LogoPictureBox2)
        Me.Controls.Add(Me.NavigatorBar)
        Me.Controls.Add(Me.MenuBar)
        Me.Controls.Add(Me.ResultsGrid)
        Me.Controls.Add(Label17)
        Me.Controls.Add(Me.CameraSearchTextBox)
        Me.Controls.Add(Label14)
        Me.Controls.Add(Me.CameraTextBox)
        Me.Controls.Add(Label13)
        Me.Controls.Add(Me.ClientTextBox)
        Me.Controls.Add(Label12)
        Me.Controls.Add(Me.AccountSearchTextBox)
        Me.Controls.Add(Me.DetailTextBox)
        Me.Controls.Add(Me.EndDateText)
        Me.Controls.Add(Me.StartDateText)
        Me.Controls.Add(Label11)
        Me.Controls.Add(Label10)
        Me.Controls.Add(Me.KeywordTextBox)
        Me.Controls.Add(Label9)
        Me.Controls.Add(Me.SearchQueryTextBox)
        Me.Controls.Add(Label7)
        Me.Controls.Add(Me.CameraNameTextBox)
        Me.Controls.Add(Label6)
        Me.Controls.Add(Me.ScreenNameTextBox)
        Me.Controls.Add(Label8)
        Me.Controls.Add(Me.TitleTextBox)
        Me.Controls.Add(Label18)
        Me.Controls.Add(Me.ImageTextBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuBar
        Me.MaximizeBox = False
        Me.Name = "frmarquivo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Arquivo"
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ControlData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigatorBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigatorBar.ResumeLayout(False)
        Me.NavigatorBar.PerformLayout()
        CType(Me.PrimaryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuBar.ResumeLayout(False)
        Me.MenuBar.PerformLayout()
        Me.OptionsGroupBox.ResumeLayout(False)
        Me.OptionsGroupBox.PerformLayout()
        CType(Me.CameraBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScreenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchResultsSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountSearchBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CameraBindingSource2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptyPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreviewPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThumbnailPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdPreviewBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondPreviewBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstPreviewBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoPictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BannerPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
