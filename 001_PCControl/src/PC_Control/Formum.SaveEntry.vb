' Validates an agenda entry typed into the form and then either updates the existing record or
' inserts a new one, depending on whether IdTextBox holds an id. The date, hour and minute come
' from the date picker and two masked boxes and are compared with the clock at the moment of the
' click. For an entry in the current hour of today, the minute must be at least two past the
' current minute. After storing, the handler reloads the conagenda table, starts a blank row and,
' for an entry dated today, offers to run EliminarPassados and ExecutarAgenda and move the form
' into edit mode. Any exception raised inside the Try, whether from the database or from a
' conversion, removes the current binding item and closes _dbConnection if it is open.
Namespace PC_Control
Partial Public Class Formum
    Inherits Form

    ''' <summary>
    ''' Both the add and the save-changes buttons run this handler. The checks run in order, and the
    ''' first one that fails shows a message and exits, so nothing is stored until all of them pass.
    ''' </summary>
    Private Sub SaveAgendaEntry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveAgendaButton.Click, SaveChangesButton.Click
        Try
            ' The picker text is converted to a Date implicitly, so text that does not parse
            ' throws and lands in the general Catch. The hour and minute stay as raw text here and
            ' are converted with CDbl only where a check needs a number.
            Dim dataa As Date = DatePicker.Text
            Dim horaa As String = HourMaskedTextBox.Text
            Dim minutoo As String = MinuteMaskedTextBox.Text

            ' These form-level fields are reset from the clock on every click, so each check
            ' measures against the moment of this click. They keep these values after the handler
            ' returns.
            _lastDate = Now.Date
            _currentHour = Now.Hour
            ' Adding 2 sets the earliest minute allowed in the current hour. For example, at 10:15
            ' the value is 17, so an entry for today at 10:15 or 10:16 is refused further down,
            ' while 10:17 is accepted.
            _currentMinute = Now.Minute + 2
            Dim a As Boolean
            Dim b As Boolean
            Dim c As Boolean

            ' Comparison operators bind tighter than And in VB, so this reads as (Checked = False)
            ' And (state matches entry 8602). VB's And evaluates both sides. An unchecked picker
            ' is refused in this state.
            a = DatePicker.Checked = False And (_currentState = Resources.StringTable.GetString(8602))
            If a = True Then
                MsgBox(Resources.StringTable.GetString(26467), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                Exit Sub
            End If
            ' This is the same unchecked-date refusal for the state given by entry 7131. That
            ' state also picks the first of two message texts in most later checks.
            a = DatePicker.Checked = False And (_currentState = Resources.StringTable.GetString(7131))
            If a = True Then
                MsgBox(Resources.StringTable.GetString(26599), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                Exit Sub
            End If
            ' A blank mode or a hour or minute mask that is not fully filled stops here. As a
            ' result, the CDbl conversions further down only ever see a completed mask.
            a = ((ModeComboBox.Text = "" Or HourMaskedTextBox.MaskCompleted = False Or MinuteMaskedTextBox.MaskCompleted = False))

            If a Then

                ' In the 7131 state the first message is shown, and in any other state the second.
                ' The same split repeats in most of the checks that follow.
                b = (_currentState = Resources.StringTable.GetString(7131))
                If b Then
                    MsgBox(Resources.StringTable.GetString(26714), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                Else
                    MsgBox(Resources.StringTable.GetString(26823), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                End If
                Exit Sub
            End If

            ' This and the six checks after it each pair one mode string with an empty
            ' AttachmentTextBox. Only these seven modes require an attachment, and any other mode
            ' passes with the box empty. Focus moves to the attachment box so the user can fill it
            ' in.
            b = (ModeComboBox.Text = Resources.StringTable.GetString(10875) And AttachmentTextBox.Text = "")
            If b Then
                MsgBox(Resources.StringTable.GetString(26940), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                AttachmentTextBox.Focus()
                Exit Sub
            End If

            b = (ModeComboBox.Text = Resources.StringTable.GetString(25540) And AttachmentTextBox.Text = "")
            If b Then
                MsgBox(Resources.StringTable.GetString(27037), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                AttachmentTextBox.Focus()
                Exit Sub
            End If

            b = (ModeComboBox.Text = Resources.StringTable.GetString(10904) And AttachmentTextBox.Text = "")
            If b Then
                MsgBox(Resources.StringTable.GetString(27122), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                AttachmentTextBox.Focus()
                Exit Sub
            End If

            b = (ModeComboBox.Text = Resources.StringTable.GetString(25565) And AttachmentTextBox.Text = "")
            If b Then
                MsgBox(Resources.StringTable.GetString(27233), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                AttachmentTextBox.Focus()
                Exit Sub
            End If

            ' This mode check is the only attachment check whose message also varies with the
            ' state.
            b = (ModeComboBox.Text = Resources.StringTable.GetString(10911) And AttachmentTextBox.Text = "")
            If b = True Then
                c = _currentState = Resources.StringTable.GetString(7131)
                If c Then
                    MsgBox(Resources.StringTable.GetString(27324), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                Else
                    MsgBox(Resources.StringTable.GetString(27419), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                End If
                AttachmentTextBox.Focus()
                Exit Sub
            End If

            b = (ModeComboBox.Text = Resources.StringTable.GetString(10936) And AttachmentTextBox.Text = "")
            If b Then
                MsgBox(Resources.StringTable.GetString(27524), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                AttachmentTextBox.Focus()
                Exit Sub
            End If

            b = (ModeComboBox.Text = Resources.StringTable.GetString(25586) And AttachmentTextBox.Text = "")
            If b Then
                MsgBox(Resources.StringTable.GetString(27633), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                AttachmentTextBox.Focus()
                Exit Sub
            End If

            ' The lower bound converts the text with CDbl. The upper bound compares the box text
            ' with string entry 27740, and because both operands are strings, that comparison is
            ' done as text.
            b = (CDbl(HourMaskedTextBox.Text) < 0 Or HourMaskedTextBox.Text > Resources.StringTable.GetString(27740))
            If b Then
                c = _currentState = Resources.StringTable.GetString(7131)
                If c Then
                    MsgBox(Resources.StringTable.GetString(27745), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                Else
                    MsgBox(Resources.StringTable.GetString(27822), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                End If

                Exit Sub
            End If

            ' Comparing the text with the number 59 makes VB convert the text to a number. Valid
            ' minutes therefore run from 0 to 59.
            b = (CDbl(MinuteMaskedTextBox.Text) < 0 Or MinuteMaskedTextBox.Text > 59)
            If b Then
                c = _currentState = Resources.StringTable.GetString(7131)
                If c Then
                    MsgBox(Resources.StringTable.GetString(27893), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                Else
                    MsgBox(Resources.StringTable.GetString(27974), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                End If
                Exit Sub
            End If

            ' _lastDate holds Now.Date, so this compares by calendar day only. Any date before
            ' today is refused, whatever hour and minute were typed.
            b = (dataa.Date < _lastDate)
            If b Then
                c = _currentState = Resources.StringTable.GetString(7131)
                If c Then
                    MsgBox(Resources.StringTable.GetString(28069), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                Else
                    MsgBox(Resources.StringTable.GetString(28170), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                End If
                Exit Sub
            End If

            ' An entry for today with an hour earlier than the current hour is refused. For
            ' example, at 14:05 an entry for today at hour 13 stops here, hour 14 goes on to the
            ' minute check below, and hour 15 reaches the outer Else.
            b = (dataa.Date = _lastDate And CDbl(horaa) < _currentHour)
            If b Then
                c = _currentState = Resources.StringTable.GetString(7131)
                If c Then
                    MsgBox(Resources.StringTable.GetString(28267), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                Else
                    MsgBox(Resources.StringTable.GetString(28390), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                End If

                Exit Sub
            End If

            ' The entry is refused when the hour and minute boxes both equal the same string entry
            ' 18142. Focus goes to the minute box.
            b = (HourMaskedTextBox.Text = Resources.StringTable.GetString(18142) And MinuteMaskedTextBox.Text = Resources.StringTable.GetString(18142))
            If b Then
                c = _currentState = Resources.StringTable.GetString(7131)
                If c Then
                    MsgBox(Resources.StringTable.GetString(28501), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                Else
                    MsgBox(Resources.StringTable.GetString(28653), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                End If
                MinuteMaskedTextBox.Focus()
                Exit Sub
            End If

            ' The same day and the same hour mean only the minute decides. The minute must be at
            ' least _currentMinute, so the entry lies at least two minutes after the click.
            b = (dataa.Date = _lastDate And CDbl(horaa) = _currentHour)
            If b Then
                ' Continuing the 10:15 example, minutoo 16 gives 16 < 17 and is refused, while 17
                ' or more falls through to the storing branch.
                a = CDbl(minutoo) < _currentMinute
                If a Then
                    c = _currentState = Resources.StringTable.GetString(7131)
                    If c Then
                        MsgBox(Resources.StringTable.GetString(28839), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                    Else
                        MsgBox(Resources.StringTable.GetString(29031), MsgBoxStyle.Exclamation, Resources.StringTable.GetString(5308))
                    End If
                    MinuteMaskedTextBox.Focus()
                    Exit Sub
                ElseIf CDbl(minutoo) >= _currentMinute Then

                    ' A non-empty IdTextBox marks an existing record, which is updated; an empty
                    ' one leads to an insert. The two branches cover every value of the box.
                    If IdTextBox.Text <> "" Then

                        ' The record fields stidreg, sttarefa, stdata, sthora, stminuto and
                        ' stanexo are passed as they stand. This handler never assigns them.
                        ActualizaAgenda(stidreg, sttarefa, stdata, sthora, stminuto, stanexo)
                        If _currentState = Resources.StringTable.GetString(7131) Then
                            MsgBox(Resources.StringTable.GetString(29221), MsgBoxStyle.Information, Resources.StringTable.GetString(5308))
                        Else
                            MsgBox(Resources.StringTable.GetString(29256), MsgBoxStyle.Information, Resources.StringTable.GetString(5308))
                        End If

                        ' Fill reloads conagenda so the bound data reflects the stored change.
                        ' AddNew then makes a blank row current, and clearing IdTextBox ensures
                        ' the next click is treated as a new record rather than another update of
                        ' this one.
                        Me.ConagendaTableAdapter.Fill(Me.AgendaDataSet.conagenda)
                        Me.AgendaEntriesBindingSource.AddNew()
                        IdTextBox.Text = ""

                        ' Unchecking the picker means a following save meets the unchecked-date
                        ' checks at the top until a date is picked again.
                        DatePicker.Checked = False

                        ' The follow-up prompt appears only when the entry is dated today. Later
                        ' dates end here after the refresh, with no prompt and no change to the
                        ' other controls.
                        If dataa.Date = _lastDate Then
                            If _currentState = Resources.StringTable.GetString(7131) Then
                                ' Yes runs EliminarPassados and then ExecutarAgenda, switches to
                                ' edit mode, and leaves CancelButton as the only one of these
                                ' controls enabled. No re-enables RestartAgendaMenuItem and ends here.
                                If MsgBox(Resources.StringTable.GetString(29295), MsgBoxStyle.Information + MsgBoxStyle.YesNo, Resources.StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                                    EliminarPassados()
                                    ExecutarAgenda()
                                    SwitchToEditMode(sender, e)
                                    HelpAboutMenuItem.Enabled = False
                                    ToolsMenuItem.Enabled = False
                                    BrowseButton.Visible = False
                                    StartButton.Visible = False
                                    ApplyButton.Enabled = False
                                    CancelButton.Enabled = True
                                    InputTextBox.Enabled = False
                                Else
                                    RestartAgendaMenuItem.Enabled = True
                                    Exit Sub
                                End If
                            Else
                                ' In any state other than 7131, the same Yes/No sequence runs with
                                ' a different prompt text.
                                If MsgBox(Resources.StringTable.GetString(29557), MsgBoxStyle.Information + MsgBoxStyle.YesNo, Resources.StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                                    EliminarPassados()
                                    ExecutarAgenda()
                                    SwitchToEditMode(sender, e)
                                    HelpAboutMenuItem.Enabled = False
                                    ToolsMenuItem.Enabled = False
                                    BrowseButton.Visible = False
                                    StartButton.Visible = False
                                    ApplyButton.Enabled = False
                                    CancelButton.Enabled = True
                                    InputTextBox.Enabled = False
                                Else
                                    RestartAgendaMenuItem.Enabled = True
                                    Exit Sub

                                End If
                            End If

                        End If
                    ElseIf IdTextBox.Text = "" Then

                        ' The insert receives the same fields minus stidreg, since a new record
                        ' has no id yet.
                        RegistaAgenda(sttarefa, stdata, sthora, stminuto, stanexo)
                        If _currentState = Resources.StringTable.GetString(7131) Then

                            MsgBox(Resources.StringTable.GetString(29823), MsgBoxStyle.Information, Resources.StringTable.GetString(5308))
                        Else
                            MsgBox(Resources.StringTable.GetString(29854), MsgBoxStyle.Information, Resources.StringTable.GetString(5308))
                        End If


                        ' Only the insert path assigns _dbConnection to the table adapter before
                        ' Fill and calls FecharBD afterwards. The update path fills without
                        ' reassigning the connection.
                        ConagendaTableAdapter.Connection = _dbConnection
                        Me.ConagendaTableAdapter.Fill(Me.AgendaDataSet.conagenda)
                        Me.AgendaEntriesBindingSource.AddNew()
                        IdTextBox.Text = ""
                        ' FecharBD runs after the reload and the new blank row, so the adapter has
                        ' its data before this call.
                        FecharBD()
                        DatePicker.Checked = False
                        If dataa.Date = _lastDate Then

                            If _currentState = Resources.StringTable.GetString(7131) Then
                                ' On Yes, the insert path differs from the update path: it calls
                                ' AddNew and clears IdTextBox again after EliminarPassados and
                                ' before ExecutarAgenda. This leaves a fresh blank row current
                                ' when edit mode begins.
                                If MsgBox(Resources.StringTable.GetString(29887), MsgBoxStyle.YesNo + MsgBoxStyle.Information, Resources.StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                                    EliminarPassados()
                                    ' This repeat of AddNew after EliminarPassados gives a new
                                    ' blank current row before ExecutarAgenda runs.
                                    Me.AgendaEntriesBindingSource.AddNew()
                                    IdTextBox.Text = ""
                                    ExecutarAgenda()
                                    SwitchToEditMode(sender, e)
                                    HelpAboutMenuItem.Enabled = False
                                    ToolsMenuItem.Enabled = False
                                    BrowseButton.Visible = False
                                    StartButton.Visible = False
                                    ApplyButton.Enabled = False
                                    CancelButton.Enabled = True
                                    InputTextBox.Enabled = False
                                Else
                                    RestartAgendaMenuItem.Enabled = True
                                    Exit Sub
                                End If
                            Else

                                ' In any other state, this is the same Yes/No insert follow-up as
                                ' above with a different prompt text.
                                If MsgBox(Resources.StringTable.GetString(30129), MsgBoxStyle.YesNo + MsgBoxStyle.Information, Resources.StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                                    EliminarPassados()
                                    Me.AgendaEntriesBindingSource.AddNew()
                                    IdTextBox.Text = ""
                                    ExecutarAgenda()
                                    SwitchToEditMode(sender, e)
                                    HelpAboutMenuItem.Enabled = False
                                    ToolsMenuItem.Enabled = False
                                    BrowseButton.Visible = False
                                    StartButton.Visible = False
                                    ApplyButton.Enabled = False
                                    CancelButton.Enabled = True
                                    InputTextBox.Enabled = False
                                Else
                                    RestartAgendaMenuItem.Enabled = True
                                    Exit Sub
                                End If
                            End If
                        End If

                    End If

                End If

            Else
                ' This branch is reached when the date is after today, or when it is today with an
                ' hour later than the current one. No minute check is needed because the hour
                ' already lies ahead. For example, at 14:50 an entry for today at 15:00 is stored
                ' here, even though its minute is below _currentMinute.
                If IdTextBox.Text <> "" Then

                    ' The update sequence, messages and prompts match those in the same-hour
                    ' branch above.
                    ActualizaAgenda(stidreg, sttarefa, stdata, sthora, stminuto, stanexo)
                    If _currentState = Resources.StringTable.GetString(7131) Then
                        MsgBox(Resources.StringTable.GetString(29221), MsgBoxStyle.Information, Resources.StringTable.GetString(5308))
                    Else
                        MsgBox(Resources.StringTable.GetString(29256), MsgBoxStyle.Information, Resources.StringTable.GetString(5308))
                    End If
                    ' The reload, new blank row and cleared IdTextBox again set up the next click
                    ' as an insert.
                    Me.ConagendaTableAdapter.Fill(Me.AgendaDataSet.conagenda)
                    Me.AgendaEntriesBindingSource.AddNew()
                    IdTextBox.Text = ""

                    DatePicker.Checked = False
                    ' Again, only an entry dated today leads to the Yes/No prompt. Any later date
                    ' ends after the refresh.
                    If dataa.Date = _lastDate Then

                        If _currentState = Resources.StringTable.GetString(7131) Then
                            If MsgBox(Resources.StringTable.GetString(29295), MsgBoxStyle.Information + MsgBoxStyle.YesNo, Resources.StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                                EliminarPassados()
                                ExecutarAgenda()
                                SwitchToEditMode(sender, e)
                                HelpAboutMenuItem.Enabled = False
                                ToolsMenuItem.Enabled = False
                                BrowseButton.Visible = False
                                StartButton.Visible = False
                                ApplyButton.Enabled = False
                                CancelButton.Enabled = True
                                InputTextBox.Enabled = False
                            Else
                                RestartAgendaMenuItem.Enabled = True
                                Exit Sub

                            End If
                        Else

                            If MsgBox(Resources.StringTable.GetString(29557), MsgBoxStyle.Information + MsgBoxStyle.YesNo, Resources.StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                                EliminarPassados()
                                ExecutarAgenda()
                                SwitchToEditMode(sender, e)
                                HelpAboutMenuItem.Enabled = False
                                ToolsMenuItem.Enabled = False
                                BrowseButton.Visible = False
                                StartButton.Visible = False
                                ApplyButton.Enabled = False
                                CancelButton.Enabled = True
                                InputTextBox.Enabled = False
                            Else
                                RestartAgendaMenuItem.Enabled = True

                                Exit Sub
                            End If

                        End If
                    End If
                ElseIf IdTextBox.Text = "" Then

                    ' The insert sequence matches the same-hour branch above, including the extra
                    ' connection assignment, FecharBD and the repeated AddNew on Yes.
                    RegistaAgenda(sttarefa, stdata, sthora, stminuto, stanexo)
                    If _currentState = Resources.StringTable.GetString(7131) Then
                        MsgBox(Resources.StringTable.GetString(29823), MsgBoxStyle.Information, Resources.StringTable.GetString(5308))
                    Else
                        MsgBox(Resources.StringTable.GetString(29854), MsgBoxStyle.Information, Resources.StringTable.GetString(5308))
                    End If


                    ' The adapter is pointed at _dbConnection before Fill, as in the same-hour
                    ' insert path.
                    ConagendaTableAdapter.Connection = _dbConnection
                    Me.ConagendaTableAdapter.Fill(Me.AgendaDataSet.conagenda)
                    Me.AgendaEntriesBindingSource.AddNew()
                    IdTextBox.Text = ""
                    FecharBD()
                    DatePicker.Checked = False
                    ' In this branch, a date equal to today means the hour was later than the
                    ' current hour, so the prompt still concerns an entry due later today.
                    If dataa.Date = _lastDate Then
                        If _currentState = Resources.StringTable.GetString(7131) Then
                            If MsgBox(Resources.StringTable.GetString(29887), MsgBoxStyle.YesNo + MsgBoxStyle.Information, Resources.StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                                EliminarPassados()
                                Me.AgendaEntriesBindingSource.AddNew()
                                IdTextBox.Text = ""
                                ExecutarAgenda()
                                SwitchToEditMode(sender, e)
                                HelpAboutMenuItem.Enabled = False
                                ToolsMenuItem.Enabled = False
                                BrowseButton.Visible = False
                                StartButton.Visible = False
                                ApplyButton.Enabled = False
                                CancelButton.Enabled = True
                                InputTextBox.Enabled = False
                            Else
                                RestartAgendaMenuItem.Enabled = True
                                Exit Sub
                            End If
                        Else

                            If MsgBox(Resources.StringTable.GetString(30129), MsgBoxStyle.YesNo + MsgBoxStyle.Information, Resources.StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                                EliminarPassados()
                                Me.AgendaEntriesBindingSource.AddNew()
                                IdTextBox.Text = ""
                                ExecutarAgenda()
                                SwitchToEditMode(sender, e)
                                HelpAboutMenuItem.Enabled = False
                                ToolsMenuItem.Enabled = False
                                BrowseButton.Visible = False
                                StartButton.Visible = False
                                ApplyButton.Enabled = False
                                CancelButton.Enabled = True
                                InputTextBox.Enabled = False
                            Else
                                RestartAgendaMenuItem.Enabled = True
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End If

        Catch eBd As OleDb.OleDbException
            ' A database error shows its message, drops whichever item is current in
            ' AgendaEntriesBindingSource and leaves the connection closed.
            MessageBox.Show(eBd.Message, Resources.StringTable.GetString(30397), MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The checks also run inside the Try, so this removal happens wherever in the handler
            ' the database failure arose, including after AddNew has already made a blank row
            ' current.
            AgendaEntriesBindingSource.RemoveCurrent()
            If _dbConnection.State = ConnectionState.Open Then
                _dbConnection.Close()
            End If
            Exit Sub

        Catch e1 As Exception
            ' Any other exception gets the same cleanup with a different caption. That includes a
            ' failed Date conversion at the top or a CDbl on the hour or minute text.
            MessageBox.Show(e1.Message, Resources.StringTable.GetString(30442), MessageBoxButtons.OK, MessageBoxIcon.Error)
            AgendaEntriesBindingSource.RemoveCurrent()
            If _dbConnection.State = ConnectionState.Open Then
                _dbConnection.Close()
            End If
            Exit Sub
        End Try
    End Sub
End Class
End Namespace
