Imports Resources

Namespace PC_Control
Partial Public Class Formum
    Inherits System.Windows.Forms.Form

#Region "Tempo"

    ''' <summary>
    ''' Handles both ApplyButton and CopyMenuItem, so either control runs the same checks and
    ''' actions. The branches are tested in order, and the first match wins: a missing attachment,
    ''' then a delay in InputTextBox, then EnableCheckBox, then AutoStartCheckBox with each radio
    ''' button, then the immediate action.
    ''' </summary>
    Private Sub RunSelectedAction(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyButton.Click, CopyMenuItem.Click
        ' These attachment checks come before the InputTextBox test, so an empty AttachmentTextBox
        ' blocks a delayed run as well as an immediate one. Only the exact empty string is
        ' rejected. Text that is only spaces passes and reaches Process.Start or Audio.Play
        ' unchanged.
        If ModeComboBox.Text = StringTable.GetString(10875) And AttachmentTextBox.Text = "" Then
            ' Every message box in this handler uses string 5308 as its caption. Example: with
            ' mode 10875 and an empty AttachmentTextBox, this warning appears and the handler
            ' ends. With the same mode and any text in the box, each of these seven attachment
            ' tests fails on its second half, and the click moves on to the InputTextBox test.
            MsgBox(StringTable.GetString(33489), MsgBoxStyle.Exclamation, StringTable.GetString(5308))
            AttachmentTextBox.Focus()
        ElseIf ModeComboBox.Text = StringTable.GetString(25540) And AttachmentTextBox.Text = "" Then
            ' 25540 goes through the same check as 10875, and when run at once both hand
            ' AttachmentTextBox to Process.Start with no arguments. Throughout this handler the
            ' modes come in pairs that take the same action and differ only in their message
            ' strings.
            MsgBox(StringTable.GetString(33588), MsgBoxStyle.Exclamation, StringTable.GetString(5308))
            AttachmentTextBox.Focus()
        ElseIf ModeComboBox.Text = StringTable.GetString(10904) And AttachmentTextBox.Text = "" Then
            ' 10904 and its partner 25565 pass the attachment to My.Computer.Audio.Play in the
            ' immediate group, so this check keeps an empty path from reaching that call. A path
            ' that is filled in but wrong is caught only later, by the Try around the play call.
            MsgBox(StringTable.GetString(33677), MsgBoxStyle.Exclamation, StringTable.GetString(5308))
            AttachmentTextBox.Focus()
        ElseIf ModeComboBox.Text = StringTable.GetString(25565) And AttachmentTextBox.Text = "" Then
            ' Only the box text differs among these seven checks. The style, the caption and the
            ' focus step are the same in each, and no control is enabled or disabled.
            MsgBox(StringTable.GetString(33790), MsgBoxStyle.Exclamation, StringTable.GetString(5308))
            AttachmentTextBox.Focus()
        ElseIf ModeComboBox.Text = StringTable.GetString(10911) And AttachmentTextBox.Text = "" Then
            ' Mode 10911 is the only one whose warning also depends on _currentState. 7131 picks
            ' one message, and any other value picks the other.
            If _currentState = StringTable.GetString(7131) Then
                MsgBox(StringTable.GetString(33885), MsgBoxStyle.Exclamation, StringTable.GetString(5308))
            Else
                MsgBox(StringTable.GetString(33990), MsgBoxStyle.Exclamation, StringTable.GetString(5308))
            End If
            ' Focus moves to the empty box so the user can type the path at once. Nothing else
            ' changes and no timer starts.
            AttachmentTextBox.Focus()
        ElseIf ModeComboBox.Text = StringTable.GetString(10936) And AttachmentTextBox.Text = "" Then
            ' 10936 and 25586 never start the attachment. When run at once, its text becomes the
            ' body of a message box. The empty string is still refused here, so that box is never
            ' shown with an empty body.
            MsgBox(StringTable.GetString(34097), MsgBoxStyle.Exclamation, StringTable.GetString(5308))
            AttachmentTextBox.Focus()
        ElseIf ModeComboBox.Text = StringTable.GetString(25586) And AttachmentTextBox.Text = "" Then
            ' From here on, every branch can rely on an attachment mode having at least one
            ' character in AttachmentTextBox.
            MsgBox(StringTable.GetString(34208), MsgBoxStyle.Exclamation, StringTable.GetString(5308))
            AttachmentTextBox.Focus()
        ElseIf InputTextBox.Text.Length > 0 Then
            ' Any text in InputTextBox, even one space, selects this delayed group, and
            ' EnableCheckBox, AutoStartCheckBox and the radio buttons are then never read.
            ' Example: with InputTextBox holding 10 and mode 10740, the prompt is string 34303,
            ' then 10, then 34360. A mode missing from this chain reaches the Else at its end,
            ' which only warns.
            If ModeComboBox.Text = StringTable.GetString(10740) Then
                ' The prompt is a prefix string, the user's InputTextBox text, then a suffix
                ' string. The style is YesNo (4) + Information (64) + SystemModal (4096) = 4164.
                ' SystemModal keeps the box above other windows. Answering No leaves the form
                ' exactly as it was.
                If MsgBox(StringTable.GetString(34303) + InputTextBox.Text + StringTable.GetString(34360), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    ' tempolivre runs before ClockTimer is enabled, so anything it sets up is
                    ' ready before the first tick.
                    tempolivre()
                    ' From here the action waits on ClockTimer. The form stays open and none of
                    ' the action code in the later branches runs now.
                    ClockTimer.Enabled = True
                    ' ApplyButton and CopyMenuItem both run this handler, so both are turned off.
                    ' If either stayed on, a second click would find InputTextBox still holding
                    ' text and the mode unchanged, ask again and call tempolivre a second time
                    ' while ClockTimer is already running.
                    ApplyButton.Enabled = False
                    CopyMenuItem.Enabled = False
                    ' PasteMenuItem and CancelButton stay enabled and are the only controls left
                    ' active. They are the way out of a countdown, because ApplyButton,
                    ' CopyMenuItem, ModeComboBox and InputTextBox are all locked below.
                    PasteMenuItem.Enabled = True
                    ' CancelButton is switched on here. Every immediate branch that re-enables
                    ' ApplyButton switches it off, and the EnableCheckBox group does not touch it.
                    CancelButton.Enabled = True
                    ' BrowseButton and StartButton are hidden rather than disabled. Any code that
                    ' ends the countdown must make them visible again.
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ' The Click events of ToolsMenuItem and HelpAboutMenuItem, like those of
                    ' BrowseButton and StartButton, run PrepareNewRecord and SwitchToEditMode,
                    ' which resize the form and flip those buttons. Disabling the two items and
                    ' hiding the two buttons keeps either layout change from running during the
                    ' countdown.
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ' With ModeComboBox locked, its Text stays equal to the mode the user just
                    ' confirmed for as long as the controls remain disabled.
                    ModeComboBox.Enabled = False
                    ' InputTextBox is disabled but not cleared, so the text shown in the
                    ' confirmation prompt stays in the box for the whole countdown.
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25325) Then
                ' Same sequence as the 10740 branch above, with this mode's prompt strings. Keep
                ' the list of locked controls the same in every branch, or one path will leave a
                ' control usable during the countdown.
                If MsgBox(StringTable.GetString(34383) + InputTextBox.Text + StringTable.GetString(34438), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    ' tempolivre takes no argument and is called the same way for every mode. This
                    ' handler never parses InputTextBox, so any entry, numeric or not, is shown in
                    ' the prompt as typed. From branch to branch only the prompt strings change,
                    ' plus the attachment controls in the attachment modes.
                    tempolivre()
                    ' Nothing in this handler ever turns ClockTimer off. It is only set to True,
                    ' and only in this group.
                    ClockTimer.Enabled = True
                    ' Every non-attachment branch in this group leaves the same ten controls in
                    ' the same states, so code that undoes the lock for one of these modes undoes
                    ' it for all of them.
                    ApplyButton.Enabled = False
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    CancelButton.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10771) Then
                ' The prompt suffix follows the mode: the 10xxx mode strings take suffix 34360 and
                ' the 25xxx ones take 34438. Two cases use 34438 with a 10xxx mode: 10936, and
                ' 10911 when _currentState is 7131. Example: 25325 with InputTextBox holding 5
                ' builds 34383, then 5, then 34438. The prefix string is different in every
                ' branch.
                If MsgBox(StringTable.GetString(34459) + InputTextBox.Text + StringTable.GetString(34360), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    ApplyButton.Enabled = False
                    ' From this branch on, CancelButton is set before CopyMenuItem and
                    ' PasteMenuItem instead of after them. The same ten controls still end in the
                    ' same states as in the two branches above.
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25348) Then
                ' When run at once, 25348 and 10771 start the file named by string 25815 and then
                ' close the form. In this group the same modes only call tempolivre and arm
                ' ClockTimer, like every other mode.
                If MsgBox(StringTable.GetString(34524) + InputTextBox.Text + StringTable.GetString(34438), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10788) Then
                ' 10788 and 25369, with 10771 and 25348, are the only modes accepted in the
                ' AutoStartCheckBox groups. In every path these two share one action and differ
                ' only in their prompt strings.
                If MsgBox(StringTable.GetString(34589) + InputTextBox.Text + StringTable.GetString(34360), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25369) Then
                ' For 25369, as for its partner 10788, the immediate start passes argument 36195,
                ' the EnableCheckBox start passes 25851, and each radio group passes its own
                ' string. None of those runs from this branch, which only arms the countdown.
                If MsgBox(StringTable.GetString(34650) + InputTextBox.Text + StringTable.GetString(34438), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10807) Then
                ' 10807 and 25384 are accepted only here and in the immediate group. With
                ' EnableCheckBox or AutoStartCheckBox checked they fall through to the warning at
                ' the end of that group. Example: 10807 with EnableCheckBox checked and
                ' InputTextBox empty shows 35649 or 35768 and starts nothing.
                If MsgBox(StringTable.GetString(34709) + InputTextBox.Text + StringTable.GetString(34360), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25384) Then
                ' 25384 mirrors 10807. When run at once, both start two files in sequence, 25862
                ' and then 25950, and then hide the form.
                If MsgBox(StringTable.GetString(34768) + InputTextBox.Text + StringTable.GetString(34438), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10826) Then
                ' 10826 and 25494 are the only modes the EnableCheckBox group runs without closing
                ' the form. In this delayed group they behave like every other mode.
                If MsgBox(StringTable.GetString(34825) + InputTextBox.Text + StringTable.GetString(34360), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25494) Then
                ' 25494 mirrors 10826. Its prompt differs from that of 10826 only in the prefix
                ' 34890 and the suffix 34438.
                If MsgBox(StringTable.GetString(34890) + InputTextBox.Text + StringTable.GetString(34438), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10843) Then
                ' 10843 and 25513 have no entry in the EnableCheckBox or AutoStartCheckBox groups.
                ' Their immediate run starts the file named by string 25950 with argument 25975
                ' and leaves the form visible.
                If MsgBox(StringTable.GetString(34953) + InputTextBox.Text + StringTable.GetString(34360), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25513) Then
                ' 25513 mirrors 10843. From the next branch on, the locked list grows by
                ' AttachmentTextBox and FirstButton.
                If MsgBox(StringTable.GetString(35010) + InputTextBox.Text + StringTable.GetString(34438), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10875) Then
                ' To get here AttachmentTextBox must hold text, because mode 10875 with an empty
                ' box was stopped by the first test in the handler. Nothing in this branch reads
                ' the path. It is only kept, locked, in the box.
                If MsgBox(StringTable.GetString(35063) + InputTextBox.Text + StringTable.GetString(34360), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                    ' Code that cancels a countdown has to re-enable these two as well, but only
                    ' the attachment modes disable them.
                    AttachmentTextBox.Enabled = False
                    FirstButton.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25540) Then
                ' When run at once, 25540 opens the attachment through the shell, exactly as 10875
                ' does.
                If MsgBox(StringTable.GetString(35144) + InputTextBox.Text + StringTable.GetString(34438), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                    AttachmentTextBox.Enabled = False
                    FirstButton.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10904) Then
                ' When run at once, 10904 plays the attachment as a sound, yet here it gets the
                ' same countdown and the same locked attachment controls as the modes that start a
                ' program.
                If MsgBox(StringTable.GetString(35213) + InputTextBox.Text + StringTable.GetString(34360), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                    AttachmentTextBox.Enabled = False
                    FirstButton.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25565) Then
                ' 25565, like 10904, is a sound mode when run at once. This delayed branch does
                ' not touch the sound file.
                If MsgBox(StringTable.GetString(35284) + InputTextBox.Text + StringTable.GetString(34438), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                    AttachmentTextBox.Enabled = False
                    FirstButton.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10911) And _currentState = StringTable.GetString(8602) Then
                ' 10911 reaches this branch or the next only when _currentState equals string 8602
                ' or 7131. Example: with text in both boxes and any other state, both tests fail,
                ' and the Else below shows 35768 because that state is not 7131 either.
                If MsgBox(StringTable.GetString(35359) + InputTextBox.Text + StringTable.GetString(34360), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                    AttachmentTextBox.Enabled = False
                    FirstButton.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10911) And _currentState = StringTable.GetString(7131) Then
                ' With state 7131 this mode's prompt uses suffix 34438 rather than 34360. 10911 is
                ' the only mode whose suffix depends on _currentState.
                If MsgBox(StringTable.GetString(35430) + InputTextBox.Text + StringTable.GetString(34438), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                    AttachmentTextBox.Enabled = False
                    FirstButton.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10936) Then
                ' When run at once, this mode only shows AttachmentTextBox in a message box, but
                ' here it goes through the same countdown lock as the modes that start a program.
                If MsgBox(StringTable.GetString(35501) + InputTextBox.Text + StringTable.GetString(34438), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                    AttachmentTextBox.Enabled = False
                    FirstButton.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25586) Then
                If MsgBox(StringTable.GetString(35586) + InputTextBox.Text + StringTable.GetString(34438), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    tempolivre()
                    ClockTimer.Enabled = True
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                    AttachmentTextBox.Enabled = False
                    FirstButton.Enabled = False
                End If
            Else
                ' Every group in this handler ends with this same two-way warning: 35649 when
                ' _currentState equals string 7131, and 35768 for any other state. Example: with
                ' text in InputTextBox and a mode text matching none of the listed strings, the
                ' click shows one of these and changes nothing else.
                If _currentState = StringTable.GetString(7131) Then
                    MsgBox(StringTable.GetString(35649), MsgBoxStyle.Exclamation, StringTable.GetString(5308))
                Else
                    MsgBox(StringTable.GetString(35768), MsgBoxStyle.Exclamation, StringTable.GetString(5308))
                End If
            End If
        ElseIf EnableCheckBox.Checked Then
            ' This group is reached only when InputTextBox is empty and no attachment test fired.
            ' Its branches act as soon as the user confirms. No timer is armed and tempolivre is
            ' not called anywhere in it. Example: mode 10740 asks 38868 and, on Yes, calls
            ' ExitWindowsEx and closes the form.
            If ModeComboBox.Text = StringTable.GetString(10740) Then
                ' The prompts in this group and in the groups below are single fixed strings.
                ' Unlike the delayed prompts, no user text is put into them.
                If MsgBox(StringTable.GetString(38868), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    ' The only difference from the immediate branch further down is the first
                    ' argument: 4 here, 0 there. Close follows at once, without checking the
                    ' return value.
                    ExitWindowsEx(EWX_FORCE, 0)
                    ' Close raises FormClosing, whose handler hides TrayIcon and closes the
                    ' database connection if it is still open.
                    Close()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25325) Then
                If MsgBox(StringTable.GetString(38949), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    ' 25325 shows its own confirmation, 38949, but then makes the same EWX_FORCE
                    ' call and the same Close as 10740.
                    ExitWindowsEx(EWX_FORCE, 0)
                    Close()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10771) Then
                If MsgBox(StringTable.GetString(39010), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    ' The Catch is empty, so if Process.Start throws, the form still closes. The
                    ' immediate branch below uses Exit Sub instead and keeps the form open.
                    Try
                        ' Process.Start takes the file name first and its argument string second.
                        ' 10771 and 25348 pass the same pair here, 25815 with 25840. The immediate
                        ' group gives the same file the argument 36046 instead.
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(25840))
                    Catch
                    End Try
                    Close()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25348) Then
                If MsgBox(StringTable.GetString(39099), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        ' 25348 starts exactly what 10771 starts and, like it, closes the form
                        ' even if the start threw.
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(25840))
                    Catch
                    End Try
                    Close()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10788) Then
                If MsgBox(StringTable.GetString(39158), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        ' 10788 and 25369 start the same file with argument 25851 in place of
                        ' 25840. The rest of the branch is unchanged.
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(25851))
                    Catch
                    End Try
                    Close()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25369) Then
                If MsgBox(StringTable.GetString(39243), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(25851))
                    Catch
                    End Try
                    Close()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10826) Then
                If MsgBox(StringTable.GetString(39296), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        ' The immediate group passes 25939 for these two modes as well. This is
                        ' the only pair whose EnableCheckBox argument equals its immediate one,
                        ' since 10771 and 10788 use different strings in each group.
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(25939))
                    Catch
                    End Try
                    ' For this action the form is not closed. ApplyButton is re-enabled and the
                    ' agenda calls run, so the user can pick another action afterwards.
                    ApplyButton.Enabled = True
                    ' EliminarPassados always runs before ExecutarAgenda, here and in every later
                    ' branch that calls them.
                    EliminarPassados()
                    ExecutarAgenda()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25494) Then
                If MsgBox(StringTable.GetString(39385), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(25939))
                    Catch
                    End Try
                    ' As in the 10826 branch, CancelButton is left as it was and the form is
                    ' neither closed nor hidden. The immediate branch for these modes turns
                    ' CancelButton off and hides the form.
                    ApplyButton.Enabled = True
                    EliminarPassados()
                    ExecutarAgenda()
                End If
            Else
                ' Modes such as 10807, 10843 and every attachment mode end here when
                ' EnableCheckBox is checked, because this group lists none of them.
                If _currentState = StringTable.GetString(7131) Then
                    MsgBox(StringTable.GetString(35649), MsgBoxStyle.Exclamation, StringTable.GetString(5308))
                Else
                    MsgBox(StringTable.GetString(35768), MsgBoxStyle.Exclamation, StringTable.GetString(5308))
                End If
            End If
        ElseIf AutoStartCheckBox.Checked And ThirdRadioButton.Checked Then
            ' The radio groups are tested in the order Third, Second, First, Fourth. If
            ' AutoStartCheckBox is checked but none of the four buttons is, every group misses and
            ' the click falls to the immediate group at the end. Example: AutoStartCheckBox and
            ' FirstRadioButton with mode 10771 skip the Third and Second groups, start 25815 with
            ' 38221 and call minutodois.
            If ModeComboBox.Text = StringTable.GetString(10771) Then
                ' Each AutoStartCheckBox group accepts only four modes: 10771 and 25348 share one
                ' argument, and 10788 and 25369 share another.
                If MsgBox(StringTable.GetString(37404), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        ' This is started before trinta is called and before the controls are
                        ' locked. A failure is swallowed and the lock still happens.
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(37493))
                    Catch
                    End Try
                    ' Unlike the InputTextBox path, ClockTimer is not enabled here. Whatever
                    ' happens next depends on trinta. The controls locked below match the delayed
                    ' path, without the attachment controls.
                    trinta()
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    ' InputTextBox is already empty whenever this group runs. Disabling it keeps
                    ' it empty while the other controls are locked.
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25348) Then
                If MsgBox(StringTable.GetString(37510), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        ' 25348 passes the same argument, 37493, as 10771 in this group.
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(37493))
                    Catch
                    End Try
                    trinta()
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10788) Then
                If MsgBox(StringTable.GetString(37597), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        ' 10788 and 25369 use 37682 with ThirdRadioButton. Across the radio groups
                        ' the argument pairs are 37493 and 37682, 37863 and 38042, 38221 and
                        ' 38406, then 38589 and 38772. The first of each pair is for 10771 and
                        ' 25348.
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(37682))
                    Catch
                    End Try
                    ' The helper depends only on the radio button (trinta, minuto, minutodois or
                    ' minutocinco). The Process.Start argument depends on both the radio button
                    ' and the mode pair.
                    trinta()
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25369) Then
                If MsgBox(StringTable.GetString(37699), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(37682))
                    Catch
                    End Try
                    trinta()
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            Else
                If _currentState = StringTable.GetString(7131) Then
                    MsgBox(StringTable.GetString(35649), MsgBoxStyle.Exclamation, StringTable.GetString(5308))
                Else
                    MsgBox(StringTable.GetString(35768), MsgBoxStyle.Exclamation, StringTable.GetString(5308))
                End If
            End If
        ElseIf AutoStartCheckBox.Checked And SecondRadioButton.Checked Then
            ' SecondRadioButton is tested only after the ThirdRadioButton group missed, so if both
            ' were checked the Third group would win.
            If ModeComboBox.Text = StringTable.GetString(10771) Then
                ' This box and the one for 25348 show the question icon, while the rest of this
                ' group shows Information.
                If MsgBox(StringTable.GetString(37780), MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        ' 37863 serves 10771 and 25348 in this group, in the same way as 37493
                        ' under ThirdRadioButton.
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(37863))
                    Catch
                    End Try
                    ' minuto takes the place of trinta for SecondRadioButton. Everything else in
                    ' the branch matches the ThirdRadioButton group, apart from the Process.Start
                    ' argument.
                    minuto()
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25348) Then
                If MsgBox(StringTable.GetString(37880), MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(37863))
                    Catch
                    End Try
                    minuto()
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10788) Then
                If MsgBox(StringTable.GetString(37963), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(38042))
                    Catch
                    End Try
                    minuto()
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25369) Then
                If MsgBox(StringTable.GetString(38059), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(38042))
                    Catch
                    End Try
                    minuto()
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            Else
                ' With mode 10740 this group, like the other three radio groups, always ends here,
                ' because no AutoStartCheckBox group lists that mode.
                If _currentState = StringTable.GetString(7131) Then
                    MsgBox(StringTable.GetString(35649), MsgBoxStyle.Exclamation, StringTable.GetString(5308))
                Else
                    MsgBox(StringTable.GetString(35768), MsgBoxStyle.Exclamation, StringTable.GetString(5308))
                End If
            End If
        ElseIf AutoStartCheckBox.Checked And FirstRadioButton.Checked Then
            ' Despite its name, FirstRadioButton is the third radio group tested, after Third and
            ' Second.
            If ModeComboBox.Text = StringTable.GetString(10771) Then
                If MsgBox(StringTable.GetString(38136), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        ' 38221 serves 10771 and 25348 under FirstRadioButton.
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(38221))
                    Catch
                    End Try
                    ' minutodois serves FirstRadioButton in the same way, with its own
                    ' Process.Start argument.
                    minutodois()
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25348) Then
                If MsgBox(StringTable.GetString(38240), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(38221))
                    Catch
                    End Try
                    minutodois()
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10788) Then
                If MsgBox(StringTable.GetString(38325), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        ' 38406 is the FirstRadioButton argument for 10788 and 25369.
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(38406))
                    Catch
                    End Try
                    minutodois()
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25369) Then
                If MsgBox(StringTable.GetString(38425), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(38406))
                    Catch
                    End Try
                    minutodois()
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            Else
                If _currentState = StringTable.GetString(7131) Then
                    MsgBox(StringTable.GetString(35649), MsgBoxStyle.Exclamation, StringTable.GetString(5308))
                Else
                    MsgBox(StringTable.GetString(35768), MsgBoxStyle.Exclamation, StringTable.GetString(5308))
                End If
            End If
        ElseIf AutoStartCheckBox.Checked And FourthRadioButton.Checked Then
            ' FourthRadioButton is the last group tested. If it misses too, the immediate group
            ' below handles the click.
            If ModeComboBox.Text = StringTable.GetString(10771) Then
                If MsgBox(StringTable.GetString(38504), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        ' 38589 is used here for 10771 and 25348, and 38772 below for 10788 and
                        ' 25369.
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(38589))
                    Catch
                    End Try
                    ' minutocinco serves FourthRadioButton in the same way.
                    minutocinco()
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25348) Then
                If MsgBox(StringTable.GetString(38608), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(38589))
                    Catch
                    End Try
                    minutocinco()
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10788) Then
                If MsgBox(StringTable.GetString(38691), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(38772))
                    Catch
                    End Try
                    minutocinco()
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25369) Then
                If MsgBox(StringTable.GetString(38791), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(38772))
                    Catch
                    End Try
                    minutocinco()
                    ApplyButton.Enabled = False
                    CancelButton.Enabled = True
                    CopyMenuItem.Enabled = False
                    PasteMenuItem.Enabled = True
                    BrowseButton.Visible = False
                    StartButton.Visible = False
                    ToolsMenuItem.Enabled = False
                    HelpAboutMenuItem.Enabled = False
                    ModeComboBox.Enabled = False
                    InputTextBox.Enabled = False
                End If
            Else
                If _currentState = StringTable.GetString(7131) Then
                    MsgBox(StringTable.GetString(35649), MsgBoxStyle.Exclamation, StringTable.GetString(5308))
                Else
                    MsgBox(StringTable.GetString(35768), MsgBoxStyle.Exclamation, StringTable.GetString(5308))
                End If
            End If
        Else
            ' This group is reached with InputTextBox empty, EnableCheckBox clear and no
            ' AutoStartCheckBox group matched. Like the delayed group, it accepts all twenty mode
            ' tests, with 10911 again split on _currentState 8602 and 7131. Example: mode 10843
            ' confirmed with 36612 starts 25950 with 25975, re-enables ApplyButton, turns
            ' CancelButton off and runs the agenda calls, while the form stays visible.
            If ModeComboBox.Text = StringTable.GetString(10740) Then
                If MsgBox(StringTable.GetString(35869), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    ' Same call as the EnableCheckBox path, but with 0 as the first argument
                    ' instead of 4.
                    ExitWindowsEx(EWX_LOGOFF, 0)
                    Close()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25325) Then
                ' 25325 shares this EWX_LOGOFF call with 10740. These two are the only modes that
                ' call ExitWindowsEx anywhere in this handler.
                If MsgBox(StringTable.GetString(35932), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    ExitWindowsEx(EWX_LOGOFF, 0)
                    Close()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10771) Then
                If MsgBox(StringTable.GetString(35975), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        ' If Process.Start throws, the handler returns before Close, so the user
                        ' stays on the form.
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(36046))
                    Catch
                        ' Nothing was changed before the start, so after Exit Sub the form, its
                        ' buttons and its fields are exactly as they were before the click, and
                        ' the user can try again.
                        Exit Sub
                    End Try
                    ' Close runs only after a successful start, so in this branch the FormClosing
                    ' handler runs only in that case.
                    Close()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25348) Then
                If MsgBox(StringTable.GetString(36063), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        ' 25348 follows 10771: the same file and argument, and the same Exit Sub
                        ' on a failed start.
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(36046))
                    Catch
                        Exit Sub
                    End Try
                    Close()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10788) Then
                If MsgBox(StringTable.GetString(36128), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        ' 10788 and 25369 start 25815 with 36195 here, where 10771 and 25348 above
                        ' use 36046.
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(36195))
                    Catch
                        Exit Sub
                    End Try
                    Close()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25369) Then
                If MsgBox(StringTable.GetString(36212), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(36195))
                    Catch
                        Exit Sub
                    End Try
                    Close()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10807) Then
                ' 10807 and 25384 are the only modes whose action starts two processes.
                If MsgBox(StringTable.GetString(36273), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        ' The two starts share one Try. If the first throws, the second is never
                        ' attempted and the agenda calls below are skipped.
                        Process.Start(StringTable.GetString(25862), StringTable.GetString(25887))
                        ' The second start names the file of string 25950, the same file the 10843
                        ' modes start, but with argument 36346 instead of 25975.
                        Process.Start(StringTable.GetString(25950), StringTable.GetString(36346))
                    Catch
                        Exit Sub
                    End Try
                    ' ApplyButton is re-enabled and CancelButton is disabled because nothing is
                    ' waiting on a timer after an immediate run.
                    ApplyButton.Enabled = True
                    CancelButton.Enabled = False
                    ' EliminarPassados and ExecutarAgenda run here only when both starts
                    ' succeeded.
                    EliminarPassados()
                    ExecutarAgenda()
                    ' The form is hidden rather than closed, so the process keeps running after
                    ' this action. The branches for 10843 and the attachment modes below leave it
                    ' visible.
                    Me.Hide()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25384) Then
                If MsgBox(StringTable.GetString(36415), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        ' 25384 repeats the 10807 sequence with its own confirmation string,
                        ' 36415.
                        Process.Start(StringTable.GetString(25862), StringTable.GetString(25887))
                        Process.Start(StringTable.GetString(25950), StringTable.GetString(36346))
                    Catch
                        Exit Sub
                    End Try
                    ApplyButton.Enabled = True
                    CancelButton.Enabled = False
                    EliminarPassados()
                    ExecutarAgenda()
                    Me.Hide()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10826) Then
                If MsgBox(StringTable.GetString(36476), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        ' For 10826 and 25494 this is the same file and argument as in the
                        ' EnableCheckBox group. What differs is the CancelButton change and the
                        ' Hide that follow.
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(25939))
                    Catch
                        Exit Sub
                    End Try
                    ApplyButton.Enabled = True
                    CancelButton.Enabled = False
                    EliminarPassados()
                    ExecutarAgenda()
                    Me.Hide()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25494) Then
                If MsgBox(StringTable.GetString(36547), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        Process.Start(StringTable.GetString(25815), StringTable.GetString(25939))
                    Catch
                        Exit Sub
                    End Try
                    ApplyButton.Enabled = True
                    CancelButton.Enabled = False
                    EliminarPassados()
                    ExecutarAgenda()
                    Me.Hide()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10843) Then
                ' Like the branches above, but with no Hide. The form stays on screen after the
                ' start.
                If MsgBox(StringTable.GetString(36612), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        ' 25950 gets argument 25975 here, while the 10807 modes give it 36346
                        ' after first starting 25862.
                        Process.Start(StringTable.GetString(25950), StringTable.GetString(25975))
                    Catch
                        Exit Sub
                    End Try
                    ApplyButton.Enabled = True
                    CancelButton.Enabled = False
                    EliminarPassados()
                    ExecutarAgenda()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25513) Then
                If MsgBox(StringTable.GetString(36683), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        Process.Start(StringTable.GetString(25950), StringTable.GetString(25975))
                    Catch
                        Exit Sub
                    End Try
                    ApplyButton.Enabled = True
                    CancelButton.Enabled = False
                    EliminarPassados()
                    ExecutarAgenda()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10875) Then
                ' The first tests guarantee that AttachmentTextBox is not empty here, but it is
                ' not checked to name an existing file. A path that cannot be opened throws inside
                ' the Try, and the form is left as it was.
                If MsgBox(StringTable.GetString(36740), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        ' The path goes straight to Process.Start with no arguments, so it is
                        ' opened through the shell association for its type rather than run as a
                        ' program. A path that cannot be started skips the agenda calls.
                        Process.Start(AttachmentTextBox.Text)
                    Catch
                        Exit Sub
                    End Try
                    ApplyButton.Enabled = True
                    CancelButton.Enabled = False
                    EliminarPassados()
                    ExecutarAgenda()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25540) Then
                If MsgBox(StringTable.GetString(36827), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        ' 25540 opens the attachment exactly as 10875 does, and a failed open
                        ' likewise returns before the follow-up steps.
                        Process.Start(AttachmentTextBox.Text)
                    Catch
                        Exit Sub
                    End Try
                    ApplyButton.Enabled = True
                    CancelButton.Enabled = False
                    EliminarPassados()
                    ExecutarAgenda()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10904) Then
                ' These two sound modes are the only ones that hand the attachment to a player
                ' rather than to Process.Start or a message box.
                If MsgBox(StringTable.GetString(36898), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        ' My.Computer.Audio.Play starts playback in the background by default and
                        ' returns at once, so the agenda calls run while the sound plays. A
                        ' missing or unplayable file throws and exits here.
                        My.Computer.Audio.Play(AttachmentTextBox.Text)
                    Catch
                        ' On a failed play the handler returns with ApplyButton and CancelButton
                        ' as they were.
                        Exit Sub
                    End Try
                    ApplyButton.Enabled = True
                    CancelButton.Enabled = False
                    EliminarPassados()
                    ExecutarAgenda()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25565) Then
                If MsgBox(StringTable.GetString(36975), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        ' 25565 plays the same way as 10904. Only the confirmation string, 36975,
                        ' differs.
                        My.Computer.Audio.Play(AttachmentTextBox.Text)
                    Catch
                        Exit Sub
                    End Try
                    ApplyButton.Enabled = True
                    CancelButton.Enabled = False
                    EliminarPassados()
                    ExecutarAgenda()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10911) And _currentState = StringTable.GetString(8602) Then
                ' This branch needs _currentState 8602 and the next needs 7131. The two run the
                ' same start and follow-up steps and differ only in the confirmation string.
                If MsgBox(StringTable.GetString(37052), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        ' The attachment text is passed as an argument to the program named by
                        ' string 1951, not started directly. As in the delayed path, this mode
                        ' also needs _currentState to match.
                        Process.Start(StringTable.GetString(1951), AttachmentTextBox.Text)
                    Catch
                        Exit Sub
                    End Try
                    ApplyButton.Enabled = True
                    CancelButton.Enabled = False
                    EliminarPassados()
                    ' For 10911 the follow-up steps are the same as for the other attachment
                    ' modes, and the form stays visible.
                    ExecutarAgenda()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10911) And _currentState = StringTable.GetString(7131) Then
                If MsgBox(StringTable.GetString(37133), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    Try
                        Process.Start(StringTable.GetString(1951), AttachmentTextBox.Text)
                    Catch
                        Exit Sub
                    End Try
                    ApplyButton.Enabled = True
                    CancelButton.Enabled = False
                    EliminarPassados()
                    ExecutarAgenda()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(10936) Then
                ' 10936 and 25586 neither start a process nor play a sound. The action is a
                ' message box whose body is the attachment text.
                If MsgBox(StringTable.GetString(37224), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    ' MessageTimer is enabled before the MsgBox, because that box blocks this
                    ' handler until it is dismissed. A Windows Forms timer keeps ticking while a
                    ' modal box is open, since its message loop still runs.
                    MessageTimer.Enabled = True
                    ' The array holds one string, 26028, and the box below has one button, since
                    ' its style adds no button flag to Information. Only this array is passed to
                    ' PatchMsgBox, with no handle or caption.
                    Dim aviso() As String = New String() {StringTable.GetString(26028)}
                    ' PatchMsgBox is given a one-element array just before the MsgBox call below.
                    ' Keep the two calls together and in this order.
                    MsgBoxButtonLabels.PatchMsgBox(aviso)
                    ' The user's attachment text itself is the message body. EliminarPassados and
                    ' ExecutarAgenda run only after this box is closed.
                    MsgBox(AttachmentTextBox.Text, MsgBoxStyle.Information, StringTable.GetString(5308))
                    ' There is no Try in this branch, so no Exit Sub can skip the follow-up steps
                    ' as in the start branches above. ApplyButton comes back on only after the
                    ' message box is dismissed.
                    ApplyButton.Enabled = True
                    CancelButton.Enabled = False
                    EliminarPassados()
                    ExecutarAgenda()
                End If
            ElseIf ModeComboBox.Text = StringTable.GetString(25586) Then
                If MsgBox(StringTable.GetString(37315), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.SystemModal, StringTable.GetString(5308)) = MsgBoxResult.Yes Then
                    ' Nothing in this handler turns MessageTimer off. It is still enabled when the
                    ' handler returns.
                    MessageTimer.Enabled = True
                    Dim aviso() As String = New String() {StringTable.GetString(26028)}
                    MsgBoxButtonLabels.PatchMsgBox(aviso)
                    ' Unlike the confirmation boxes, this box has no SystemModal flag.
                    MsgBox(AttachmentTextBox.Text, MsgBoxStyle.Information, StringTable.GetString(5308))
                    ApplyButton.Enabled = True
                    CancelButton.Enabled = False
                    EliminarPassados()
                    ExecutarAgenda()
                End If
            Else
                ' The click ends here only when none of the twenty mode tests in this group match,
                ' for example with a ModeComboBox text outside the list, or with 10911 and a state
                ' other than 8602 and 7131.
                If _currentState = StringTable.GetString(7131) Then
                    MsgBox(StringTable.GetString(35649), MsgBoxStyle.Exclamation, StringTable.GetString(5308))
                Else
                    MsgBox(StringTable.GetString(35768), MsgBoxStyle.Exclamation, StringTable.GetString(5308))
                End If
            End If
        End If
    End Sub
#End Region

End Class
End Namespace
