Namespace PC_Control
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmpingnet
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmpingnet))
        Me.StatusLabel = New System.Windows.Forms.Label
        Me.UserNameBox = New System.Windows.Forms.TextBox
        Me.FirstActionButton = New System.Windows.Forms.Button
        Me.SecondActionButton = New System.Windows.Forms.Button
        Me.ThirdActionButton = New System.Windows.Forms.Button
        Me.FourthActionButton = New System.Windows.Forms.Button
        Me.FifthActionButton = New System.Windows.Forms.Button
        Me.VersionLabel = New System.Windows.Forms.Label
        Me.DescriptionLabel = New System.Windows.Forms.Label
        Me.LocalIpBox = New System.Windows.Forms.TextBox
        Me.NameBox = New System.Windows.Forms.TextBox
        Me.ComputerNameLabel = New System.Windows.Forms.Label
        Me.ImageLabel = New System.Windows.Forms.Label
        Me.ClearAllButton = New System.Windows.Forms.Button
        Me.ClearListButton = New System.Windows.Forms.Button
        Me.ResultList = New System.Windows.Forms.ListBox
        Me.HostLabel = New System.Windows.Forms.Label
        Me.NetworkButton = New System.Windows.Forms.Button
        Me.IpTextBox = New System.Windows.Forms.TextBox
        Me.StatusButton = New System.Windows.Forms.Button
        Me.ExecuteButton = New System.Windows.Forms.Button
        Me.ProviderButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.BackColor = System.Drawing.Color.PowderBlue
        Me.StatusLabel.Location = New System.Drawing.Point(207, 373)
        Me.StatusLabel.Name = "Label6"
        Me.StatusLabel.Size = New System.Drawing.Size(72, 13)
        Me.StatusLabel.TabIndex = 44
        Me.StatusLabel.Text = "Ship to Shape"
        '
        'UserNameBox
        '
        Me.UserNameBox.BackColor = System.Drawing.Color.AliceBlue
        Me.UserNameBox.Location = New System.Drawing.Point(12, 370)
        Me.UserNameBox.Name = "txtuser"
        Me.UserNameBox.Size = New System.Drawing.Size(192, 20)
        Me.UserNameBox.TabIndex = 43
        '
        'FirstActionButton
        '
        Me.FirstActionButton.BackColor = System.Drawing.Color.PaleTurquoise
        Me.FirstActionButton.Location = New System.Drawing.Point(210, 263)
        Me.FirstActionButton.Name = "Button5"
        Me.FirstActionButton.Size = New System.Drawing.Size(123, 30)
        Me.FirstActionButton.TabIndex = 41
        Me.FirstActionButton.Text = "IIS"
        Me.FirstActionButton.UseVisualStyleBackColor = False
        '
        'SecondActionButton
        '
        Me.SecondActionButton.BackColor = System.Drawing.Color.PaleTurquoise
        Me.SecondActionButton.Location = New System.Drawing.Point(211, 234)
        Me.SecondActionButton.Name = "Button4"
        Me.SecondActionButton.Size = New System.Drawing.Size(122, 23)
        Me.SecondActionButton.TabIndex = 40
        Me.SecondActionButton.Text = "Componente"
        Me.SecondActionButton.UseVisualStyleBackColor = False
        '
        'ThirdActionButton
        '
        Me.ThirdActionButton.BackColor = System.Drawing.Color.PaleTurquoise
        Me.ThirdActionButton.Location = New System.Drawing.Point(211, 204)
        Me.ThirdActionButton.Name = "Button3"
        Me.ThirdActionButton.Size = New System.Drawing.Size(123, 24)
        Me.ThirdActionButton.TabIndex = 39
        Me.ThirdActionButton.Text = "Computador"
        Me.ThirdActionButton.UseVisualStyleBackColor = False
        '
        'FourthActionButton
        '
        Me.FourthActionButton.BackColor = System.Drawing.Color.PaleTurquoise
        Me.FourthActionButton.Location = New System.Drawing.Point(211, 176)
        Me.FourthActionButton.Name = "Button2"
        Me.FourthActionButton.Size = New System.Drawing.Size(123, 22)
        Me.FourthActionButton.TabIndex = 38
        Me.FourthActionButton.Text = "Roteador"
        Me.FourthActionButton.UseVisualStyleBackColor = False
        '
        'FifthActionButton
        '
        Me.FifthActionButton.BackColor = System.Drawing.Color.PaleTurquoise
        Me.FifthActionButton.Location = New System.Drawing.Point(251, 344)
        Me.FifthActionButton.Name = "Button1"
        Me.FifthActionButton.Size = New System.Drawing.Size(81, 20)
        Me.FifthActionButton.TabIndex = 37
        Me.FifthActionButton.Text = "copy"
        Me.FifthActionButton.UseVisualStyleBackColor = False
        '
        'VersionLabel
        '
        Me.VersionLabel.AutoSize = True
        Me.VersionLabel.BackColor = System.Drawing.Color.PowderBlue
        Me.VersionLabel.Location = New System.Drawing.Point(208, 347)
        Me.VersionLabel.Name = "Label5"
        Me.VersionLabel.Size = New System.Drawing.Size(43, 13)
        Me.VersionLabel.TabIndex = 36
        Me.VersionLabel.Text = "Current"
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.BackColor = System.Drawing.Color.PowderBlue
        Me.DescriptionLabel.Location = New System.Drawing.Point(207, 321)
        Me.DescriptionLabel.Name = "Label4"
        Me.DescriptionLabel.Size = New System.Drawing.Size(39, 13)
        Me.DescriptionLabel.TabIndex = 35
        Me.DescriptionLabel.Text = "Name:"
        '
        'LocalIpBox
        '
        Me.LocalIpBox.BackColor = System.Drawing.Color.AliceBlue
        Me.LocalIpBox.Location = New System.Drawing.Point(12, 344)
        Me.LocalIpBox.Name = "txtIPNeste"
        Me.LocalIpBox.Size = New System.Drawing.Size(192, 20)
        Me.LocalIpBox.TabIndex = 34
        '
        'NameBox
        '
        Me.NameBox.BackColor = System.Drawing.Color.AliceBlue
        Me.NameBox.Location = New System.Drawing.Point(12, 318)
        Me.NameBox.Name = "txtNome"
        Me.NameBox.Size = New System.Drawing.Size(192, 20)
        Me.NameBox.TabIndex = 33
        '
        'ComputerNameLabel
        '
        Me.ComputerNameLabel.AutoSize = True
        Me.ComputerNameLabel.BackColor = System.Drawing.Color.PowderBlue
        Me.ComputerNameLabel.Location = New System.Drawing.Point(12, 302)
        Me.ComputerNameLabel.Name = "Label3"
        Me.ComputerNameLabel.Size = New System.Drawing.Size(90, 13)
        Me.ComputerNameLabel.TabIndex = 32
        Me.ComputerNameLabel.Text = "Computer name:"
        '
        'ImageLabel
        '
        Me.ImageLabel.AutoSize = True
        Me.ImageLabel.BackColor = System.Drawing.Color.PowderBlue
        Me.ImageLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ImageLabel.Image = Global.Resources.Resources2.murielf
        Me.ImageLabel.Location = New System.Drawing.Point(9, 396)
        Me.ImageLabel.Name = "Label2"
        Me.ImageLabel.Size = New System.Drawing.Size(329, 13)
        Me.ImageLabel.TabIndex = 31
        Me.ImageLabel.Text = "Esta aplicação é uma obra de Tordedor Syvilin. Versão Alpha"
        '
        'ClearAllButton
        '
        Me.ClearAllButton.BackColor = System.Drawing.Color.PaleTurquoise
        Me.ClearAllButton.Location = New System.Drawing.Point(211, 148)
        Me.ClearAllButton.Name = "btLimpatudo"
        Me.ClearAllButton.Size = New System.Drawing.Size(123, 22)
        Me.ClearAllButton.TabIndex = 30
        Me.ClearAllButton.Text = "Clean All"
        Me.ClearAllButton.UseVisualStyleBackColor = False
        '
        'ClearListButton
        '
        Me.ClearListButton.BackColor = System.Drawing.Color.PaleTurquoise
        Me.ClearListButton.Location = New System.Drawing.Point(211, 119)
        Me.ClearListButton.Name = "btLimpalista"
        Me.ClearListButton.Size = New System.Drawing.Size(123, 23)
        Me.ClearListButton.TabIndex = 28
        Me.ClearListButton.Text = "Clean List"
        Me.ClearListButton.UseVisualStyleBackColor = False
        '
        'ResultList
        '
        Me.ResultList.BackColor = System.Drawing.Color.AliceBlue
        Me.ResultList.FormattingEnabled = True
        Me.ResultList.Location = New System.Drawing.Point(12, 29)
        Me.ResultList.Name = "ListIP"
        Me.ResultList.Size = New System.Drawing.Size(192, 264)
        Me.ResultList.TabIndex = 24
        '
        'HostLabel
        '
        Me.HostLabel.AutoSize = True
        Me.HostLabel.BackColor = System.Drawing.Color.PowderBlue
        Me.HostLabel.Location = New System.Drawing.Point(9, 6)
        Me.HostLabel.Name = "Label1"
        Me.HostLabel.Size = New System.Drawing.Size(56, 13)
        Me.HostLabel.TabIndex = 29
        Me.HostLabel.Text = "Objective:"
        '
        'NetworkButton
        '
        Me.NetworkButton.BackColor = System.Drawing.Color.PaleTurquoise
        Me.NetworkButton.Location = New System.Drawing.Point(211, 88)
        Me.NetworkButton.Name = "btRede"
        Me.NetworkButton.Size = New System.Drawing.Size(123, 25)
        Me.NetworkButton.TabIndex = 27
        Me.NetworkButton.Text = "RSP"
        Me.NetworkButton.UseVisualStyleBackColor = False
        '
        'IpTextBox
        '
        Me.IpTextBox.BackColor = System.Drawing.Color.AliceBlue
        Me.IpTextBox.Location = New System.Drawing.Point(71, 3)
        Me.IpTextBox.Name = "txtIP"
        Me.IpTextBox.Size = New System.Drawing.Size(133, 20)
        Me.IpTextBox.TabIndex = 23
        '
        'StatusButton
        '
        Me.StatusButton.BackColor = System.Drawing.Color.PaleTurquoise
        Me.StatusButton.Location = New System.Drawing.Point(211, 60)
        Me.StatusButton.Name = "btEstat"
        Me.StatusButton.Size = New System.Drawing.Size(123, 22)
        Me.StatusButton.TabIndex = 26
        Me.StatusButton.Text = "Statistics"
        Me.StatusButton.UseVisualStyleBackColor = False
        '
        'ExecuteButton
        '
        Me.ExecuteButton.BackColor = System.Drawing.Color.PaleTurquoise
        Me.ExecuteButton.Location = New System.Drawing.Point(211, 29)
        Me.ExecuteButton.Name = "btExec"
        Me.ExecuteButton.Size = New System.Drawing.Size(123, 25)
        Me.ExecuteButton.TabIndex = 25
        Me.ExecuteButton.Text = "Ping"
        Me.ExecuteButton.UseVisualStyleBackColor = False
        '
        'ProviderButton
        '
        Me.ProviderButton.BackColor = System.Drawing.Color.PaleTurquoise
        Me.ProviderButton.Location = New System.Drawing.Point(209, 293)
        Me.ProviderButton.Name = "btprovedor"
        Me.ProviderButton.Size = New System.Drawing.Size(123, 22)
        Me.ProviderButton.TabIndex = 45
        Me.ProviderButton.Text = "Server"
        Me.ProviderButton.UseVisualStyleBackColor = False
        Me.ProviderButton.Visible = False
        '
        'frmpingnet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(345, 413)
        Me.Controls.Add(Me.ProviderButton)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.UserNameBox)
        Me.Controls.Add(Me.FirstActionButton)
        Me.Controls.Add(Me.SecondActionButton)
        Me.Controls.Add(Me.ThirdActionButton)
        Me.Controls.Add(Me.FourthActionButton)
        Me.Controls.Add(Me.FifthActionButton)
        Me.Controls.Add(Me.VersionLabel)
        Me.Controls.Add(Me.DescriptionLabel)
        Me.Controls.Add(Me.LocalIpBox)
        Me.Controls.Add(Me.NameBox)
        Me.Controls.Add(Me.ComputerNameLabel)
        Me.Controls.Add(Me.ImageLabel)
        Me.Controls.Add(Me.ClearAllButton)
        Me.Controls.Add(Me.ClearListButton)
        Me.Controls.Add(Me.ResultList)
        Me.Controls.Add(Me.HostLabel)
        Me.Controls.Add(Me.NetworkButton)
        Me.Controls.Add(Me.IpTextBox)
        Me.Controls.Add(Me.StatusButton)
        Me.Controls.Add(Me.ExecuteButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmpingnet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PC Control"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents UserNameBox As System.Windows.Forms.TextBox
    Friend WithEvents FirstActionButton As System.Windows.Forms.Button
    Friend WithEvents SecondActionButton As System.Windows.Forms.Button
    Friend WithEvents ThirdActionButton As System.Windows.Forms.Button
    Friend WithEvents FourthActionButton As System.Windows.Forms.Button
    Friend WithEvents FifthActionButton As System.Windows.Forms.Button
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents LocalIpBox As System.Windows.Forms.TextBox
    Friend WithEvents NameBox As System.Windows.Forms.TextBox
    Friend WithEvents ComputerNameLabel As System.Windows.Forms.Label
    Friend WithEvents ImageLabel As System.Windows.Forms.Label
    Friend WithEvents ClearAllButton As System.Windows.Forms.Button
    Friend WithEvents ClearListButton As System.Windows.Forms.Button
    Friend WithEvents ResultList As System.Windows.Forms.ListBox
    Friend WithEvents HostLabel As System.Windows.Forms.Label
    Friend WithEvents NetworkButton As System.Windows.Forms.Button
    Friend WithEvents IpTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StatusButton As System.Windows.Forms.Button
    Friend WithEvents ExecuteButton As System.Windows.Forms.Button
    Friend WithEvents ProviderButton As System.Windows.Forms.Button

End Class
End Namespace
