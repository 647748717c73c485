Namespace PC_Control
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmregisto2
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmregisto2))
        Me.OkButton = New System.Windows.Forms.Button()
        Me.MachineTextBox = New System.Windows.Forms.TextBox()
        Me.EmailTextBox = New System.Windows.Forms.TextBox()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.RegisterButton = New System.Windows.Forms.Button()
        Me.KeyLabel = New System.Windows.Forms.Label()
        Me.WaitPictureBox = New System.Windows.Forms.PictureBox()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.KeyTextBox = New System.Windows.Forms.TextBox()
        Me.ReadyTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.WaitPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OkButton
        '
        Me.OkButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OkButton.Location = New System.Drawing.Point(92, 106)
        Me.OkButton.Name = "btok"
        Me.OkButton.Size = New System.Drawing.Size(100, 23)
        Me.OkButton.TabIndex = 17
        Me.OkButton.Text = "Ok"
        Me.OkButton.UseVisualStyleBackColor = True
        Me.OkButton.Visible = False
        '
        'MachineTextBox
        '
        Me.MachineTextBox.BackColor = System.Drawing.Color.AliceBlue
        Me.MachineTextBox.Enabled = False
        Me.MachineTextBox.Location = New System.Drawing.Point(59, 161)
        Me.MachineTextBox.Name = "txtmaquina"
        Me.MachineTextBox.Size = New System.Drawing.Size(173, 20)
        Me.MachineTextBox.TabIndex = 16
        Me.MachineTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.MachineTextBox.Visible = False
        '
        'EmailTextBox
        '
        Me.EmailTextBox.BackColor = System.Drawing.Color.AliceBlue
        Me.EmailTextBox.Enabled = False
        Me.EmailTextBox.Location = New System.Drawing.Point(59, 135)
        Me.EmailTextBox.Name = "txtemail"
        Me.EmailTextBox.Size = New System.Drawing.Size(173, 20)
        Me.EmailTextBox.TabIndex = 15
        Me.EmailTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.EmailTextBox.Visible = False
        '
        'CancelButton
        '
        Me.CancelButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CancelButton.Location = New System.Drawing.Point(146, 106)
        Me.CancelButton.Name = "btcancel"
        Me.CancelButton.Size = New System.Drawing.Size(100, 23)
        Me.CancelButton.TabIndex = 14
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.UseVisualStyleBackColor = True
        Me.CancelButton.Visible = False
        '
        'RegisterButton
        '
        Me.RegisterButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RegisterButton.Location = New System.Drawing.Point(40, 106)
        Me.RegisterButton.Name = "btreg"
        Me.RegisterButton.Size = New System.Drawing.Size(100, 23)
        Me.RegisterButton.TabIndex = 13
        Me.RegisterButton.Text = "Register"
        Me.RegisterButton.UseVisualStyleBackColor = True
        Me.RegisterButton.Visible = False
        '
        'KeyLabel
        '
        Me.KeyLabel.AutoSize = True
        Me.KeyLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyLabel.ForeColor = System.Drawing.Color.DarkGreen
        Me.KeyLabel.Image = Global.Resources.Resources2.FileIconImage
        Me.KeyLabel.Location = New System.Drawing.Point(23, 41)
        Me.KeyLabel.Name = "lblchave"
        Me.KeyLabel.Size = New System.Drawing.Size(192, 17)
        Me.KeyLabel.TabIndex = 12
        Me.KeyLabel.Text = "Enter your activation number"
        Me.KeyLabel.Visible = False
        '
        'WaitPictureBox
        '
        Me.WaitPictureBox.Image = Global.Resources.Resources2.WaitImage
        Me.WaitPictureBox.Location = New System.Drawing.Point(40, 66)
        Me.WaitPictureBox.Name = "imgum"
        Me.WaitPictureBox.Size = New System.Drawing.Size(206, 23)
        Me.WaitPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WaitPictureBox.TabIndex = 11
        Me.WaitPictureBox.TabStop = False
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.BackColor = System.Drawing.Color.PaleTurquoise
        Me.StatusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.Image = Global.Resources.Resources2.FileIconImage
        Me.StatusLabel.Location = New System.Drawing.Point(12, 9)
        Me.StatusLabel.Name = "lblestado"
        Me.StatusLabel.Size = New System.Drawing.Size(155, 17)
        Me.StatusLabel.TabIndex = 10
        Me.StatusLabel.Text = "Machine unregistered"
        '
        'KeyTextBox
        '
        Me.KeyTextBox.BackColor = System.Drawing.Color.AliceBlue
        Me.KeyTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyTextBox.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.KeyTextBox.Location = New System.Drawing.Point(40, 66)
        Me.KeyTextBox.MaxLength = 20
        Me.KeyTextBox.Name = "txtchave"
        Me.KeyTextBox.Size = New System.Drawing.Size(206, 23)
        Me.KeyTextBox.TabIndex = 9
        Me.KeyTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.KeyTextBox.Visible = False
        '
        'ReadyTimer
        '
        Me.ReadyTimer.Interval = 500
        '
        'frmregisto2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.Resources.Resources2.FileIconImage
        Me.ClientSize = New System.Drawing.Size(284, 193)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.MachineTextBox)
        Me.Controls.Add(Me.EmailTextBox)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.RegisterButton)
        Me.Controls.Add(Me.KeyLabel)
        Me.Controls.Add(Me.WaitPictureBox)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.KeyTextBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmregisto2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Register"
        CType(Me.WaitPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents MachineTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents RegisterButton As System.Windows.Forms.Button
    Friend WithEvents KeyLabel As System.Windows.Forms.Label
    Friend WithEvents WaitPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents KeyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ReadyTimer As System.Windows.Forms.Timer
End Class
End Namespace
