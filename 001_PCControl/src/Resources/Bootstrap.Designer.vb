Namespace Resources
    Friend NotInheritable Class Bootstrap

        Private Sub New()
        End Sub

        <STAThread>
        Friend Shared Sub Main()
            Application.EnableVisualStyles()
            Application.SetCompatibleTextRenderingDefault(False)
            Application.Run(ProjectHelpers.Forms.MainWindow)
        End Sub
    End Class
End Namespace
