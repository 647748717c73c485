' Event handlers for the main form. Typing in or leaving the input box decides whether the
' auto-start option is available and whether the progress bar shows. The close button and exit
' menu item may ask for confirmation, then end the process held in _runningProcess and quit the
' application. The prompt appears only while a run is under way in mode utiliza, and _currentState
' picks which prompt is used. Other handlers hide the form, open help content, show the about
' window or forward a tray click to ToggleRecognition.
Imports Resources

Namespace PC_Control
Partial Public Class Formum
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Non-empty text unticks and disables auto-start and shows the progress bar. Empty text hides
    ''' the bar and enables auto-start only when the mode combo's text equals one of four string
    ''' table entries.
    ''' </summary>
    Private Sub HandleInputKeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles InputTextBox.KeyUp
        If InputTextBox.Text <> "" Then
            AutoStartCheckBox.Enabled = False
            AutoStartCheckBox.Checked = False
            LoadProgressBar.Visible = True
        ElseIf (InputTextBox.Text = "") Then
            LoadProgressBar.Visible = False
            If ModeComboBox.Text = StringTable.GetString(10771) Or ModeComboBox.Text = StringTable.GetString(25348) Then
                AutoStartCheckBox.Enabled = True
            ElseIf ModeComboBox.Text = StringTable.GetString(10788) Or ModeComboBox.Text = StringTable.GetString(25369) Then
                AutoStartCheckBox.Enabled = True
            Else
                AutoStartCheckBox.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same rules as HandleInputKeyUp when focus leaves the box, so the two handlers
    ''' must change together.
    ''' </summary>
    Private Sub HandleInputLostFocus(sender As System.Object, e As System.EventArgs) Handles InputTextBox.LostFocus
        If InputTextBox.Text.Length > 0 Then
            AutoStartCheckBox.Enabled = False
            AutoStartCheckBox.Checked = False

            LoadProgressBar.Visible = True

        ElseIf InputTextBox.Text.Length = 0 Then
            LoadProgressBar.Visible = False

            If ModeComboBox.Text = StringTable.GetString(10771) Or ModeComboBox.Text = StringTable.GetString(25348) Then
                AutoStartCheckBox.Enabled = True
            ElseIf ModeComboBox.Text = StringTable.GetString(10788) Or ModeComboBox.Text = StringTable.GetString(25369) Then
                AutoStartCheckBox.Enabled = True
            Else
                AutoStartCheckBox.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The save button is enabled only while the date picker's check box is ticked.
    ''' </summary>
    Private Sub HandleDatePickerValueChanged(sender As System.Object, e As System.EventArgs) Handles DatePicker.ValueChanged
        If DatePicker.Checked = True Then
            SaveAgendaButton.Enabled = True
        ElseIf DatePicker.Checked = False Then
            SaveAgendaButton.Enabled = False
        End If
    End Sub

    Private Sub RelayEvent(sender As System.Object, e As System.EventArgs) Handles TrayVoiceProgramMenuItem.Click
        ' Passes the tray click's sender and arguments through to ToggleRecognition unchanged.
        Me.ToggleRecognition(sender, e)
    End Sub

    Private Sub OpenExternalProcess(sender As System.Object, e As System.EventArgs) Handles HelpContentsMenuItem.Click
        ' Hands the string table entry to Process.Start, which launches it through the shell.
        Process.Start(StringTable.GetString(26121))
    End Sub

    Private Sub ConfirmAndTerminate(sender As System.Object, e As System.EventArgs) Handles CloseButton.Click
        ' Runs before any check, so the form is already in edit mode even if the user then
        ' declines to close.
        Me.SwitchToEditMode(sender, e)
        ' A prompt appears only when the bar is visible and the mode is utiliza. If _currentState
        ' matches neither entry, or the user answers No, nothing further happens and the
        ' application stays open.
        If LoadProgressBar.Visible = True And _currentMode = utiliza Then
            If _currentState = StringTable.GetString(7131) Then
                If MsgBox(StringTable.GetString(26253), MsgBoxStyle.YesNo + MsgBoxStyle.Question, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try 'Cerrar Aplicacion
                        ' The empty Catch swallows whatever Kill throws, for instance when no
                        ' process was started or it has already ended, so Application.Exit is
                        ' still reached.
                        _runningProcess.Kill()
                    Catch ex As Exception
                    End Try
                    Application.Exit()
                End If
            ElseIf _currentState = StringTable.GetString(8602) Then
                If MsgBox(StringTable.GetString(26360), MsgBoxStyle.YesNo + MsgBoxStyle.Question, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try 'Cerrar Aplicacion
                        _runningProcess.Kill()
                    Catch ex As Exception
                    End Try
                    Application.Exit()
                Else

                End If
            Else

            End If
        Else
            ' Without a run under way, the application closes at once without asking.
            Try 'Cerrar Aplicacion
                _runningProcess.Kill()
            Catch ex As Exception
            End Try
            Application.Exit()
        End If
    End Sub


    Private Sub ConfirmAndExit(sender As System.Object, e As System.EventArgs) Handles ExitMenuItem.Click
        ' The form switches to edit mode only when it is at its maximum size, whereas CloseButton
        ' always switches.
        If Me.Size = Me.MaximumSize Then
            Me.SwitchToEditMode(sender, e)
        End If

        ' Checks the input text rather than the bar, but the input box handlers keep the two in
        ' step, so both exit paths normally prompt alike.
        If InputTextBox.Text <> "" And _currentMode = utiliza Then
            If _currentState = StringTable.GetString(7131) Then
                If MsgBox(StringTable.GetString(26253), MsgBoxStyle.YesNo + MsgBoxStyle.Question, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try 'Cerrar Aplicacion
                        _runningProcess.Kill()
                    Catch ex As Exception
                    End Try
                    Application.Exit()
                End If
            ElseIf _currentState = StringTable.GetString(8602) Then
                If MsgBox(StringTable.GetString(26360), MsgBoxStyle.YesNo + MsgBoxStyle.Question, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try 'Cerrar Aplicacion
                        _runningProcess.Kill()
                    Catch ex As Exception
                    End Try
                    Application.Exit()
                Else

                End If
            Else

            End If
        Else
            Try 'Cerrar Aplicacion
                _runningProcess.Kill()
            Catch ex As Exception
            End Try
            Application.Exit()
        End If
    End Sub

    Private Sub HandleHideClick(sender As System.Object, e As System.EventArgs) Handles TrayHideMenuItem.Click, MinimizeButton.Click
        ' Hiding keeps the form and any running process alive; only the exit paths end them.
        Me.Hide()
    End Sub

    Private Sub ShowAboutBox(sender As System.Object, e As System.EventArgs) Handles AboutMenuItem.Click, TrayAboutMenuItem.Click
        ' Shows the default HelpWindow instance without blocking this form.
        My.Forms.HelpWindow.Show()
    End Sub

End Class
End Namespace
