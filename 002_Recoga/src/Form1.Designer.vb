<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.rtb_recog = New System.Windows.Forms.RichTextBox
        Me.btabre = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btfecha = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'rtb_recog
        '
        Me.rtb_recog.BackColor = System.Drawing.Color.Black
        Me.rtb_recog.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rtb_recog.Location = New System.Drawing.Point(1, 1)
        Me.rtb_recog.Name = "rtb_recog"
        Me.rtb_recog.Size = New System.Drawing.Size(225, 422)
        Me.rtb_recog.TabIndex = 0
        Me.rtb_recog.Text = ""
        '
        'btabre
        '
        Me.btabre.Location = New System.Drawing.Point(2, 426)
        Me.btabre.Name = "btabre"
        Me.btabre.Size = New System.Drawing.Size(224, 24)
        Me.btabre.TabIndex = 6
        Me.btabre.Text = "Abre Panel"
        Me.ToolTip1.SetToolTip(Me.btabre, "Abre el panel de estado de escucha del comando de voz")
        Me.btabre.UseVisualStyleBackColor = True
        '
        'btfecha
        '
        Me.btfecha.Location = New System.Drawing.Point(2, 426)
        Me.btfecha.Name = "btfecha"
        Me.btfecha.Size = New System.Drawing.Size(224, 24)
        Me.btfecha.TabIndex = 7
        Me.btfecha.Text = "Cerrar Panel"
        Me.ToolTip1.SetToolTip(Me.btfecha, "Cierra el Panel de Escucha del Comando de Voz")
        Me.btfecha.UseVisualStyleBackColor = True
        Me.btfecha.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(231, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(231, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Simpre a tu servicio, Lola. ¿En qué te puedo ayudar hoy?"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(231, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(213, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Acerca de, yo soy el comando del Sagrario"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(231, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(257, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Para hablar conmigo siempre me tienes que nombrar"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(231, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(235, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Cerrar Navegador (visual) Comanda de Ferrer"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(231, 318)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(233, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Para invocar a Comanda de Ferrer di 'Joker'"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(231, 140)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(220, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Abrir Navegador Comanda de Ferrer."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(231, 340)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(256, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Para abrir tu correo Outlook 365 di 'Moll de Llevant'"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(232, 162)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(129, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Abrir Explorador de Archivos"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(231, 206)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(145, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Llamar por Skype a 'Sr. Ortiz'"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(231, 184)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 13)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Para abrir un Skype di 's'"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(231, 296)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(248, 13)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Para invocar la Plataforma Financiera di 'Paypal'"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(231, 384)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(250, 13)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Para apagar el pc till, di 'Obradoiro Alvaro de Luna'"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(231, 397)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(232, 13)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "Para dormir el pc till, di 'Obradoiro Santa Bárbara'"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(231, 410)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(251, 13)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "Para hibernar el pc till, di 'Obradoiro Washington'"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(231, 423)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(254, 13)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "Para reiniciar el pc till, di 'Obradoiro Camilo de José Cela"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(231, 437)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(254, 13)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "Para apagar, se te facilitan iniciales, Cerrar Sistema "
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(231, 228)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(202, 13)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "Para abrir tu correo Android di 'Moll del Racó'"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(231, 249)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(229, 13)
        Me.Label18.TabIndex = 25
        Me.Label18.Text = "Para invocar correo de Regularización di 'Leiaap'"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(231, 273)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(240, 13)
        Me.Label19.TabIndex = 26
        Me.Label19.Text = "Para abrir tu correo Outlook 365 di 'Cala Falco'"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(231, 75)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(268, 13)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "Para abrir un navegador visual di 'Comanda de Ferrer'"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(231, 97)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(236, 13)
        Me.Label21.TabIndex = 28
        Me.Label21.Text = "Estoy a tus ordenes, di: ¿Qué haces? o ¿Qué hay?"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(231, 362)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(230, 13)
        Me.Label22.TabIndex = 29
        Me.Label22.Text = "para apagar comando, di 'Salir del Comando'"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.Recoga.My.Resources.Resources.back2
        Me.ClientSize = New System.Drawing.Size(226, 451)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btabre)
        Me.Controls.Add(Me.rtb_recog)
        Me.Controls.Add(Me.btfecha)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(505, 480)
        Me.MinimumSize = New System.Drawing.Size(232, 478)
        Me.Name = "Form1"
        Me.Text = "Il Maggiordomo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rtb_recog As System.Windows.Forms.RichTextBox
    Friend WithEvents btabre As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btfecha As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label

End Class
