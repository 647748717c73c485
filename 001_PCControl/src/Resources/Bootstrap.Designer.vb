Namespace Resources
    Friend NotInheritable Class Bootstrap

        Private Sub New()
        End Sub

        <STAThread>
        Private Shared Sub Main()
            Application.EnableVisualStyles()
            Application.SetCompatibleTextRenderingDefault(False)
            Application.Run(New PC_Control.Formum())
        End Sub
    End Class
End Namespace
