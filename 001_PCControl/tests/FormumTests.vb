Imports System.Reflection
Imports System.Windows.Forms
Imports PC_Control
Imports PC_Control.pccontrolDataSetTableAdapters

' The main window Formum behind the registration check: each test makes the window, drops its Load
' (the start, which the hidden strings stop at VerificaRegisto_Ocupado), points the program's
' folder and the database at a fresh folder and calls in where the start would.
Public Class FormumTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh folder per test object; it holds both the program's start files and the database.
    ''' </summary>
    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "pccontrol-formum-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _form As Formum

    ' Focus leaving the empty minutes box reads the hidden strings (HandleInputLostFocus); the
    ' message loop hands that to this handler instead of an error dialog.
    Shared Sub New()
        ' The shared constructor registers this handler once for the whole class; every exception
        ' the message loop routes here must be a TypeInitializationException, or the assertion
        ' fails.
        AddHandler Application.ThreadException, Sub(sender, e) Assert.IsType(Of TypeInitializationException)(e.Exception)
    End Sub

    Public Sub New()
        Directory.CreateDirectory(_folder)
        ' Set before the window is created, so that its adapters and the ones made by the tests
        ' use the same database.
        AppDomain.CurrentDomain.SetData("DataDirectory", _folder)
        _form = New Formum()
        ' Load is removed before Show, so showing the window does not run the start; RemoveHandler
        ' needs a delegate for the same method on the same instance, built here from the method's
        ' name.
        RemoveHandler _form.Load, CType([Delegate].CreateDelegate(GetType(EventHandler), _form, "HandleFormLoad"), EventHandler)
        ' The trailing separator is needed because the form appends file names straight to
        ' _baseDirectory (as with "Help\Index.html" below).
        SetField("_baseDirectory", _folder & Path.DirectorySeparatorChar)
        ' CriarFile runs only after _baseDirectory is set, so its files land in the test folder.
        _form.CriarFile()
        _form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _form.Dispose()
        AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
        Directory.Delete(_folder, True)
    End Sub

    Private Function GetField(ByVal name As String) As Object
        Return GetType(Formum).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(_form)
    End Function

    Private Sub SetField(ByVal name As String, ByVal value As Object)
        GetType(Formum).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).SetValue(_form, value)
    End Sub

    ' A WithEvents control: VB keeps it behind a property of the same name.
    Private Function Ctl(ByVal name As String) As Object
        ' DeclaredOnly limits the search to properties declared on Formum: CancelButton, for
        ' example, is also a property inherited from Form and must not be the one found.
        Return GetType(Formum).GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly).GetValue(_form)
    End Function

    Private Sub Run(ByVal name As String, ParamArray args() As Object)
        Try
            GetType(Formum).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(_form, args)
        Catch ex As TargetInvocationException
            ' Rethrowing the inner exception lets Assert.Throws see the method's own exception
            ' rather than TargetInvocationException.
            Throw ex.InnerException
        End Try
    End Sub

    ' Answers the next message boxes the window shows, in turn, as a user would click them.
    Private Shared Sub Answer(ParamArray results() As DialogResult)
        ' The results are used in the order given, one for each modal window that opens.
        Dim pending As New Queue(Of DialogResult)(results)
        Dim answered As Form = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       ' Each tick answers at most one modal window; remembering
                                       ' the last one answered keeps a window that is still
                                       ' closing from taking a second result.
                                       If open.Modal AndAlso open IsNot answered Then
                                           answered = open
                                           open.DialogResult = pending.Dequeue()
                                           ' Once every result is used, the timer disposes itself.
                                           If pending.Count = 0 Then timer.Dispose()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        ' Started before the click; its ticks arrive while the message box runs its own modal
        ' loop.
        timer.Start()
    End Sub

    Private Function FileText(ByVal name As String) As String
        Return File.ReadAllText(Path.Combine(_folder, name))
    End Function

    ' The agenda as the start loads it into the grid, through the window's own adapter.
    Private Sub FillAgenda()
        CType(Ctl("AgendaTableAdapter"), agendaTableAdapter).Fill(CType(Ctl("AgendaDataSet"), pccontrolDataSet).agenda)
    End Sub

    ' A minute later today, about an hour ahead (past 23:58 the test waits for the next day).
    Private Shared Function LaterToday() As Date
        ' Between 23:58 and midnight the test sleeps until just past midnight, so "today" cannot
        ' change while the test runs.
        If Now.Hour = 23 AndAlso Now.Minute >= 58 Then Threading.Thread.Sleep(Today.AddDays(1).AddSeconds(1) - Now)
        Dim due As Date = Now.AddMinutes(75)
        ' For example, at 22:30 the due time is 23:45 today; at 23:00 it would be 00:15 the next
        ' day, so 23:59 today is used instead.
        Return If(due.Date = Today, due, Today.AddMinutes(23 * 60 + 59))
    End Function

    ' The minutes the countdown counts to a time today, as the agenda reckons them.
    Private Shared Function MinutesTo(ByVal due As Date) As Integer
        Dim at As Date = Now
        ' Only hours and minutes count and seconds are ignored: from 10:20:50 to 11:35 gives (11 -
        ' 10) * 60 + 35 - 20 = 75.
        Return (due.Hour - at.Hour) * 60 + due.Minute - at.Minute
    End Function

    <Fact>
    Public Sub CriarFileCreatesTheStartFilesAndKeepsWhatIsThere()
        ' CriarFile writes each start file with its default content and creates the Backup folder.
        Assert.Equal("abrir", FileText("config.dat"))
        Assert.Equal("0", FileText("dia.dat"))
        Assert.Equal("", FileText("utiliza.dat"))
        Assert.Equal("", FileText("antigo.dat"))
        Assert.True(Directory.Exists(Path.Combine(_folder, "Backup")))
        File.WriteAllText(Path.Combine(_folder, "config.dat"), "on")
        ' A second CriarFile leaves the existing config.dat as it is.
        _form.CriarFile()
        Assert.Equal("on", FileText("config.dat"))
    End Sub

    <Fact>
    Public Sub TheStartStepsReadWhatTheFilesHold()
        File.WriteAllText(Path.Combine(_folder, "config.dat"), "on")
        ' instalado.dat exists with no content; apaga_instalado deletes it, and the second call,
        ' with no file left, must not fail.
        File.WriteAllText(Path.Combine(_folder, "instalado.dat"), "")
        File.WriteAllText(Path.Combine(_folder, "utiliza.dat"), "OUTRA")
        Run("LoadActivationState")
        _form.apaga_instalado()
        _form.apaga_instalado()
        _form.LeUtiliza()
        Assert.Equal("on", GetField("_currentState"))
        Assert.True(CType(Ctl("ImportMenuItem"), ToolStripMenuItem).Checked)
        Assert.False(CType(Ctl("ImportMenuItem"), ToolStripMenuItem).Enabled)
        Assert.Equal("File", CType(Ctl("FileMenuItem"), ToolStripMenuItem).Text)
        Assert.False(File.Exists(Path.Combine(_folder, "instalado.dat")))
        Assert.Equal("OUTRA", _form.utiliza)
        Assert.Equal(Environment.MachineName, GetField("_currentMode"))
    End Sub

    <Fact>
    Public Sub DiaFileCountsEachDayOnce()
        ' Dating dia.dat's last write to yesterday makes the first DiaFile count a new day, from
        ' "0" to "1"; the second call, on the same day, leaves it at "1".
        File.SetLastWriteTime(Path.Combine(_folder, "dia.dat"), Now.AddDays(-1))
        _form.DiaFile()
        _form.DiaFile()
        Assert.Equal("1", FileText("dia.dat"))
        ' sttemp holds today's date as text.
        Assert.Equal(Now.Date, CDate(_form.sttemp))
    End Sub

    <Fact>
    Public Sub TheStartStopsAtTheRegistrationCheck()
        _form.DiaFile()
        ' AbrirBD and FecharBD bracket the write; together they leave pccontrol.mdb in the folder
        ' and one datadel row holding today's date.
        _form.AbrirBD()
        _form.ActualizaDatadel(_form.sttemp)
        _form.FecharBD()
        Assert.True(File.Exists(Path.Combine(_folder, "pccontrol.mdb")))
        Dim adapter As New datadelTableAdapter()
        Dim data As New pccontrolDataSet()
        Assert.Equal(1, adapter.Fill(data.datadel))
        Assert.Equal(Now.Date, data.datadel.Rows(0)("deldia"))
        ' The check reads its query through the hidden strings, and stops there.
        Assert.Throws(Of TypeInitializationException)(Sub() _form.VerificaRegisto_Ocupado())
    End Sub

    <Fact>
    Public Sub EliminarPassadosDeletesTheEntriesThatArePast()
        Dim adapter As New agendaTableAdapter()
        adapter.Insert("Programa", "10", "00", Now.Date.AddDays(-1), Nothing)
        ' An entry at the current hour and minute counts as past, as does yesterday's; only
        ' tomorrow's entry remains.
        adapter.Insert("Programa", Now.Hour.ToString(), Now.Minute.ToString(), Now.Date, Nothing)
        adapter.Insert("Bloquear", "10", "00", Now.Date.AddDays(1), Nothing)
        _form.EliminarPassados()
        Dim data As New pccontrolDataSet()
        Assert.Equal(1, adapter.Fill(data.agenda))
        Assert.Equal("Bloquear", data.agenda.Rows(0)("tarefa"))
    End Sub

    <Fact>
    Public Sub RestartingTheAgendaClearsThePastAndRunsTheRest()
        Dim adapter As New agendaTableAdapter()
        adapter.Insert("Programa", "10", "00", Now.Date.AddDays(-1), Nothing)
        adapter.Insert("Bloquear", "10", "00", Now.Date.AddDays(1), Nothing)
        adapter.Fill(CType(GetType(Formum).GetProperty("AgendaDataSet", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(_form), pccontrolDataSet).agenda)
        Dim restart As ToolStripMenuItem = Ctl("RestartAgendaMenuItem")
        ' PerformClick does nothing on a disabled item, so the item is enabled first.
        restart.Enabled = True
        restart.PerformClick()
        ' With nothing due today, the window shrinks to its minimum size, shows the progress bar,
        ' disables the agenda menu and leaves the clock stopped, while yesterday's entry is
        ' deleted.
        Assert.Equal(_form.MinimumSize, _form.Size)
        Assert.True(CType(Ctl("LoadProgressBar"), ProgressBar).Visible)
        Assert.False(CType(Ctl("OpenAgendaMenuItem"), ToolStripMenuItem).Enabled)
        Assert.False(CType(Ctl("ClockTimer"), Timer).Enabled)
        Dim data As New pccontrolDataSet()
        Assert.Equal(1, adapter.Fill(data.agenda))
    End Sub

    <Fact>
    Public Sub RestartingTheAgendaCountsDownToTheNextEntryOfTodayAndLocksTheControls()
        Dim due As Date = LaterToday()
        Dim adapter As New agendaTableAdapter()
        ' Added out of order: the entry due is not the agenda's first row.
        adapter.Insert("Programa", "10", "00", Today.AddDays(-1), Nothing)
        adapter.Insert("Encerrar", due.Hour.ToString("00"), due.Minute.ToString("00"), Today, Nothing)
        FillAgenda()
        ' The start's blank row (HandleFormLoad) is there as well.
        CType(Ctl("AgendaEntriesBindingSource"), BindingSource).AddNew()
        Dim input As TextBox = Ctl("InputTextBox")
        Dim bar As ProgressBar = Ctl("LoadProgressBar")
        Dim clock As Timer = Ctl("ClockTimer")
        ' Browse moves onto the blank row before the restart.
        CType(Ctl("BrowseButton"), Button).PerformClick()
        ' Taken before the restart: a minute boundary may pass during the click, so the count lies
        ' between MinutesTo(due) taken afterwards and this value.
        Dim most As Integer = MinutesTo(due)
        CType(Ctl("RestartAgendaMenuItem"), ToolStripMenuItem).PerformClick()
        Dim left As Integer = CInt(input.Text)
        Assert.InRange(left, MinutesTo(due), most)
        Assert.True(clock.Enabled)
        ' The bar's maximum is the number of minutes left, and each tick steps it by one.
        Assert.Equal(left, bar.Maximum)
        Assert.Equal("Encerrar", CType(Ctl("ModeComboBox"), ComboBox).Text)
        Assert.False(CType(Ctl("ModeComboBox"), ComboBox).Enabled)
        Assert.False(CType(Ctl("ApplyButton"), Button).Enabled)
        Assert.False(CType(Ctl("RestartAgendaMenuItem"), ToolStripMenuItem).Enabled)
        Assert.True(CType(Ctl("CancelButton"), Button).Enabled)
        Dim data As New pccontrolDataSet()
        Assert.Equal(1, adapter.Fill(data.agenda))
        ' Calling the Tick handler directly stands for one minute passing: the text drops by one
        ' and the bar moves to 1.
        Run("ClockTimer_Tick", clock, EventArgs.Empty)
        Assert.Equal((left - 1).ToString(), input.Text)
        Assert.Equal(1, bar.Value)
    End Sub

    <Fact>
    Public Sub ALockBeforeAProgramShowsTheProgramsReminderAndCountsDown()
        Dim due As Date = LaterToday()
        Dim adapter As New agendaTableAdapter()
        adapter.Insert("Bloquear", due.Hour.ToString("00"), due.Minute.ToString("00"), Today, Nothing)
        adapter.Insert("Programa", "10", "05", Today.AddDays(1), Nothing)
        FillAgenda()
        CType(Ctl("BrowseButton"), Button).PerformClick()
        CType(Ctl("RestartAgendaMenuItem"), ToolStripMenuItem).PerformClick()
        Dim reminder As Reminder = Application.OpenForms.OfType(Of Reminder)().Single()
        ' The reminder names the day, the hour and then the minute as a number, so "05" reads as
        ' 5.
        Assert.Equal(Today.AddDays(1) & " às 10 minuto(s): 5 ", reminder.Controls(0).Text)
        Assert.True(CType(Ctl("ClockTimer"), Timer).Enabled)
        Assert.Equal("Bloquear", CType(Ctl("ModeComboBox"), ComboBox).Text)
        ' Read out, the reminder closes.
        Dim limit As Date = Now.AddSeconds(20)
        ' The reminder closes by itself; the loop pumps messages for up to twenty seconds while
        ' waiting.
        While Application.OpenForms.OfType(Of Reminder)().Any() AndAlso Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        Assert.Empty(Application.OpenForms.OfType(Of Reminder)())
    End Sub

    <Fact>
    Public Sub TheCountdownCountsMinutesAndFreesTheControlsAtItsEnd()
        Dim input As TextBox = Ctl("InputTextBox")
        Dim bar As ProgressBar = Ctl("LoadProgressBar")
        Dim clock As Timer = Ctl("ClockTimer")
        _form.minutodois()
        Assert.True(clock.Enabled)
        ' minutodois starts a two-minute countdown, so the bar's maximum is 2.
        Assert.Equal(2, bar.Maximum)
        CType(Ctl("BrowseButton"), Button).Visible = False
        Run("ClockTimer_Tick", clock, EventArgs.Empty)
        Assert.Equal("1", input.Text)
        Assert.Equal(1, bar.Value)
        ' At zero the selected action runs at once; its mode texts are hidden strings.
        Assert.Throws(Of TypeInitializationException)(Sub() Run("ClockTimer_Tick", clock, EventArgs.Empty))
        Assert.False(clock.Enabled)
        Assert.Equal("", input.Text)
        Assert.True(CType(Ctl("ApplyButton"), Button).Enabled)
        Assert.False(CType(Ctl("CancelButton"), Button).Enabled)
    End Sub

    <Fact>
    Public Sub DeletingTheSelectedEntryAsksAndDeletes()
        Dim adapter As New agendaTableAdapter()
        adapter.Insert("Bloquear", "10", "00", Now.Date.AddDays(1), Nothing)
        Dim data As New pccontrolDataSet()
        adapter.Fill(data.agenda)
        Dim id As TextBox = Ctl("IdTextBox")
        id.Text = data.agenda.Rows(0)("id").ToString()
        ' The delete acts on the entry named in IdTextBox and goes ahead only for the
        ' "Administrador" state.
        SetField("_currentState", "Administrador")
        Dim delete As Button = Ctl("DeleteEntryButton")
        ' No to the question leaves the entry in place.
        Answer(DialogResult.No)
        delete.PerformClick()
        Assert.Equal(1, adapter.Fill(data.agenda))
        ' Yes confirms, and OK answers the message that follows the delete.
        Answer(DialogResult.Yes, DialogResult.OK)
        delete.PerformClick()
        Assert.Equal(0, adapter.Fill(data.agenda))
        Assert.Equal("", id.Text)
    End Sub

    <Fact>
    Public Sub TheArchiveButtonOpensTheArchiveInPlaceOfTheWindowUntilItCloses()
        ' The window as the program runs it: My.Forms' MainWindow.
        Dim forms As Object = GetType(Formum).Assembly.GetType("My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        ' m_Formum is set to this test's window so that the archive button hides and shows this
        ' window, and it is cleared at the end so later tests do not reuse it.
        Dim mainWindow As FieldInfo = forms.GetType().GetField("m_Formum")
        mainWindow.SetValue(forms, _form)
        CType(Ctl("ArchiveButton"), Button).PerformClick()
        Dim archive As frmarquivo = Application.OpenForms.OfType(Of frmarquivo)().Single()
        Assert.True(archive.Visible)
        Assert.False(_form.Visible)

        ' Closing the archive brings the window back.
        archive.Close()
        Assert.True(_form.Visible)
        mainWindow.SetValue(forms, Nothing)
    End Sub

    <Fact>
    Public Sub TheDescriptionButtonOpensTheUsersDescriptionFile()
        ' Its folder (C:\USUARIOS\DESCRIÇÃO\<user>) is not on this machine: the start is refused.
        Assert.Throws(Of System.ComponentModel.Win32Exception)(Sub() CType(Ctl("DescriptionButton"), Button).PerformClick())
    End Sub

    <Fact>
    Public Sub NewEntryAndEditModeSwitchTheLayout()
        Dim picker As DateTimePicker = Ctl("DatePicker")
        ' The tools menu grows the window to its maximum size, with Save disabled until a date is
        ' chosen.
        CType(Ctl("ToolsMenuItem"), ToolStripMenuItem).PerformClick()
        Assert.Equal(_form.MaximumSize, _form.Size)
        Assert.False(CType(Ctl("SaveAgendaButton"), Button).Enabled)
        picker.Checked = True
        ' Checking the picker and choosing a future date enables Save.
        picker.Value = Now.AddDays(1)
        Assert.True(CType(Ctl("SaveAgendaButton"), Button).Enabled)
        ' Start returns the window to its minimum size and shows Browse again.
        CType(Ctl("StartButton"), Button).PerformClick()
        Assert.Equal(_form.MinimumSize, _form.Size)
        Assert.True(CType(Ctl("BrowseButton"), Button).Visible)
    End Sub

    <Fact>
    Public Sub ANewEntryFollowsTheStartsBlankRow()
        Dim adapter As New agendaTableAdapter()
        adapter.Insert("Bloquear", "10", "00", Now.Date.AddDays(1), Nothing)
        FillAgenda()
        ' The start adds a blank row (HandleFormLoad); "+" moves onto it and to a new one.
        CType(Ctl("AgendaEntriesBindingSource"), BindingSource).AddNew()
        CType(Ctl("BrowseButton"), Button).PerformClick()
        Assert.Equal(_form.MaximumSize, _form.Size)
        ' The new row's date starts at today.
        Assert.Equal(Now.Date, CType(Ctl("DatePicker"), DateTimePicker).Value.Date)
        Assert.True(CType(Ctl("RestartAgendaMenuItem"), ToolStripMenuItem).Enabled)
    End Sub

    <Fact>
    Public Sub TheVoiceProgramStartsAndEndsFromItsMenu()
        Dim item As ToolStripMenuItem = Ctl("VoiceProgramMenuItem")
        ' The first click starts Recoga.exe and keeps the Process in _runningProcess; the second
        ' ends it, and WaitForExit allows ten seconds for that.
        item.PerformClick()
        Dim voice As Process = GetField("_runningProcess")
        Assert.True(item.Checked)
        Assert.EndsWith("Recoga.exe", voice.StartInfo.FileName)
        item.PerformClick()
        Assert.True(voice.WaitForExit(10000))
        Assert.False(item.Checked)
    End Sub

    <Fact>
    Public Sub TheVoiceChoiceIsStoredForTheNextStart()
        Dim item As ToolStripMenuItem = Ctl("RecogMenuItem")
        ' Each click flips the stored choice and shows one message; Le_recoga reads it back, first
        ' "on" and then "off".
        Answer(DialogResult.OK)
        item.PerformClick()
        _form.Le_recoga()
        Assert.Equal("on", _form.recoga)
        Answer(DialogResult.OK)
        item.PerformClick()
        _form.Le_recoga()
        Assert.Equal("off", _form.recoga)
    End Sub

    <Fact>
    Public Sub TheProfileMenusStoreTheChoiceCopyItAndRestart()
        ' In the runner's test domain there is no entry assembly: Application.Restart refuses (the
        ' handler reports it) rather than start the runner again.
        Assert.Null(Reflection.Assembly.GetEntryAssembly())
        ' Yes confirms the switch, and OK answers the message shown after it.
        Answer(DialogResult.Yes, DialogResult.OK)
        CType(Ctl("ImportMenuItem"), ToolStripMenuItem).PerformClick()
        ' Import writes "on" to config.dat and senha.dat and switches the file menu to "File".
        Assert.Equal("on", FileText("config.dat"))
        Assert.Equal("on", FileText("senha.dat"))
        Assert.Equal("File", CType(Ctl("FileMenuItem"), ToolStripMenuItem).Text)
        Assert.False(CType(Ctl("ImportMenuItem"), ToolStripMenuItem).Enabled)
        Answer(DialogResult.Yes, DialogResult.OK)
        ' ExitMenuItem2 writes "abrir" back to senha.dat and restores "Arquivo" and the Import
        ' item.
        CType(Ctl("ExitMenuItem2"), ToolStripMenuItem).PerformClick()
        Assert.Equal("abrir", FileText("senha.dat"))
        Assert.Equal("Arquivo", CType(Ctl("FileMenuItem"), ToolStripMenuItem).Text)
        Assert.True(CType(Ctl("ImportMenuItem"), ToolStripMenuItem).Enabled)
    End Sub

    <Fact>
    Public Sub TheHelpPageShipsWhereTheHelpItemOpensIt()
        ' CriarFile's folder: the program's own (here the runner's), where the build copies the page.
        SetField("_baseDirectory", Path.GetDirectoryName(New Uri(GetType(Formum).Assembly.CodeBase).LocalPath) & Path.DirectorySeparatorChar)
        ' The path as OpenHelpPage builds it; MONO_IOMAP=all reads its backslash.
        Assert.Contains("<title>Ajuda</title>", File.ReadAllText(GetField("_baseDirectory") + "Help\Index.html"))
    End Sub

    <Fact>
    Public Sub TheTrayMenuHidesTheWindowAndTheTrayIconShowsIt()
        CType(Ctl("TrayHideMenuItem"), ToolStripMenuItem).PerformClick()
        Assert.False(_form.Visible)
        ' A left double click (clicks = 2) on the tray icon restores the window in Normal state.
        Run("ShowFromTray", Nothing, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Assert.True(_form.Visible)
        Assert.Equal(FormWindowState.Normal, _form.WindowState)
    End Sub

    <Fact>
    Public Sub ThePasswordPanelOpensAndCancels()
        Dim panel As Panel = Ctl("PasswordPanel")
        Dim note As TextBox = Ctl("PasswordTextBox")
        CType(Ctl("LoginMenuItem"), ToolStripMenuItem).PerformClick()
        Assert.True(panel.Visible)
        ' Any text typed into the box is cleared by Cancel.
        note.Text = "x"
        CType(Ctl("PasswordCancelButton"), Button).PerformClick()
        Assert.False(panel.Visible)
        Assert.Equal("", note.Text)
    End Sub
End Class
