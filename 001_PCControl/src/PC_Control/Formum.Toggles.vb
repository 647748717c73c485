' Event handlers for the main form: restoring it from the tray, showing the password panel,
' toggling menu options, and switching the system between its "on" and "abrir" states. The shared
' field _currentState chooses which of two messages each option toggle shows. The two state
' switches also write that state to _configFile, copy the file over senha.dat in _baseDirectory,
' and restart the application.
Namespace PC_Control
Partial Public Class Formum
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets Maximized before Show and Normal after it, so the window ends in the Normal state once
    ''' it is visible again.
    ''' </summary>
    Private Sub ShowFromTray(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrayIcon.MouseDoubleClick
        Me.WindowState = FormWindowState.Maximized
        Me.Show()
        Me.WindowState = FormWindowState.Normal

    End Sub

    ''' <summary>
    ''' Clears any earlier text and focuses the box so the user can type a password straight away.
    ''' </summary>
    Private Sub ShowPasswordPrompt(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginMenuItem.Click
        PasswordPanel.Visible = True
        PasswordTextBox.Text = ""
        PasswordTextBox.Focus()
    End Sub

    ''' <summary>
    ''' Only the Unchecked and Checked states act; an Indeterminate check state falls through and
    ''' does nothing.
    ''' </summary>
    Private Sub ToggleRecognition(ByVal sender As Object, ByVal e As System.EventArgs) Handles VoiceProgramMenuItem.Click
        If VoiceProgramMenuItem.CheckState = CheckState.Unchecked Then
            abre_recog()
        ElseIf VoiceProgramMenuItem.CheckState = CheckState.Checked Then
            fecha_recog()
        End If
    End Sub

    ''' <summary>
    ''' Flips the check mark and calls on_recoga or off_recoga to match. Either way, it then reports
    ''' the authorized or not-authorized message according to _currentState.
    ''' </summary>
    Private Sub ToggleAutoRecog(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecogMenuItem.Click

        If RecogMenuItem.Checked = False Then
            RecogMenuItem.Checked = True
            on_recoga()
            If _currentState = "on" Then
                MsgBox("Programas Autorizados", MsgBoxStyle.Information, "Pc_Control")
            Else
                MsgBox("Programas Não Autorizados", MsgBoxStyle.Information, "Pc_Control")
            End If

        Else
            If RecogMenuItem.Checked = True Then
                RecogMenuItem.Checked = False
                off_recoga()
                If _currentState = "on" Then
                    MsgBox("Programas Autorizados", MsgBoxStyle.Information, "Pc_Control")

                Else
                    MsgBox("Programas Não Autorizados", MsgBoxStyle.Information, "Pc_Control")
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only flips the check mark and shows the message for _currentState. It calls no other method.
    ''' </summary>
    Private Sub ToggleWelcomeMessage(ByVal sender As Object, ByVal e As System.EventArgs) Handles WelcomeMenuItem.Click

        If WelcomeMenuItem.Checked = True Then
            WelcomeMenuItem.Checked = False
            If _currentState = "on" Then
                MsgBox("Programas Autorizados", MsgBoxStyle.Exclamation, "Pc_Control")
            Else

                MsgBox("Programas Não Autorizados", MsgBoxStyle.Exclamation, "Pc_Control")
            End If

        Else
            If WelcomeMenuItem.Checked = False Then
                WelcomeMenuItem.Checked = True
                If _currentState = "on" Then
                    MsgBox("Programas Autorizados", MsgBoxStyle.Exclamation, "Pc_Control")
                Else
                    MsgBox("Programas Não Autorizados", MsgBoxStyle.Exclamation, "Pc_Control")

                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Runs only if the user confirms. The file is written first because the copy to senha.dat
    ''' reads it. The menu and field updates last only until Application.Restart ends this instance.
    ''' Any exception, such as a failed write or copy, is shown as a message, and no restart
    ''' happens.
    ''' </summary>
    Private Sub SwitchProfileOne(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportMenuItem.Click
        Try
            If MsgBox("Você tem certeza que deseja Abrir o Sistema ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Pc_Control") = MsgBoxResult.Yes Then

                LocalizeMenusSecondary()

                My.Computer.FileSystem.WriteAllText(_configFile, "on", False)
                ImportMenuItem.Checked = True
                ImportMenuItem.Enabled = False
                ExitMenuItem2.Checked = False
                ExitMenuItem2.Enabled = True
                _currentState = "on"
                My.Computer.FileSystem.CopyFile(_configFile, _baseDirectory + "\senha.dat", True)
                Me.Refresh()
                Application.Restart()
            Else

            End If

        Catch ex As Exception
            MsgBox("Não foi possível realizar tal operação: " + ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Mirrors SwitchProfileOne with the state "abrir" and the other menu localization. It checks
    ''' ExitMenuItem2 and disables it, and clears and re-enables ImportMenuItem.
    ''' </summary>
    Private Sub SwitchProfileTwo(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitMenuItem2.Click
        Try
            If MsgBox("Você tem certeza que deseja Fechar o Sistema ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Pc_Control") = MsgBoxResult.Yes Then
                LocalizeMenus()

                My.Computer.FileSystem.WriteAllText(_configFile, "abrir", False)
                ExitMenuItem2.Checked = True
                ExitMenuItem2.Enabled = False
                ImportMenuItem.Checked = False
                ImportMenuItem.Enabled = True

                _currentState = "abrir"
                My.Computer.FileSystem.CopyFile(_configFile, _baseDirectory + "\senha.dat", True)
                Me.Refresh()
                Application.Restart()
            Else

            End If

        Catch ex As Exception
            MsgBox("Não foi possível realizar tal operação: " + ex.Message)
        End Try
    End Sub


End Class
End Namespace
