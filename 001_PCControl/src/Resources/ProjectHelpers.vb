Namespace Resources
    ''' <summary>
    ''' Forms stands for My.Forms: the default instance of each of the project's forms.
    ''' </summary>
    Friend Module ProjectHelpers
        Friend ReadOnly Property Forms() As Global.My.MyProject.MyForms
            Get
                Return Global.My.MyProject.Forms
            End Get
        End Property
    End Module
End Namespace

Namespace My
    Partial Friend Module MyProject
        ''' <summary>
        ''' The names the code uses for the project's forms, each matched by the members its
        ''' callers use: the main window is Formum, the main menu the control panel PcControlForm,
        ''' maintap the activation form, HelpWindow the about box.
        ''' </summary>
        Partial Friend Class MyForms
            Public ReadOnly Property MainWindow() As Global.PC_Control.Formum
                Get
                    Return Me.Formum
                End Get
            End Property

            Public ReadOnly Property MainMenu() As Global.PC_Control.PcControlForm
                Get
                    Return Me.PcControlForm
                End Get
            End Property

            Public ReadOnly Property maintap() As Global.PC_Control.frmregisto
                Get
                    Return Me.frmregisto
                End Get
            End Property

            Public ReadOnly Property HelpWindow() As Global.PC_Control.AboutBox1
                Get
                    Return Me.AboutBox1
                End Get
            End Property
        End Class
    End Module
End Namespace

Namespace PC_Control
    ''' <summary>
    ''' The other names the forms use for the project's forms: Form2 is the password dialog, Form3
    ''' the archive, Form4 the network tools; MainForm, the notice shown while an update is sent,
    ''' matches none of them and is a plain form.
    ''' </summary>
    Friend Module FormNames
        Private _mainForm As Form

        Friend ReadOnly Property MainWindow() As Formum
            Get
                Return My.Forms.MainWindow
            End Get
        End Property

        Friend ReadOnly Property Form2() As frmLog
            Get
                Return My.Forms.frmLog
            End Get
        End Property

        Friend ReadOnly Property Form3() As frmarquivo
            Get
                Return My.Forms.frmarquivo
            End Get
        End Property

        Friend ReadOnly Property Form4() As frmpingnet
            Get
                Return My.Forms.frmpingnet
            End Get
        End Property

        Friend ReadOnly Property MainForm() As Form
            Get
                If _mainForm Is Nothing OrElse _mainForm.IsDisposed Then _mainForm = New Form()
                Return _mainForm
            End Get
        End Property
    End Module
End Namespace
