Namespace PC_Control
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox1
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

    Friend WithEvents TableLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LogoPicture As System.Windows.Forms.PictureBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Warning = New System.Windows.Forms.Label()
        Me.Description = New System.Windows.Forms.TextBox()
        Me.LogoPicture = New System.Windows.Forms.PictureBox()
        Me.ProductNameLabel = New System.Windows.Forms.Label()
        Me.Version = New System.Windows.Forms.Label()
        Me.Copyright = New System.Windows.Forms.Label()
        Me.CompanyNameLabel = New System.Windows.Forms.Label()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.WebsiteLink = New System.Windows.Forms.LinkLabel()
        Me.TableLayout.SuspendLayout()
        CType(Me.LogoPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayout
        '
        Me.TableLayout.BackgroundImage = Global.Resources.Resources2.bribelor
        Me.TableLayout.ColumnCount = 2
        Me.TableLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.66667!))
        Me.TableLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.33334!))
        Me.TableLayout.Controls.Add(Me.Warning, 1, 6)
        Me.TableLayout.Controls.Add(Me.Description, 1, 4)
        Me.TableLayout.Controls.Add(Me.LogoPicture, 0, 0)
        Me.TableLayout.Controls.Add(Me.ProductNameLabel, 1, 0)
        Me.TableLayout.Controls.Add(Me.Version, 1, 1)
        Me.TableLayout.Controls.Add(Me.Copyright, 1, 2)
        Me.TableLayout.Controls.Add(Me.CompanyNameLabel, 1, 3)
        Me.TableLayout.Controls.Add(Me.OkButton, 1, 5)
        Me.TableLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayout.Location = New System.Drawing.Point(9, 9)
        Me.TableLayout.Name = "TableLayoutPanel"
        Me.TableLayout.RowCount = 7
        Me.TableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.438819!))
        Me.TableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.16216!))
        Me.TableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 12.0!))
        Me.TableLayout.Size = New System.Drawing.Size(314, 236)
        Me.TableLayout.TabIndex = 0
        '
        'Warning
        '
        Me.Warning.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Warning.AutoSize = True
        Me.Warning.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Warning.ForeColor = System.Drawing.Color.Red
        Me.Warning.Image = Global.Resources.Resources2.bribelor
        Me.Warning.Location = New System.Drawing.Point(111, 222)
        Me.Warning.Name = "Label1"
        Me.Warning.Size = New System.Drawing.Size(200, 14)
        Me.Warning.TabIndex = 1
        '
        'Description
        '
        Me.Description.BackColor = System.Drawing.Color.PowderBlue
        Me.Description.Location = New System.Drawing.Point(114, 87)
        Me.Description.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
        Me.Description.Multiline = True
        Me.Description.Name = "TextBoxDescription"
        Me.Description.ReadOnly = True
        Me.Description.Size = New System.Drawing.Size(197, 105)
        Me.Description.TabIndex = 0
        Me.Description.TabStop = False
        Me.Description.Text = "test"
        '
        'LogoPicture
        '
        Me.LogoPicture.BackgroundImage = Global.Resources.Resources2.bribelor
        Me.LogoPicture.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogoPicture.Image = Global.Resources.Resources2.about
        Me.LogoPicture.Location = New System.Drawing.Point(3, 3)
        Me.LogoPicture.Name = "LogoPictureBox"
        Me.TableLayout.SetRowSpan(Me.LogoPicture, 6)
        Me.LogoPicture.Size = New System.Drawing.Size(102, 216)
        Me.LogoPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPicture.TabIndex = 0
        Me.LogoPicture.TabStop = False
        '
        'ProductNameLabel
        '
        Me.ProductNameLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProductNameLabel.Image = Global.Resources.Resources2.bribelor
        Me.ProductNameLabel.Location = New System.Drawing.Point(114, 0)
        Me.ProductNameLabel.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.ProductNameLabel.MaximumSize = New System.Drawing.Size(0, 17)
        Me.ProductNameLabel.Name = "LabelProductName"
        Me.ProductNameLabel.Size = New System.Drawing.Size(197, 17)
        Me.ProductNameLabel.TabIndex = 0
        Me.ProductNameLabel.Text = "Label2"
        Me.ProductNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Version
        '
        Me.Version.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Version.Image = Global.Resources.Resources2.bribelor
        Me.Version.Location = New System.Drawing.Point(114, 22)
        Me.Version.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.Version.MaximumSize = New System.Drawing.Size(0, 17)
        Me.Version.Name = "LabelVersion"
        Me.Version.Size = New System.Drawing.Size(197, 17)
        Me.Version.TabIndex = 0
        Me.Version.Text = "Label2"
        Me.Version.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Copyright
        '
        Me.Copyright.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Copyright.Image = Global.Resources.Resources2.bribelor
        Me.Copyright.Location = New System.Drawing.Point(114, 44)
        Me.Copyright.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.Copyright.MaximumSize = New System.Drawing.Size(0, 17)
        Me.Copyright.Name = "LabelCopyright"
        Me.Copyright.Size = New System.Drawing.Size(197, 17)
        Me.Copyright.TabIndex = 0
        Me.Copyright.Text = "Label2"
        Me.Copyright.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CompanyNameLabel
        '
        Me.CompanyNameLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CompanyNameLabel.Image = Global.Resources.Resources2.bribelor
        Me.CompanyNameLabel.Location = New System.Drawing.Point(114, 66)
        Me.CompanyNameLabel.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.CompanyNameLabel.MaximumSize = New System.Drawing.Size(0, 17)
        Me.CompanyNameLabel.Name = "LabelCompanyName"
        Me.CompanyNameLabel.Size = New System.Drawing.Size(197, 17)
        Me.CompanyNameLabel.TabIndex = 0
        Me.CompanyNameLabel.Text = "Label2"
        Me.CompanyNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OkButton
        '
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OkButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OkButton.Location = New System.Drawing.Point(244, 198)
        Me.OkButton.Name = "OKButton"
        Me.OkButton.Size = New System.Drawing.Size(67, 21)
        Me.OkButton.TabIndex = 0
        Me.OkButton.Text = "&OK"
        '
        'WebsiteLink
        '
        Me.WebsiteLink.AutoSize = True
        Me.WebsiteLink.Image = Global.Resources.Resources2.bribelor
        Me.WebsiteLink.Location = New System.Drawing.Point(131, 208)
        Me.WebsiteLink.Name = "LinkLabel1"
        Me.WebsiteLink.Size = New System.Drawing.Size(95, 13)
        Me.WebsiteLink.TabIndex = 2
        Me.WebsiteLink.TabStop = True
        Me.WebsiteLink.Text = "www.northfield-apps.example"
        '
        'AboutBox1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.Resources.Resources2.bribelor
        Me.CancelButton = Me.OkButton
        Me.ClientSize = New System.Drawing.Size(332, 254)
        Me.Controls.Add(Me.WebsiteLink)
        Me.Controls.Add(Me.TableLayout)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutBox1"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "AboutBox1"
        Me.TableLayout.ResumeLayout(False)
        Me.TableLayout.PerformLayout()
        CType(Me.LogoPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WebsiteLink As System.Windows.Forms.LinkLabel
    Friend WithEvents Description As System.Windows.Forms.TextBox
    Friend WithEvents ProductNameLabel As System.Windows.Forms.Label
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents Copyright As System.Windows.Forms.Label
    Friend WithEvents CompanyNameLabel As System.Windows.Forms.Label
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents Warning As System.Windows.Forms.Label

End Class
End Namespace
