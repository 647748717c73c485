' Decides at run time whether the application keeps running and how its tray menu looks. It
' compares the text file at _legacyFilePath and the first row of a database query with the fields
' stantigo, stdiafile and _currentState. VerificaRegisto_Ocupado loads that file, calls LeAntigo
' and Lediafile, and reads three columns between AbrirBD and FecharBD. It then walks an If/ElseIf
' chain where the first matching branch wins. Branches offer to open the maintap form, change menu
' items, call ActualizaValidade and EscreveDiafile, or delete the file and the _backupFilePath
' directory and exit. Two _currentState values select between parallel sets of message strings.
Imports System.Drawing.Imaging
Imports System.Text
Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports Resources

Namespace PC_Control
Partial Public Class Formum
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shares state with the rest of Formum through fields. It reads stantigo, stdiafile, sttemp,
    ''' _currentState, _currentMode, utiliza and the path fields, and overwrites SessionStatus,
    ''' ElementText and machine. Its effect is the menu state, the files written or deleted, and
    ''' whether Application.Exit is requested.
    ''' </summary>
    Public Sub VerificaRegisto_Ocupado()

        ' ser holds the whole file contents and is later compared with the SessionStatus column.
        ' The read sits outside any Try, so a missing or unreadable file raises to the caller
        ' before the database is touched.
        Dim ser As String = My.Computer.FileSystem.ReadAllText(_legacyFilePath)

        ' Both helpers run before the query, and the branch tests below use stantigo and stdiafile
        ' as they stand after these calls.
        LeAntigo()
        Lediafile()
        Try

            AbrirBD()

            Sql = StringTable.GetString(19395)
            _command = New OleDb.OleDbCommand(Sql, _dbConnection)
            _command.CommandType = CommandType.Text

            _reader = _command.ExecuteReader()
            ' Only the first row is used. If the query returns no row, the column reads below
            ' throw and the Catch handles it.
            _reader.Read()


            SessionStatus = Trim(_reader(StringTable.GetString(19464)))
            ElementText = Trim(_reader(StringTable.GetString(19475)))
            machine = Trim(_reader(StringTable.GetString(19488)))
            ' The three values are copied into fields before FecharBD and _reader.Close, so they
            ' stay usable after the connection is closed.
            FecharBD()

            _reader.Close()


        Catch ex As Exception

            ' The connection is closed only if still open, so a failure inside AbrirBD itself does
            ' not raise a second error here.
            If _dbConnection.State = ConnectionState.Open Then FecharBD()


            If _currentState = StringTable.GetString(7131) Then

                TrayIcon.Visible = False
                MsgBox(StringTable.GetString(19503) & ex.Message, MsgBoxStyle.Critical, StringTable.GetString(5308))
            Else

                TrayIcon.Visible = False
                MsgBox(StringTable.GetString(19622) & ex.Message, MsgBoxStyle.Critical, StringTable.GetString(5308))
            End If

            ' Application.Exit does not end this method, so control continues into the If chain
            ' below with whatever SessionStatus, ElementText and machine held before.
            Application.Exit()
        End Try

        ' The chain is ordered: for a given _currentState the stantigo test comes before the
        ' stdiafile test, so when both hold only this branch runs. All four of these branches hide
        ' the tray icon and ask a Yes/No question, differing in their messages.
        If stantigo = StringTable.GetString(19349) And _currentState = StringTable.GetString(7131) Then

            Try

                TrayIcon.Visible = False

                ' Yes shows maintap and hides this form; No deletes the legacy file and the whole
                ' backup directory, then exits.
                If MsgBox(StringTable.GetString(19739), MsgBoxStyle.YesNo + MsgBoxStyle.Critical, StringTable.GetString(5308)) = MsgBoxResult.Yes Then

                    My.Forms.maintap.Show()
                    Me.Hide()
                    GoTo fim

                Else
                    My.Computer.FileSystem.DeleteFile(_legacyFilePath)
                    My.Computer.FileSystem.DeleteDirectory(_backupFilePath, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    Application.Exit()
                    GoTo fim
                End If

            Catch ex As Exception

                If _dbConnection.State = ConnectionState.Open Then FecharBD()
                TrayIcon.Visible = False
                MsgBox(StringTable.GetString(19939) & ex.Message, MsgBoxStyle.Critical, StringTable.GetString(5308))
                Application.Exit()
                GoTo fim
            End Try


        ElseIf stdiafile > 12 And _currentState = StringTable.GetString(7131) Then

            Try

                TrayIcon.Visible = False

                ' ActualizaValidade and EscreveDiafile run before the question, so their writes
                ' happen whether the user answers Yes or No.
                ActualizaValidade(sttemp)
                EscreveDiafile()

                If MsgBox(StringTable.GetString(19739), MsgBoxStyle.YesNo + MsgBoxStyle.Critical, StringTable.GetString(5308)) = MsgBoxResult.Yes Then

                    My.Forms.maintap.Show()
                    Me.Hide()
                    GoTo fim

                Else
                    My.Computer.FileSystem.DeleteFile(_legacyFilePath)
                    My.Computer.FileSystem.DeleteDirectory(_backupFilePath, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    Application.Exit()
                    GoTo fim
                End If

            Catch ex As Exception

                If _dbConnection.State = ConnectionState.Open Then FecharBD()
                TrayIcon.Visible = False
                MsgBox(StringTable.GetString(19939) & ex.Message, MsgBoxStyle.Critical, StringTable.GetString(5308))
                Application.Exit()
                GoTo fim
            End Try

        ElseIf stantigo = StringTable.GetString(19349) And _currentState = StringTable.GetString(8602) Then

            Try

                TrayIcon.Visible = False


                If MsgBox(StringTable.GetString(20054), MsgBoxStyle.YesNo + MsgBoxStyle.Critical, StringTable.GetString(5308)) = MsgBoxResult.Yes Then

                    My.Forms.maintap.Show()
                    Me.Hide()
                    GoTo fim

                Else
                    My.Computer.FileSystem.DeleteFile(_legacyFilePath)
                    My.Computer.FileSystem.DeleteDirectory(_backupFilePath, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    Application.Exit()
                    GoTo fim
                End If

            Catch ex As Exception

                If _dbConnection.State = ConnectionState.Open Then FecharBD()
                TrayIcon.Visible = False
                MsgBox(StringTable.GetString(20246) & ex.Message, MsgBoxStyle.Critical, StringTable.GetString(5308))
                Application.Exit()
                GoTo fim
            End Try

        ElseIf stdiafile > 12 And _currentState = StringTable.GetString(8602) Then

            Try

                TrayIcon.Visible = False
                ActualizaValidade(sttemp)
                EscreveDiafile()

                If MsgBox(StringTable.GetString(20054), MsgBoxStyle.YesNo + MsgBoxStyle.Critical, StringTable.GetString(5308)) = MsgBoxResult.Yes Then

                    My.Forms.maintap.Show()
                    Me.Hide()
                    GoTo fim

                Else
                    My.Computer.FileSystem.DeleteFile(_legacyFilePath)
                    My.Computer.FileSystem.DeleteDirectory(_backupFilePath, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    Application.Exit()
                    GoTo fim
                End If

            Catch ex As Exception

                If _dbConnection.State = ConnectionState.Open Then FecharBD()
                TrayIcon.Visible = False
                MsgBox(StringTable.GetString(20246) & ex.Message, MsgBoxStyle.Critical, StringTable.GetString(5308))
                Application.Exit()
                GoTo fim
            End Try

        ElseIf SessionStatus <> ser And stantigo = StringTable.GetString(20380) Then

            Try

                If _currentState = StringTable.GetString(8602) Then

                    SixthMenuItem.Text = StringTable.GetString(20395)

                ElseIf _currentState = StringTable.GetString(7131) Then

                    SixthMenuItem.Text = StringTable.GetString(20434)

                End If

                SixthMenuItem.Enabled = True

                SettingsMenuItem.Enabled = False
                ReportMenuItem.Enabled = False

                ActualizaValidade(sttemp)
                EscreveDiafile()

                If _currentMode = utiliza Then

                    ' ShowBalloonTip takes a timeout in milliseconds. The tip appears only when
                    ' _currentMode equals utiliza; otherwise the icon is hidden.
                    TrayIcon.ShowBalloonTip(150)

                ElseIf _currentMode <> utiliza Then

                    TrayIcon.Visible = False

                End If

            Catch ex As Exception
                If _dbConnection.State = ConnectionState.Open Then FecharBD()

                If _currentState = StringTable.GetString(7131) Then

                    TrayIcon.Visible = False
                    MsgBox(StringTable.GetString(20477) & ex.Message, MsgBoxStyle.Critical, StringTable.GetString(5308))
                Else

                    TrayIcon.Visible = False
                    MsgBox(StringTable.GetString(20580) & ex.Message, MsgBoxStyle.Critical, StringTable.GetString(5308))
                End If

                GoTo fim
            End Try

        ElseIf SessionStatus = ser And stantigo = StringTable.GetString(19340) Or SessionStatus = StringTable.GetString(20683) Then

            Try

                If _currentState = StringTable.GetString(8602) Then

                    SixthMenuItem.Text = StringTable.GetString(20708) & ElementText

                ElseIf _currentState = StringTable.GetString(7131) Then
                    SixthMenuItem.Text = StringTable.GetString(20739) & ElementText

                End If
                SixthMenuItem.Enabled = False

                SeventhMenuItem.Visible = False
                ' Three outcomes by _currentMode. Equal to utiliza but not to machine: cleanup and
                ' exit. Not utiliza: hide the icon and disable settings and report. Equal to both
                ' utiliza and machine: call Actualizar.
                If _currentMode = utiliza And _currentMode <> machine Then

                    My.Computer.FileSystem.DeleteFile(_legacyFilePath)
                    My.Computer.FileSystem.DeleteDirectory(_backupFilePath, FileIO.DeleteDirectoryOption.DeleteAllContents)

                    ' EscreveAntigo runs after the deletions, so whatever it writes survives this
                    ' cleanup.
                    EscreveAntigo()

                    If _currentState = StringTable.GetString(7131) Then

                        TrayIcon.Visible = False
                        MsgBox(StringTable.GetString(20768), MsgBoxStyle.Critical, StringTable.GetString(5308))
                    Else
                        TrayIcon.Visible = False
                        MsgBox(StringTable.GetString(20966), MsgBoxStyle.Critical, StringTable.GetString(5308))

                    End If

                    Application.Exit()
                    GoTo fim

                ElseIf _currentMode <> utiliza Then
                    TrayIcon.Visible = False
                    SettingsMenuItem.Enabled = False
                    ReportMenuItem.Enabled = False
                    GoTo fim
                Else
                    Actualizar()
                End If


            Catch ex As Exception
                ' Errors here are only reported; the application keeps running.
                If _dbConnection.State = ConnectionState.Open Then FecharBD()

                If _currentState = StringTable.GetString(7131) Then

                    TrayIcon.Visible = False
                    MsgBox(StringTable.GetString(21172) & ex.Message, MsgBoxStyle.Critical, StringTable.GetString(5308))
                Else

                    TrayIcon.Visible = False
                    MsgBox(StringTable.GetString(21281) & ex.Message, MsgBoxStyle.Critical, StringTable.GetString(5308))
                End If

            End Try

        ElseIf SessionStatus <> ser And stantigo = StringTable.GetString(19340) Then

            Try

                _dbConnection.Close()
                _dbConnection.Dispose()


                My.Computer.FileSystem.DeleteFile(_baseDirectory & StringTable.GetString(19311))

                ' Repaints the form after the deletion so it is drawn before BackCps and the
                ' message box run.
                Me.Refresh()

                BackCps()

                If _currentState = StringTable.GetString(7131) Then
                    TrayIcon.Visible = False
                    MsgBox(StringTable.GetString(21392), MsgBoxStyle.Information, StringTable.GetString(5308))
                Else
                    TrayIcon.Visible = False
                    MsgBox(StringTable.GetString(21526), MsgBoxStyle.Information, StringTable.GetString(5308))

                End If

                Me.Refresh()

                AbrirBD()

                Sql = StringTable.GetString(19395)
                _command = New OleDb.OleDbCommand(Sql, _dbConnection)
                _command.CommandType = CommandType.Text

                _reader = _command.ExecuteReader()
                Dim ler As Boolean = _reader.Read()

                SessionStatus = Trim(_reader(StringTable.GetString(19464)))
                ElementText = Trim(_reader(StringTable.GetString(19475)))
                machine = Trim(_reader(StringTable.GetString(19488)))
                FecharBD()

                _reader.Close()


                ' Acceptance needs both a 10-character SessionStatus and _currentMode equal to the
                ' reloaded machine column. A 9-character value, or the right length with a
                ' different machine, goes to the Else cleanup.
                If SessionStatus.Length = 10 And _currentMode = machine Then

                    If _currentState = StringTable.GetString(7131) Then

                        MsgBox(StringTable.GetString(21680), MsgBoxStyle.Information, StringTable.GetString(5308))

                    Else
                        MsgBox(StringTable.GetString(21747), MsgBoxStyle.Information, StringTable.GetString(5308))

                    End If

                    ' Overwrites the legacy file (append is False) with the new SessionStatus. On
                    ' a later call ser then matches it, as long as the database row is unchanged.
                    My.Computer.FileSystem.WriteAllText(_legacyFilePath, SessionStatus, False)

                    If _currentState = StringTable.GetString(8602) Then

                        SixthMenuItem.Text = StringTable.GetString(20708) & ElementText

                    ElseIf _currentState = StringTable.GetString(7131) Then
                        SixthMenuItem.Text = StringTable.GetString(20739) & ElementText

                    End If

                    SixthMenuItem.Enabled = False

                    SeventhMenuItem.Visible = False

                    If _currentMode <> utiliza Then

                        TrayIcon.Visible = False
                        SettingsMenuItem.Enabled = False
                        ReportMenuItem.Enabled = False
                        GoTo fim


                    ElseIf _currentMode = utiliza Then
                        ' This is the only place in the method that turns the tray icon on, and it
                        ' does so before Actualizar runs.
                        TrayIcon.Visible = True
                        Actualizar()
                        GoTo fim
                    End If

                Else

                    ' Failure path. Both _currentState variants delete the file and backup
                    ' directory and call EscreveAntigo, differing only in their message.
                    If _currentState = StringTable.GetString(7131) Then

                        TrayIcon.Visible = False

                        My.Computer.FileSystem.DeleteFile(_legacyFilePath)
                        My.Computer.FileSystem.DeleteDirectory(_backupFilePath, FileIO.DeleteDirectoryOption.DeleteAllContents)
                        EscreveAntigo()

                        MsgBox(StringTable.GetString(21838), MsgBoxStyle.Critical, StringTable.GetString(5308))


                    Else
                        TrayIcon.Visible = False

                        My.Computer.FileSystem.DeleteFile(_legacyFilePath)
                        My.Computer.FileSystem.DeleteDirectory(_backupFilePath, FileIO.DeleteDirectoryOption.DeleteAllContents)
                        EscreveAntigo()

                        MsgBox(StringTable.GetString(22016), MsgBoxStyle.Critical, StringTable.GetString(5308))

                    End If

                    Application.Exit()
                    GoTo fim


                End If

            Catch ex As Exception
                If _dbConnection.State = ConnectionState.Open Then FecharBD()

                If _currentState = StringTable.GetString(7131) Then

                    TrayIcon.Visible = False
                    MsgBox(StringTable.GetString(22200) & ex.Message, MsgBoxStyle.Critical, StringTable.GetString(5308))
                Else

                    TrayIcon.Visible = False
                    MsgBox(StringTable.GetString(22311) & ex.Message, MsgBoxStyle.Critical, StringTable.GetString(5308))
                End If

                ' Any error in this branch, including a failure while reopening the database, ends
                ' in exit.
                Application.Exit()
            End Try

        Else


            ' Any combination not matched above ends here, with the same cleanup and exit as the
            ' failed re-check and its own message pair.
            My.Computer.FileSystem.DeleteFile(_legacyFilePath)
            My.Computer.FileSystem.DeleteDirectory(_backupFilePath, FileIO.DeleteDirectoryOption.DeleteAllContents)
            EscreveAntigo()

            If _currentState = StringTable.GetString(7131) Then


                TrayIcon.Visible = False
                MsgBox(StringTable.GetString(22434), MsgBoxStyle.Critical, StringTable.GetString(5308))
            Else

                TrayIcon.Visible = False
                MsgBox(StringTable.GetString(22604), MsgBoxStyle.Critical, StringTable.GetString(5308))
            End If

            Application.Exit()


        End If

' Every GoTo fim lands here, and nothing follows, so the jumps act as early returns.
fim:
    End Sub



End Class
End Namespace
