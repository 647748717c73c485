' Checks a status code stored in the CONVAR table to warn about or end an evaluation period, and
' removes schedule rows in conagenda whose time has passed. Each method opens the shared
' connection through AbrirBD and runs its query through the shared _command and _reader fields. It
' closes the connection with FecharBD, and on any exception it closes the connection only if it is
' still open, then returns. The status methods read the first CONVAR row into the shared sttempid
' field, and _currentState selects Portuguese or English message text.
Imports System
Imports System.Data
Imports System.Data.OleDb


Namespace PC_Control
Partial Public Class Formum
    Inherits System.Windows.Forms.Form

    Public Sub AvisaValidade()

        Dim tempdatapc As Date = Now.Date

        Try

            AbrirBD()
            Sql = "select * from CONVAR"
            _command = New OleDb.OleDbCommand(Sql, _dbConnection)
            _command.CommandType = CommandType.Text
            _reader = _command.ExecuteReader
            ' Only the first row is read. If CONVAR has no rows, the column access on the next
            ' line throws and the catch exits without any warning.
            _reader.Read()
            sttempid = Trim(_reader("NOMEDORGAOMES"))
            FecharBD()
            _reader.Close()

        Catch ex As Exception

            If _dbConnection.State = ConnectionState.Open Then
                FecharBD()
            End If

            Exit Sub

        End Try


        ' Only an exact match of the trimmed value shows the warning, and execution continues
        ' normally afterwards.
        If sttempid = "ALAC" Then
            ' Any language value other than Português gets the English text.
            If _currentState = "Português" Then
                Dim result As MsgBoxResult = MsgBox("Aviso : PC Control disponível para avaliação. Verifique a configuração de data/hora.", MsgBoxStyle.Exclamation, "Aviso")

            Else
                Dim result As MsgBoxResult = MsgBox("Warning : PC Control available for evaluation. Check setup for date/time.", MsgBoxStyle.Exclamation, "Aviso")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Here the code check sits inside the Try. A failure in the delete or in EscreveAntigo
    ''' therefore goes to the catch, which only closes the connection and returns, so
    ''' Application.Exit is not reached in that case.
    ''' </summary>
    Public Sub Confirmavalidade()

        Dim tempdatapc As Date = Now.Date

        Try
            AbrirBD()
            Sql = "select * from CONVAR"
            _command = New OleDb.OleDbCommand(Sql, _dbConnection)
            _command.CommandType = CommandType.Text
            _reader = _command.ExecuteReader
            _reader.Read()
            sttempid = Trim(_reader("NOMEDORGAOMES"))
            FecharBD()
            _reader.Close()

            If sttempid = "NTRM" Then

                If _currentState = "Português" Then
                    Dim result As MsgBoxResult = MsgBox("Erro : Período de avaliação terminou. Fale com seu Fornecedor e ative o PC Control. Terminarei agora.", MsgBoxStyle.Critical, "Aviso")

                Else
                    MsgBox("Error : Evaluation period ended. Contact your provider and active PC Control. The CP Control will now end.", MsgBoxStyle.Critical, "Aviso")

                End If
                My.Computer.FileSystem.DeleteFile(_legacyFilePath)
                EscreveAntigo()

                Application.Exit()

            End If
        Catch ex As Exception
            If _dbConnection.State = ConnectionState.Open Then

                FecharBD()
            End If

        End Try
    End Sub
    ''' <summary>
    ''' Repeatedly takes the first conagenda row and deletes it by its DATASEGUINT value while its
    ''' date and time are not later than now. It stops at the first row still ahead, on any failure,
    ''' or when the table is empty, because Read then returns False and the field access throws into
    ''' the catch.
    ''' </summary>
    Public Sub EliminarPassados()

        Do
            Dim tempdata As Date
            Dim temphora As Integer
            Dim bobo As String
            Dim tempmin As Integer

            Try


                ' Refilling conagenda at the start of each pass, and in every catch, keeps the
                ' bound dataset in step with the rows removed so far.
                Me.ConagendaTableAdapter.Fill(Me.AgendaDataSet.conagenda)
                AbrirBD()
                Sql = "select * from conagenda"
                _command = New OleDb.OleDbCommand(Sql, _dbConnection)
                _command.CommandType = CommandType.Text
                _reader = _command.ExecuteReader
                _reader.Read()
                DateTextBox.Text = Trim(_reader("DATAAGEND"))
                IdTextBox.Text = Trim(_reader("DATASEGUINT"))
                HourTextBox.Text = Trim(_reader("HORAAGEND"))
                MinuteTextBox.Text = Trim(_reader("MINUAGEND"))

                ' The key is kept as text and passed unchanged as the delete parameter.
                bobo = IdTextBox.Text

                tempdata = CDate(DateTextBox.Text)
                temphora = CInt(HourTextBox.Text)
                tempmin = CInt(MinuteTextBox.Text)

                ' The current time is sampled again on every pass, so later passes compare against
                ' a fresh time.
                _lastDate = Now.Date
                _currentHour = Now.Hour
                _currentMinute = Now.Minute
                _reader.Close()
                FecharBD()

            Catch ex As Exception
                Me.ConagendaTableAdapter.Fill(Me.AgendaDataSet.conagenda)
                If _dbConnection.State = ConnectionState.Open Then
                    FecharBD()
                End If

                Exit Sub

            End Try
            ' Order of checks: a later date keeps the row, and the same date with a later hour
            ' keeps it. An earlier date deletes it, and the same date then checks hour and minute.
            ' Example with now at 10:45: a row for today at 9:50 is deleted by hour (9 < 10), one
            ' at 10:30 by minute (30 <= 45), and one at 10:50 reaches Exit Sub and stays.
            If tempdata.Date > _lastDate Then
                Exit Sub
            ElseIf tempdata.Date = _lastDate And temphora > _currentHour Then
                Exit Sub
            ElseIf tempdata.Date < _lastDate Then
                Try
                    AbrirBD()
                    ' OleDb binds ? placeholders by position, so the single parameter added below
                    ' fills it whatever its name.
                    Sql = "delete from CONAGENDA where DataSeguInt = ?"

                    _command = New OleDb.OleDbCommand(Sql, _dbConnection)
                    _command.CommandType = CommandType.Text
                    _command.Parameters.AddWithValue("DataSeguInt", bobo)
                    _command.ExecuteNonQuery()

                    FecharBD()
                    ' The next pass re-reads the table and examines whichever row now comes first.
                    Continue Do
                Catch ex As Exception

                    Me.ConagendaTableAdapter.Fill(Me.AgendaDataSet.conagenda)
                    If _dbConnection.State = ConnectionState.Open Then

                        FecharBD()
                    End If

                    Exit Sub

                End Try
            ElseIf tempdata.Date = _lastDate Then

                If temphora < _currentHour Then

                    Try
                        AbrirBD()
                        Sql = "delete from CONAGENDA where DataSeguInt = ?"

                        _command = New OleDb.OleDbCommand(Sql, _dbConnection)
                        _command.CommandType = CommandType.Text
                        _command.Parameters.AddWithValue("DataSeguInt", bobo)
                        _command.ExecuteNonQuery()

                        FecharBD()
                        Continue Do
                    Catch ex As Exception

                        Me.ConagendaTableAdapter.Fill(Me.AgendaDataSet.conagenda)
                        If _dbConnection.State = ConnectionState.Open Then

                            FecharBD()
                        End If

                        Exit Sub

                    End Try

                ElseIf temphora = _currentHour And tempmin <= _currentMinute Then

                    ' A row in the current hour is due once its minute is at or before the current
                    ' minute, so a row set for exactly this minute is deleted.
                    Try
                        AbrirBD()
                        Sql = "delete from CONAGENDA where DataSeguInt = ?"

                        _command = New OleDb.OleDbCommand(Sql, _dbConnection)
                        _command.CommandType = CommandType.Text
                        _command.Parameters.AddWithValue("DataSeguInt", bobo)
                        _command.ExecuteNonQuery()

                        FecharBD()
                        Continue Do
                    Catch ex As Exception

                        Me.ConagendaTableAdapter.Fill(Me.AgendaDataSet.conagenda)
                        If _dbConnection.State = ConnectionState.Open Then

                            FecharBD()
                        End If

                        Exit Sub

                    End Try

                End If
            End If

            ' Reached when a same-day row in the current hour has a later minute. Without this
            ' exit the loop would read the same row again on every pass.
            Exit Sub
        Loop

    End Sub


End Class
End Namespace
