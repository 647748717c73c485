' Event handlers for the main form's buttons and menu items. They delete the selected agenda
' record through an OleDb command, and switch the form between a large layout for preparing an
' agenda entry and a small layout for typing input. Others open other forms, help and description
' files, restore the window, and compare the running version with a version file downloaded over
' FTP. Most handlers branch on _currentState being "Administrador" only to pick which message
' texts to show. Database work runs in the order AbrirBD, command, table adapter refill, FecharBD,
' and the two layout handlers set and clear the same control flags.
Imports System.Data.OleDb
Namespace PC_Control
Partial Public Class Formum
    Inherits Form

    ''' <summary>
    ''' Handles two buttons. With IdTextBox empty it only warns; otherwise it asks for confirmation
    ''' and, on Yes, runs Sql11 with the id appended. The administrator and non-administrator
    ''' branches run identical steps and differ only in the message texts.
    ''' </summary>
    Private Sub DeleteAgendaEntry(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteEntryButton.Click, Button5.Click
        If IdTextBox.Text = "" Then
            If _currentState = "Administrador" Then
                MsgBox(atr_ver_ag_sem_text, vbExclamation, tit_ver_ag)
            Else
                MsgBox(supp_ver_ag_sem_text, vbExclamation, tit_ver_ag)
            End If

        Else
            If _currentState = "Administrador" Then
                Dim RESPOSTA = MsgBox(atr_ver_ag_sel_eli, vbQuestion + vbYesNo, tit_ver_ag)

                If RESPOSTA = vbYes Then
                    stidreg = IdTextBox.Text
                    Try
                        'Apagar o registo
                        AbrirBD()
                        ' Integer.Parse throws a FormatException for a non-numeric id, which
                        ' reaches the Catch after AbrirBD, so the Catch closes the connection; an
                        ' id of "12" appends "12" to Sql11.
                        Sql = Sql11 & Integer.Parse(stidreg).ToString()
                        _command = New OleDbCommand(Sql, _dbConnection)
                        _command.CommandType = CommandType.Text
                        Dim qtreg As Integer = _command.ExecuteNonQuery

                        'Carregar o DataGridView da agenda
                        ConagendaTableAdapter.Fill(AgendaDataSet.conagenda)

                        'Cria uma linha vazia no final
                        AgendaEntriesBindingSource.AddNew()
                        ' Clearing the id makes a second click warn instead of running the delete
                        ' again.
                        IdTextBox.Text = ""
                        FecharBD()

                        'Desativação do botão apagar na Agenda
                        If AgendaGrid.RowCount < 2 Then
                            ' Fewer than 2 rows means only the blank row from AddNew remains, so
                            ' restarting the agenda is disabled; RestartAgenda uses the same
                            ' threshold.
                            RestartAgendaMenuItem.Enabled = False
                        End If

                        MsgBox(atr_ver_ag_eli, vbInformation, tit_ver_ag)
                    Catch ex As Exception
                        ' The failure may happen before AbrirBD opens the connection, so FecharBD
                        ' runs only when the connection reports Open.
                        If _dbConnection.State = ConnectionState.Open Then
                            FecharBD()
                        End If
                        MsgBox(ex.Message)
                    End Try
                End If
            Else
                ' Same sequence as the administrator branch, with the supp_ texts.
                Dim RESPOSTA1 = MsgBox(supp_ver_ag_cer_eli, vbQuestion + vbYesNo, tit_ver_ag)
                If RESPOSTA1 = vbYes Then
                    stidreg = IdTextBox.Text
                    Try
                        'Apagar o registo
                        AbrirBD()
                        Sql = Sql11 & Integer.Parse(stidreg).ToString()
                        _command = New OleDbCommand(Sql, _dbConnection)
                        _command.CommandType = CommandType.Text
                        Dim qtreg As Integer = _command.ExecuteNonQuery

                        'Carregar o DataGridView da agenda
                        ConagendaTableAdapter.Fill(AgendaDataSet.conagenda)

                        'Cria uma linha vazia no final
                        AgendaEntriesBindingSource.AddNew()
                        IdTextBox.Text = ""
                        FecharBD()

                        'Desativação do botão apagar na Agenda
                        If AgendaGrid.RowCount < 2 Then
                            RestartAgendaMenuItem.Enabled = False
                        End If

                        MsgBox(supp_ver_ag_eli, vbInformation, tit_ver_ag)
                    Catch ex As Exception
                        If _dbConnection.State = ConnectionState.Open Then
                            FecharBD()
                        End If
                        MsgBox(ex.Message)
                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enlarges the form to MaximumSize and resets the input controls: InputTextBox, the date
    ''' picker and the auto-start box are cleared and disabled, and the binding source moves to its
    ''' last row. SwitchToEditMode sets these flags back.
    ''' </summary>
    Private Sub PrepareNewRecord(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click, ToolsMenuItem.Click
        Me.Size = MaximumSize

        HelpAboutMenuItem.Enabled = True
        ToolsMenuItem.Enabled = False
        CopyMenuItem.Enabled = False
        ApplyButton.Enabled = False
        BrowseButton.Visible = False
        StartButton.Visible = True
        DatePicker.Checked = False
        InputTextBox.Enabled = False
        InputTextBox.Text = ""
        SaveAgendaButton.Enabled = False

        'Agenda
        AgendaEntriesBindingSource.MoveLast()
        DatePicker.Value = Now
        DatePicker.Checked = False
        AutoStartCheckBox.Checked = False
        AutoStartCheckBox.Enabled = False

        ' A blank agenda row is added only when CurrentIdTextBox is empty.
        If CurrentIdTextBox.Text = "" Then
            AgendaEntriesBindingSource.AddNew()
        End If

        ' More than one row means at least one entry besides the trailing blank row, the same test
        ' used when deleting and restarting.
        If AgendaGrid.Rows.Count > 1 Then
            RestartAgendaMenuItem.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Shrinks the form to MinimumSize, swaps the visible layout button, enables InputTextBox and
    ''' gives it focus.
    ''' </summary>
    Private Sub SwitchToEditMode(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartButton.Click, HelpAboutMenuItem.Click
        Me.Size = MinimumSize
        ToolsMenuItem.Enabled = True
        HelpAboutMenuItem.Enabled = False
        CopyMenuItem.Enabled = True
        StartButton.Visible = False
        BrowseButton.Visible = True
        InputTextBox.Enabled = True

        InputTextBox.Focus()
        ApplyButton.Enabled = True

        ' Modes "00" and "05" turn ApplyButton back off right after it was enabled above.
        If ModeComboBox.Text = "00" Or ModeComboBox.Text = "05" Then
            ApplyButton.Enabled = False
        End If

        ' With empty input, modes "01" to "04" leave the auto-start box unchecked but usable; for
        ' example, mode "05" with empty input leaves the box as it was.
        If InputTextBox.Text = "" Then

            If ModeComboBox.Text = "01" Or ModeComboBox.Text = "04" Then
                AutoStartCheckBox.Checked = False
                AutoStartCheckBox.Enabled = True
            Else
                If ModeComboBox.Text = "02" Or ModeComboBox.Text = "03" Then
                    AutoStartCheckBox.Checked = False
                    AutoStartCheckBox.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Form3 is shown before this form hides, so one window stays visible.
    ''' </summary>
    Private Sub ShowArchive(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArchiveButton.Click
        Form3.Show()
        Me.Hide()
    End Sub

    Private Sub ShowPingNet(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PingNetMenuItem.Click
        Form4.Show()
    End Sub

    Private Sub OpenDescriptionFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescriptionButton.Click
        If _currentState = "Administrador" Then
            ' My.User.Name is inserted as a folder name; for a domain account it includes the
            ' domain and a backslash, adding one more folder level to the path.
            System.Diagnostics.Process.Start("C:\USUARIOS\DESCRIÇÃO\" & My.User.Name & "\grupo.txt")
        Else
            System.Diagnostics.Process.Start("C:\USUARIOS\DESCRIÇÃO\" & My.User.Name & "\user.txt")
        End If

    End Sub

    ''' <summary>
    ''' Maximizing, showing, then setting Normal brings the window back at its normal size, and the
    ''' tray help, about and hide items become visible again.
    ''' </summary>
    Private Sub ShowMaximizedThenNormal(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayShowMenuItem.Click
        Me.WindowState = FormWindowState.Maximized
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.TrayHelpMenuItem.Visible = True
        Me.TrayAboutMenuItem.Visible = True
        Me.TrayHideMenuItem.Visible = True

    End Sub

    'Verificar online
    Private Sub CheckForUpdates(sender As Object, e As EventArgs) Handles SettingsMenuItem.Click
        ' Downloads a file named "rede" and reads it. Content starting with 2 or 3 is compared
        ' with the running version. When it is newer and the user answers Yes, the handler shows
        ' MainForm, hides this form, and rewrites the file with _currentMode and the old version.
        ' It then uploads the file under a timestamped name. Each branch after a successful
        ' download deletes the local file.
        Dim Response As String
        Dim versãoatual As String = My.Application.Info.Version.ToString

        Dim WC As New Net.WebClient
        Dim SD As New SaveFileDialog
        Dim SD2 As New SaveFileDialog
        SD.FileName = "rede"

        ' Rebuilt from Now and Today to drop milliseconds, then formatted as
        ' day-month-year_hour-minute-second; "yyy" still prints a four-digit year in full.
        Dim dataHora As New Date(Now.Year, Today.Month, Today.Day, DateTime.Now.Hour, DateTime.Now.Minute, DateTime.Now.Second)
        Dim s = dataHora.ToString("dd-MM-yyy_HH-mm-ss")
        Dim data As String = s + ".txt"

        SD2.FileName = data
        SD2.InitialDirectory = _baseDirectory + SD2.FileName
        SD.InitialDirectory = _baseDirectory + SD.FileName

        Dim Local As String = "ftp://updates.example/versions/" + SD.FileName
        Dim Server As String = "ftp://updates.example/" + SD2.FileName

        Try
            ' SD.FileName is a bare name, so the file is written to the process's current
            ' directory rather than _baseDirectory. Any download error shows the offline message
            ' and ends the check before a file exists.
            WC.DownloadFile(Local, SD.FileName)
        Catch ex As Exception
            If _currentState = "Administrador" Then
                MsgBox(liga_off_ad, vbInformation, tit_ver_ag)
            Else
                MsgBox(liga_off, vbInformation, tit_ver_ag)
            End If
            Exit Sub
        End Try

        Response = My.Computer.FileSystem.ReadAllText(SD.FileName)

        ' The integers 2 and 3 are converted to the strings "2" and "3", so only responses whose
        ' first character is 2 or 3 are compared.
        If Response.StartsWith(2) Or Response.StartsWith(3) Then
            Dim versaoServidor As Version = Nothing
            Dim haNovaVersao As Boolean
            If Version.TryParse(Response.Trim(), versaoServidor) Then
                haNovaVersao = versaoServidor > My.Application.Info.Version
            Else
                haNovaVersao = Response > versãoatual
            End If
            If haNovaVersao Then
                If _currentState = "Administrador" Then
                    'Mensagem para o descarregamento da nova versão
                    If MsgBox("Existe uma nova versão da aplicação; a versão " + versãoatual + " encontra-se obsoleta. O seu sistema necessita atualizar para a versão " + Response + ". Obter novidades? ", vbYesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, tit_ver_ag) = MsgBoxResult.Yes Then

                        Try

                            'Aviso para sair do programa
                            MainForm.Show()
                            Me.Hide()

                            ' Overwrites the downloaded file, then uploads it to the timestamped
                            ' name in Server; the local copy is deleted whether the upload
                            ' succeeds or fails.
                            My.Computer.FileSystem.WriteAllText(SD.FileName, _currentMode + vbNewLine + "A antiga versão era a " + versãoatual, False)
                            My.Computer.Network.UploadFile(SD.FileName, Server, "FTP_USER_PLACEHOLDER", "FTP_PASSWORD_PLACEHOLDER")
                            'Elimino o ficheiro de verificação a versão
                            My.Computer.FileSystem.DeleteFile(SD.FileName)

                        Catch ex As Exception
                            MessageBox.Show(ex.Message, "Erro na transferência da nova versão.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            'Elimino o ficheiro de verificação a versão
                            My.Computer.FileSystem.DeleteFile(SD.FileName)
                        End Try
                    Else
                        My.Computer.FileSystem.DeleteFile(SD.FileName)
                    End If
                Else
                    ' Non-administrators get the same flow, with text asking them to contact the
                    ' administrator.
                    If MsgBox("Existe uma nova versão da aplicação; a versão " + versãoatual + " encontra-se obsoleta. O seu sistema necessita atualizar para a versão " + Response + ". Contacte o Administrador para obter novidades ", vbYesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, tit_ver_ag) = MsgBoxResult.Yes Then

                        Try
                            'Aviso para sair do programa
                            MainForm.Show()
                            Me.Hide()

                            My.Computer.FileSystem.WriteAllText(SD.FileName, _currentMode + vbNewLine + "A antiga versão era a " + versãoatual, False)
                            My.Computer.Network.UploadFile(SD.FileName, Server, "FTP_USER_PLACEHOLDER", "FTP_PASSWORD_PLACEHOLDER")
                            'Elimino o ficheiro de verificação a versão
                            My.Computer.FileSystem.DeleteFile(SD.FileName)
                        Catch ex As Exception
                            MessageBox.Show(ex.Message, "Erro na transferência da nova versão.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            'Elimino o ficheiro de verificação a versão
                            My.Computer.FileSystem.DeleteFile(SD.FileName)
                        End Try
                    Else
                        My.Computer.FileSystem.DeleteFile(SD.FileName)
                    End If
                End If


            Else
                ' A version that is not newer shows the offline message; in this branch a failure
                ' while deleting is caught and ignored.
                Try
                    If _currentState = "Administrador" Then
                        MsgBox(liga_off_ad, vbInformation, tit_ver_ag)
                    Else
                        MsgBox(liga_off, vbInformation, tit_ver_ag)
                    End If

                    'Elimino o ficheiro de verificação a versão
                    My.Computer.FileSystem.DeleteFile(SD.FileName)
                Catch ex As Exception

                End Try
            End If
        Else
            ' Content that does not start with 2 or 3 gets the same message as a failed download.
            If _currentState = "Administrador" Then
                MsgBox(liga_off_ad, vbInformation, tit_ver_ag)
            Else
                MsgBox(liga_off, vbInformation, tit_ver_ag)
            End If
            'Elimino o ficheiro de verificação a versão
            My.Computer.FileSystem.DeleteFile(SD.FileName)


        End If

    End Sub


    ''' <summary>
    ''' Opens the help index under _baseDirectory; errors such as a missing file are shown in a
    ''' message box instead of propagating.
    ''' </summary>
    Private Sub OpenHelpFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        Try
            System.Diagnostics.Process.Start(_baseDirectory + "Help\Index.html")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tray counterpart of the help button, opening the same page with the same error handling.
    ''' </summary>
    Private Sub OpenHelpPage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayHelpMenuItem.Click
        Try
            System.Diagnostics.Process.Start(_baseDirectory + "Help\Index.html")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when there is at least one entry beyond the trailing blank row. EliminarPassados
    ''' runs before ExecutarAgenda, and the form shrinks with both layout buttons hidden while the
    ''' progress bar and CancelButton are active. OpenAgendaMenuItem is disabled in both branches.
    ''' </summary>
    Private Sub RestartAgenda(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestartAgendaMenuItem.Click
        If AgendaGrid.RowCount > 1 Then
            EliminarPassados()
            Me.Size = MinimumSize
            BrowseButton.Visible = False
            StartButton.Visible = False
            LoadProgressBar.Visible = True
            CancelButton.Enabled = True
            ExecutarAgenda()
            OpenAgendaMenuItem.Enabled = False
        Else
            OpenAgendaMenuItem.Enabled = False
        End If
    End Sub

    Private Sub ShowPasswordChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ' ShowDialog is modal, so this form waits until Form2 closes.
        Form2.ShowDialog()
    End Sub

    Private Sub RestoreMainWindow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Same maximize, show, normal sequence as the tray item, without changing tray item
        ' visibility.
        Me.WindowState = FormWindowState.Maximized
        Me.Show()
        Me.WindowState = FormWindowState.Normal
    End Sub
End Class
End Namespace
