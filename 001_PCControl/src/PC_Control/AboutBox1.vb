' Fills the about dialog from assembly metadata when it loads, then overrides the warning and
' description labels based on the edition menu item's text on the main window. The main window
' must be reachable through My.Forms, because its edition item is read during load.
Namespace PC_Control
Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        Dim applicationTitle As String
        ' When the title attribute is empty, the assembly name without its extension is used
        ' instead.
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", applicationTitle)
        ' Initialize all of the text displayed on the About Box.
        Me.ProductNameLabel.Text = My.Application.Info.ProductName
        Me.Version.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.Copyright.Text = My.Application.Info.Copyright
        Me.CompanyNameLabel.Text = My.Application.Info.CompanyName
        Me.Description.Text = My.Application.Info.Description

        ' The prefix checks run in order, and each branch replaces the description taken from
        ' assembly info. Text starting with "Full A" is copied into the warning label, while text
        ' matching none of the three prefixes falls through to the fixed warning in the last
        ' branch.
        If My.Forms.MainWindow.EditionItem.Text.StartsWith("Release") Then
            Warning.Text = My.Forms.MainWindow.EditionItem.Text
            Description.Text = "WWW.NORTHFIELD-APPS.EXAMPLE"
        ElseIf My.Forms.MainWindow.EditionItem.Text.StartsWith("Full A") Then
            Me.Text = String.Format("About {0}", applicationTitle)
            Warning.Text = My.Forms.MainWindow.EditionItem.Text
            Description.Text = "WWW.NORTHFIELD-APPS.EXAMPLE"
        ElseIf My.Forms.MainWindow.EditionItem.Text.StartsWith("Brightwater ") Then
            Me.Text = String.Format("About {0}", applicationTitle)
            Warning.Text = "V1.1"
            Description.Text = "WWW.NORTHFIELD-APPS.EXAMPLE"
        Else
            Me.Text = String.Format("About {0}", applicationTitle)
            Warning.Text = "Brightwater Studio Release"
            Description.Text = "WWW.NORTHFIELD-APPS.EXAMPLE"
        End If
    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Me.Close()
    End Sub

    Private Sub WebsiteLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles WebsiteLink.LinkClicked
        Try
            ' Any failure to launch the browser is caught and ignored, so a click that cannot open
            ' the page leaves the dialog unchanged.
            System.Diagnostics.Process.Start("http://www.brightwater-studio.example/", "")
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
