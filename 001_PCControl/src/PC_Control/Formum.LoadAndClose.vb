' Runs the main form's startup and shutdown. The load handler runs a fixed sequence: it creates a
' file, checks for administrator rights, hides the form and reads saved settings. It then opens
' the database and fills the agenda, tempo and conagenda tables through adapters that all share
' `_dbConnection`, closes the connection and runs the agenda. The closing handler hides the tray
' icon and closes the connection if it is still open.
Namespace PC_Control
Partial Public Class Formum
    Inherits System.Windows.Forms.Form

    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ScheduleBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TempoAdapter As PC_Control.pccontrolDataSetTableAdapters.tempoTableAdapter
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TaskColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HourColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MinuteColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayHelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TaskTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RestartAgendaMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClockTimer As System.Windows.Forms.Timer
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents AlertTimer As System.Windows.Forms.Timer
    Friend WithEvents ReportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayIcon2 As System.Windows.Forms.NotifyIcon
    Friend WithEvents CheckTimer As System.Windows.Forms.Timer
    Friend WithEvents MessageTimer As System.Windows.Forms.Timer
    Friend WithEvents VoiceRecognitionMenuItem As ToolStripMenuItem
    Friend WithEvents VoiceProgramMenuItem As ToolStripMenuItem
    Friend WithEvents RecogMenuItem As ToolStripMenuItem
    Friend WithEvents TrayVoiceProgramMenuItem As ToolStripMenuItem
    Friend WithEvents WelcomeMenuItem As ToolStripMenuItem
    Friend WithEvents LogoutMenuItem As ToolStripMenuItem
    Friend WithEvents ImportMenuItem As ToolStripMenuItem
    Friend WithEvents ExitMenuItem2 As ToolStripMenuItem
    Friend WithEvents DayLabel As System.Windows.Forms.Label
    Friend WithEvents HourLabel As System.Windows.Forms.Label
    Friend WithEvents MinuteLabel As System.Windows.Forms.Label
    Friend WithEvents AltTrayIcon As System.Windows.Forms.NotifyIcon

    ''' <summary>
    ''' Errors while closing the database are swallowed, so a failure here never stops the form from
    ''' closing.
    ''' </summary>
    Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        TrayIcon.Visible = False
        Try
            ' `FecharBD` is called only when the connection is open, so closing an already-closed
            ' connection is avoided.
            If _dbConnection.State = ConnectionState.Open Then
                FecharBD()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub HandleFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' `CriarFile` has its own Try, so a failure there only shows a message and startup
        ' continues. Any failure in the second block ends the application.
        Try
            CriarFile()
        Catch ex As Exception
            MsgBox(Resources.StringTable.GetString(18714) & ex.Message)
        End Try

        Try
            ' If the check fails or the user is not an administrator, `RelaunchAsAdministrator` is
            ' called before the rest of startup.
            If IsUsuarioAdministrador() = True Then
            Else
                RelaunchAsAdministrator()
            End If
            Me.Hide()
            LoadActivationState()
            apaga_instalado()
            LeUtiliza()
            DiaFile()
            VerificaRegisto_Ocupado()
            RemoveXButton(CInt(Me.Handle))
            ' The connection must be open before the adapters below are pointed at `_dbConnection`
            ' and filled. It stays open until `FecharBD` runs after the last Fill.
            AbrirBD()
            ActualizaDatadel(sttemp)
            ' Both prefixes lead to the same pair of validity calls. If neither prefix matches,
            ' both calls are skipped.
            If SixthMenuItem.Text.StartsWith(Resources.StringTable.GetString(14753)) Then
                AvisaValidade()
                Confirmavalidade()
            ElseIf SixthMenuItem.Text.StartsWith(Resources.StringTable.GetString(1876)) Then
                AvisaValidade()
                Confirmavalidade()
            End If
            AgendaTableAdapter.Connection = _dbConnection
            AgendaTableAdapter.Fill(AgendaDataSet.agenda)
            TempoAdapter.Connection = _dbConnection
            TempoAdapter.Fill(AgendaDataSet.tempo)
            With Me
                .Size = .MinimumSize
            End With
            ' `MainMenu` is shown only while the certificate, recognition and welcome settings are
            ' applied, and it is hidden again afterwards.
            Resources.ProjectHelpers.Forms.MainMenu.Show()
            Le_cert()
            If certif = Resources.StringTable.GetString(3438) Then certifica()
            Le_recoga()
            ' A value matching neither string leaves `RecogMenuItem`'s checked state unchanged,
            ' and `abre_recog` is not called.
            If recoga = Resources.StringTable.GetString(18765) Then
                RecogMenuItem.Checked = False
            ElseIf recoga = Resources.StringTable.GetString(18772) Then
                RecogMenuItem.Checked = True
                abre_recog()
            End If
            Leboasvindas()
            ' The same rule applies to the welcome setting: only the second string checks the item
            ' and plays the greeting.
            If stboasvindas = Resources.StringTable.GetString(3438) Then
                WelcomeMenuItem.Checked = False
            ElseIf stboasvindas = Resources.StringTable.GetString(18777) Then
                WelcomeMenuItem.Checked = True
                PlayGreetingByHour()
            End If
            Resources.ProjectHelpers.Forms.MainMenu.Hide()
            ConagendaTableAdapter.Connection = _dbConnection
            ConagendaTableAdapter.Fill(AgendaDataSet.conagenda)
            ' Closed here, so any later code that needs the database has to reopen the connection
            ' itself.
            FecharBD()
            EliminarPassados()
            ' A blank new row is added and `IdTextBox` is cleared before `ExecutarAgenda`. If the
            ' Id is still empty afterwards while `ModeComboBox` has text, the whole application
            ' restarts.
            AgendaEntriesBindingSource.AddNew()
            IdTextBox.Text = ""
            ExecutarAgenda()
            If IdTextBox.Text = "" And (ModeComboBox.Text <> "") Then
                Application.Restart()
            End If
        Catch ex As Exception
            MsgBox(Resources.StringTable.GetString(18780) & ex.Message)
            Application.Exit()
        End Try
    End Sub

    ''' <summary>
    ''' Any exception, including `UnauthorizedAccessException`, returns False. Callers therefore
    ''' treat a failed check the same as a non-administrator user.
    ''' </summary>
    Function IsUsuarioAdministrador() As Boolean
        Try
            Dim wi As System.Security.Principal.WindowsIdentity = _
                System.Security.Principal.WindowsIdentity.GetCurrent()
            Dim wp As _
                New System.Security.Principal.WindowsPrincipal(wi)
            Return wp.IsInRole(System.Security.Principal.WindowsBuiltInRole.Administrator)
        Catch ua As UnauthorizedAccessException
            Return False
        Catch ex As System.Exception
            Return False
        End Try
    End Function

End Class
End Namespace
