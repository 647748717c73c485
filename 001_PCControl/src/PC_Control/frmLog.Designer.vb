Namespace PC_Control
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLog))
        Me.ConfirmPasswordBox = New System.Windows.Forms.TextBox()
        Me.ConfirmPasswordLabel = New System.Windows.Forms.Label()
        Me.NewPasswordBox = New System.Windows.Forms.TextBox()
        Me.NewPasswordLabel = New System.Windows.Forms.Label()
        Me.CurrentPasswordBox = New System.Windows.Forms.TextBox()
        Me.CurrentPasswordLabel = New System.Windows.Forms.Label()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.CancelBtn = New System.Windows.Forms.Button()
        Me.ChangeButton = New System.Windows.Forms.Button()
        Me.KeyImageBox = New System.Windows.Forms.PictureBox()
        Me.LogoImage = New System.Windows.Forms.PictureBox()
        CType(Me.KeyImageBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ConfirmPasswordBox
        '
        Me.ConfirmPasswordBox.BackColor = System.Drawing.Color.AliceBlue
        Me.ConfirmPasswordBox.Location = New System.Drawing.Point(112, 137)
        Me.ConfirmPasswordBox.Name = "txtConfirma"
        Me.ConfirmPasswordBox.Size = New System.Drawing.Size(220, 20)
        Me.ConfirmPasswordBox.TabIndex = 2
        Me.ConfirmPasswordBox.UseSystemPasswordChar = True
        '
        'ConfirmPasswordLabel
        '
        Me.ConfirmPasswordLabel.BackColor = System.Drawing.Color.Transparent
        Me.ConfirmPasswordLabel.Location = New System.Drawing.Point(109, 122)
        Me.ConfirmPasswordLabel.Name = "confirm_pass"
        Me.ConfirmPasswordLabel.Size = New System.Drawing.Size(220, 17)
        Me.ConfirmPasswordLabel.TabIndex = 17
        Me.ConfirmPasswordLabel.Text = "Confirma Password"
        Me.ConfirmPasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NewPasswordBox
        '
        Me.NewPasswordBox.BackColor = System.Drawing.Color.AliceBlue
        Me.NewPasswordBox.Location = New System.Drawing.Point(112, 94)
        Me.NewPasswordBox.Name = "txtNova"
        Me.NewPasswordBox.Size = New System.Drawing.Size(220, 20)
        Me.NewPasswordBox.TabIndex = 1
        Me.NewPasswordBox.UseSystemPasswordChar = True
        '
        'NewPasswordLabel
        '
        Me.NewPasswordLabel.BackColor = System.Drawing.Color.Transparent
        Me.NewPasswordLabel.Location = New System.Drawing.Point(110, 74)
        Me.NewPasswordLabel.Name = "nova_pass"
        Me.NewPasswordLabel.Size = New System.Drawing.Size(220, 23)
        Me.NewPasswordLabel.TabIndex = 15
        Me.NewPasswordLabel.Text = "Nova Password"
        Me.NewPasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CurrentPasswordBox
        '
        Me.CurrentPasswordBox.BackColor = System.Drawing.Color.AliceBlue
        Me.CurrentPasswordBox.Location = New System.Drawing.Point(112, 51)
        Me.CurrentPasswordBox.Name = "txtActual"
        Me.CurrentPasswordBox.Size = New System.Drawing.Size(220, 20)
        Me.CurrentPasswordBox.TabIndex = 0
        Me.CurrentPasswordBox.UseSystemPasswordChar = True
        '
        'CurrentPasswordLabel
        '
        Me.CurrentPasswordLabel.BackColor = System.Drawing.Color.Transparent
        Me.CurrentPasswordLabel.Location = New System.Drawing.Point(110, 31)
        Me.CurrentPasswordLabel.Name = "pass_atual"
        Me.CurrentPasswordLabel.Size = New System.Drawing.Size(220, 23)
        Me.CurrentPasswordLabel.TabIndex = 13
        Me.CurrentPasswordLabel.Text = "Password Actual"
        Me.CurrentPasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.BackColor = System.Drawing.Color.Transparent
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.TitleLabel.Location = New System.Drawing.Point(121, 0)
        Me.TitleLabel.Name = "Label1"
        Me.TitleLabel.Size = New System.Drawing.Size(214, 13)
        Me.TitleLabel.TabIndex = 22
        Me.TitleLabel.Text = "Introduza os 3 dados para alterar"
        '
        'CancelBtn
        '
        Me.CancelBtn.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CancelBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CancelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelBtn.Location = New System.Drawing.Point(238, 178)
        Me.CancelBtn.Name = "btCancelar"
        Me.CancelBtn.Size = New System.Drawing.Size(94, 23)
        Me.CancelBtn.TabIndex = 4
        Me.CancelBtn.Text = "Cancelar"
        Me.CancelBtn.UseVisualStyleBackColor = False
        '
        'ChangeButton
        '
        Me.ChangeButton.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ChangeButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ChangeButton.Location = New System.Drawing.Point(135, 178)
        Me.ChangeButton.Name = "btAlterar"
        Me.ChangeButton.Size = New System.Drawing.Size(94, 23)
        Me.ChangeButton.TabIndex = 3
        Me.ChangeButton.Text = "Alterar"
        Me.ChangeButton.UseVisualStyleBackColor = False
        '
        'KeyImageBox
        '
        Me.KeyImageBox.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.KeyImageBox.Location = New System.Drawing.Point(13, 51)
        Me.KeyImageBox.Name = "PictureBox1"
        Me.KeyImageBox.Size = New System.Drawing.Size(72, 74)
        Me.KeyImageBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.KeyImageBox.TabIndex = 21
        Me.KeyImageBox.TabStop = False
        '
        'LogoImage
        '
        Me.LogoImage.Image = CType(resources.GetObject("LogoPictureBox.Image"), System.Drawing.Image)
        Me.LogoImage.Location = New System.Drawing.Point(13, 122)
        Me.LogoImage.Name = "LogoPictureBox"
        Me.LogoImage.Size = New System.Drawing.Size(72, 35)
        Me.LogoImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoImage.TabIndex = 12
        Me.LogoImage.TabStop = False
        '
        'frmLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.Resources.Resources2.FileIconImage
        Me.ClientSize = New System.Drawing.Size(344, 213)
        Me.Controls.Add(Me.ConfirmPasswordBox)
        Me.Controls.Add(Me.ConfirmPasswordLabel)
        Me.Controls.Add(Me.NewPasswordBox)
        Me.Controls.Add(Me.NewPasswordLabel)
        Me.Controls.Add(Me.CurrentPasswordBox)
        Me.Controls.Add(Me.CurrentPasswordLabel)
        Me.Controls.Add(Me.KeyImageBox)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.CancelBtn)
        Me.Controls.Add(Me.ChangeButton)
        Me.Controls.Add(Me.LogoImage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLog"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dados Acesso"
        CType(Me.KeyImageBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ConfirmPasswordBox As System.Windows.Forms.TextBox
    Friend WithEvents ConfirmPasswordLabel As System.Windows.Forms.Label
    Friend WithEvents NewPasswordBox As System.Windows.Forms.TextBox
    Friend WithEvents NewPasswordLabel As System.Windows.Forms.Label
    Friend WithEvents CurrentPasswordBox As System.Windows.Forms.TextBox
    Friend WithEvents CurrentPasswordLabel As System.Windows.Forms.Label
    Friend WithEvents KeyImageBox As System.Windows.Forms.PictureBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
    Friend WithEvents ChangeButton As System.Windows.Forms.Button
    Friend WithEvents LogoImage As System.Windows.Forms.PictureBox
End Class
End Namespace
