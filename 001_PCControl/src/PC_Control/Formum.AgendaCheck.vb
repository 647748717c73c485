' Checks the stored agenda against the clock. When an entry falls later today, it selects that
' entry, puts the remaining time into InputTextBox and switches the form into its running state
' according to ModeComboBox. ExecutarAgenda reads one row through the shared _dbConnection,
' _command and _reader fields, which AbrirBD opens and FecharBD closes. The Bloquear and
' Informação branches use _secondCommand and _secondReader for a second lookup. The form's text
' boxes carry values from the database row to typed variables, so they are filled before any
' conversion, and any exception ends the run in the Catch block.
Imports System.Data.OleDb
Imports Resources

Namespace PC_Control
Partial Public Class Formum
    Inherits Form

    'Verificação da agenda
    Public Sub ExecutarAgenda()
        ' Refreshes the conagenda table of AgendaDataSet before any check, so the dataset matches
        ' the database contents when the binding source is moved or searched below.
        Me.ConagendaTableAdapter.Fill(Me.AgendaDataSet.conagenda)

        ' Holds the gap between now and the due time. It is assigned only in the today branch,
        ' where it is written to InputTextBox.
        Dim segundoslivres As Integer

        ' With no current ID there is nothing to check. The binding source moves to its last row,
        ' IdTextBox is cleared and the method returns before the database is opened.
        If CurrentIdTextBox.Text = "" Or CurrentIdTextBox.Text = "" Then
            AgendaEntriesBindingSource.MoveLast()
            IdTextBox.Text = ""
            Exit Sub
        End If

        ' Every step from opening the database to the mode branches runs inside this Try. A
        ' missing row, a failed conversion or a failed query therefore goes to the Catch block
        ' below instead of propagating out of the form.
        Try
            'abre a base de dados
            Sql = "SELECT * FROM Conta WHERE Utilizador=''"
            ' AbrirBD must run before the command is built because the command is bound to
            ' _dbConnection. The matching FecharBD comes only after the reader is closed.
            AbrirBD()
            _command = New OleDbCommand(Sql, _dbConnection)
            _command.CommandType = CommandType.Text
            _reader = _command.ExecuteReader

            Dim serie As String
            Dim data As Date
            Dim checkhora As Integer
            Dim checkmin As Integer

            'verifica
            _reader.Read()
            ' Only the first row returned is used. If the query returns no rows, Read gives False,
            ' and reading a field then throws into the Catch block.
            DateTextBox.Text = Trim(_reader("data"))
            IdTextBox.Text = Trim(_reader("Serie"))
            HourTextBox.Text = Trim(_reader("Hora"))
            ' MinuteTextBox is filled from the checkerror column, and that value is the due minute
            ' compared below.
            MinuteTextBox.Text = Trim(_reader("checkerror"))
            serie = IdTextBox.Text
            ' These assignments convert text to Date and Integer implicitly, using the current
            ' culture. Text that does not parse throws and is handled by the Catch block.
            data = DateTextBox.Text
            checkhora = HourTextBox.Text
            checkmin = MinuteTextBox.Text
            ' The clock is sampled once, after the row is read, and these three fields are the
            ' only reference time the comparisons below use. _lastDate holds today's date with no
            ' time part.
            _lastDate = Now.Date
            _currentHour = Now.Hour
            _currentMinute = Now.Minute

            'fecha a base de dados
            _reader.Close()
            ' The connection is closed before any branch runs, because the Bloquear and Informação
            ' branches reopen it with AbrirBD for their own query.
            FecharBD()

            'Executar
            If data > _lastDate Then

                ' An entry dated after today is not counted down: a new row is added to the
                ' binding source and IdTextBox is cleared. Entries dated before today, or today at
                ' an earlier hour, match no branch and leave the form unchanged.
                AgendaEntriesBindingSource.AddNew()
                IdTextBox.Text = ""

            ElseIf data.Date = _lastDate And checkhora > _currentHour Then
1:
                ' The entry due is selected and the form repainted so it is shown before the
                ' countdown starts.
                AgendaEntriesBindingSource.Position = AgendaEntriesBindingSource.Find("id", CInt(serie))
                Me.Refresh()

                ' The gap is the hour difference times sixty plus the minute difference, which may
                ' be negative, so it comes out in minutes. For a due time of 15:10 at 13:45,
                ' calculo is 120, calculomin is -35 and segundoslivres is 85.
                Dim calculo = (checkhora - _currentHour) * 60
                Dim calculomin = checkmin - _currentMinute
                segundoslivres = calculo + calculomin
                ' InputTextBox receives the gap before tempolivre runs in the branches below.
                InputTextBox.Text = segundoslivres

                ' Each mode accepts two spellings. Every matched mode except Programa calls
                ' tempolivre, enables ClockTimer and puts the controls into the running state,
                ' leaving Cancel and Paste usable while the mode, input, attachment, browse, start
                ' and tools controls are disabled or hidden. If the mode text matches none of
                ' these, the method ends with InputTextBox filled but no timer started.
                If ModeComboBox.Text = "Encerrar" Or ModeComboBox.Text = "terminum" Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    RestartAgendaMenuItem.Enabled = False
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    LoadProgressBar.Visible = True
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                    AttachmentTextBox.Enabled = False
                    FirstButton.Enabled = False
                    Exit Sub
                ElseIf ModeComboBox.Text = "Suspender" Or ModeComboBox.Text = "sleep" Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    RestartAgendaMenuItem.Enabled = False
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    LoadProgressBar.Visible = True
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                    AttachmentTextBox.Enabled = False
                    FirstButton.Enabled = False
                    Exit Sub
                ElseIf ModeComboBox.Text = "Reiniciar" Or ModeComboBox.Text = "turuk" Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    RestartAgendaMenuItem.Enabled = False
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    LoadProgressBar.Visible = True
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                    AttachmentTextBox.Enabled = False
                    FirstButton.Enabled = False
                    Exit Sub
                ElseIf ModeComboBox.Text = "Bloquear" Or ModeComboBox.Text = "kunci" Then
                    If AgendaGrid.Rows.Count > 1 Then
                        ' The next entry is read by moving the binding source forward and taking
                        ' its ID from CurrentIdTextBox. This only runs when the grid has more than one
                        ' row.
                        AgendaEntriesBindingSource.MoveNext()

                        Dim posiii As Integer
                        ' posiii is read from CurrentIdTextBox after MoveNext. An ID that is not
                        ' numeric throws into the Catch block.
                        posiii = CurrentIdTextBox.Text
                        ' The integer ID is joined into the SQL text. The query then follows the
                        ' same open, read and close pattern as the first one, using the second
                        ' command and reader fields.
                        Sql = "SELECT * FROM Agenda WHERE ID=" & posiii

                        AbrirBD()
                        _secondCommand = New OleDbCommand(Sql, _dbConnection)
                        _secondCommand.CommandType = CommandType.Text
                        _secondReader = _secondCommand.ExecuteReader

                        Dim descricaoo As String
                        Dim dataagenda As Date
                        Dim horaagenda As Integer
                        Dim checkcheckerror As Integer
                        Dim msgz As String

                        _secondReader.Read()
                        ' Only a next entry whose tarefa is Programa or program produces a spoken
                        ' reminder. Other task types are read and then discarded.
                        descricaoo = Trim(_secondReader("tarefa"))
                        dataagenda = Trim(_secondReader("data"))
                        horaagenda = Trim(_secondReader("Hora"))
                        checkcheckerror = Trim(_secondReader("minuto"))
                        _secondReader.Close()
                        FecharBD()

                        If descricaoo = "Programa" Or descricaoo = "program" Then
                            ' The message joins the next entry's date, hour and minute. For hour 9
                            ' and minute 30 it is the date followed by " às 9 minuto(s): 30 ".
                            msgz = dataagenda & " às " & horaagenda & " minuto(s): " & checkcheckerror & " "
                            Dim form = New Reminder()
                            ' The handler is attached before speakTheMessage is called, so
                            ' Form_FinishedTalking receives the FinishedTalking event raised by
                            ' the Reminder.
                            AddHandler form.FinishedTalking, AddressOf Form_FinishedTalking
                            form.speakTheMessage(msgz)

                        End If

                        ' MovePrevious undoes the earlier MoveNext, which puts the binding source
                        ' back on the entry being counted down before the timer starts.
                        AgendaEntriesBindingSource.MovePrevious()
                    End If
                    ' This setup runs whether or not the grid had a next entry to examine.
                    tempolivre()
                    ClockTimer.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    RestartAgendaMenuItem.Enabled = False
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    LoadProgressBar.Visible = True
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                    AttachmentTextBox.Enabled = False
                    FirstButton.Enabled = False
                    Exit Sub
                ElseIf ModeComboBox.Text = "Informação" Or ModeComboBox.Text = "info" Then
                    ' Performs the same next-entry lookup and spoken reminder as the Bloquear
                    ' branch, then sets the same running state.
                    If AgendaGrid.Rows.Count > 1 Then
                        AgendaEntriesBindingSource.MoveNext()

                        Dim posiii As Integer
                        posiii = CurrentIdTextBox.Text
                        Sql = "SELECT * FROM Agenda WHERE ID=" & posiii

                        AbrirBD()
                        _secondCommand = New OleDbCommand(Sql, _dbConnection)
                        _secondCommand.CommandType = CommandType.Text
                        _secondReader = _secondCommand.ExecuteReader

                        Dim descricaoo As String
                        Dim dataagenda As Date
                        Dim horaagenda As Integer
                        Dim checkcheckerror As Integer
                        Dim msgz As String

                        _secondReader.Read()
                        descricaoo = Trim(_secondReader("tarefa"))
                        dataagenda = Trim(_secondReader("data"))
                        horaagenda = Trim(_secondReader("Hora"))
                        checkcheckerror = Trim(_secondReader("minuto"))
                        _secondReader.Close()
                        FecharBD()

                        If descricaoo = "Programa" Or descricaoo = "program" Then
                            msgz = dataagenda & " às " & horaagenda & " minuto(s): " & checkcheckerror & " "
                            Dim form = New Reminder()
                            AddHandler form.FinishedTalking, AddressOf Form_FinishedTalking
                            form.speakTheMessage(msgz)

                        End If

                        AgendaEntriesBindingSource.MovePrevious()
                    End If
                    tempolivre()
                    ClockTimer.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    RestartAgendaMenuItem.Enabled = False
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    LoadProgressBar.Visible = True
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                    AttachmentTextBox.Enabled = False
                    FirstButton.Enabled = False
                    Exit Sub
                ElseIf ModeComboBox.Text = "probagama" Or ModeComboBox.Text = "préace" Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    RestartAgendaMenuItem.Enabled = False
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    LoadProgressBar.Visible = True
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                    AttachmentTextBox.Enabled = False
                    FirstButton.Enabled = False
                    Exit Sub
                ElseIf ModeComboBox.Text = "Programa" Or ModeComboBox.Text = "program" Then
                    ' Programa returns with the gap already in InputTextBox, but without calling
                    ' tempolivre, enabling the timer or locking the controls.
                    Exit Sub
                ElseIf ModeComboBox.Text = "Shutdown" Or ModeComboBox.Text = "ally" Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    RestartAgendaMenuItem.Enabled = False
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    LoadProgressBar.Visible = True
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                    AttachmentTextBox.Enabled = False
                    FirstButton.Enabled = False
                    Exit Sub
                ElseIf ModeComboBox.Text = "Hibernar" Or ModeComboBox.Text = "Hibernate" Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    RestartAgendaMenuItem.Enabled = False
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    LoadProgressBar.Visible = True
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                    AttachmentTextBox.Enabled = False
                    FirstButton.Enabled = False
                    Exit Sub
                ElseIf ModeComboBox.Text = "Opcao10" Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    RestartAgendaMenuItem.Enabled = False
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    LoadProgressBar.Visible = True
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                    AttachmentTextBox.Enabled = False
                    FirstButton.Enabled = False
                    Exit Sub
                ElseIf ModeComboBox.Text = "Opcao11" Or ModeComboBox.Text = "option11" Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    RestartAgendaMenuItem.Enabled = False
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    LoadProgressBar.Visible = True
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                    AttachmentTextBox.Enabled = False
                    FirstButton.Enabled = False
                    Exit Sub
                End If

            ElseIf data.Date = _lastDate And checkhora = _currentHour Then
                ' When the due hour is the current hour, the entry counts only if its minute is
                ' still ahead. The jump reuses the countdown code with calculo at zero, so at
                ' 14:30 an entry for 14:50 gives 20. An equal or earlier minute does nothing.
                If checkmin > _currentMinute Then
                    GoTo 1
                End If
            End If


        Catch ex As Exception
            ' On any failure EliminarPassados is called first. The connection is then closed only
            ' if it is still open, since the failure may occur either before AbrirBD ran or after
            ' FecharBD closed it.
            EliminarPassados()
            If _dbConnection.State = ConnectionState.Open Then
                _dbConnection.Close()
            End If
        End Try

    End Sub

End Class
End Namespace
