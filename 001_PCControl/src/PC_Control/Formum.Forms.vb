Namespace PC_Control
Partial Public Class Formum

    ' RegistarToolStripMenuItem in Formum.vb's old names: the registration window.
    Private Sub OpenRegistration(ByVal sender As Object, ByVal e As System.EventArgs) Handles SixthMenuItem.Click
        frmregisto.Show()
    End Sub

End Class
End Namespace
