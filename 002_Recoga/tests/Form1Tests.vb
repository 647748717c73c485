''' <summary>
''' Form1 as the program runs it, on a window thread, its input the lines the test speaks. Its data
''' files lie in a folder of their own (under the test runner the startup folder is the runner's),
''' the launch targets are scripts on PATH that write to a log, and the batch files in the working
''' folder do the same. Each message box the window opens gets the next of the test's answers.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' libc's dup copies a file descriptor and dup2 points one descriptor at another's file. The
    ''' power-command tests use them to send descriptor 2, standard error, to a file around one
    ''' call, then put the saved copy back.
    ''' </summary>
    Private Declare Function dup Lib "libc" (ByVal fd As Integer) As Integer
    Private Declare Function dup2 Lib "libc" (ByVal oldfd As Integer, ByVal newfd As Integer) As Integer

    ''' <summary>
    ''' The "N" format writes the Guid as 32 hex digits with no hyphens, so each test instance gets
    ''' a folder of its own. Dispose deletes that folder with everything in it.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "recoga-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly logFile As String = Path.Combine(dir, "log")
    ''' <summary>
    ''' Console input, the working folder and PATH belong to the whole process, so their values are
    ''' kept here for Dispose to put back before the next test.
    ''' </summary>
    Private ReadOnly stdin As TextReader = Console.In
    Private ReadOnly cwd As String = Environment.CurrentDirectory
    Private ReadOnly searchPath As String = Environment.GetEnvironmentVariable("PATH")
    ''' <summary>
    ''' A test fills this before it opens the window, and AnswerMessageBox takes one answer per box.
    ''' A box that appears when the queue is empty makes Dequeue throw InvalidOperationException on
    ''' the window thread.
    ''' </summary>
    Private ReadOnly answers As New Queue(Of DialogResult)
    ''' <summary>
    ''' This is the pipe's write end; Open makes its read end Console.In. AutoFlush sends each
    ''' spoken line through at once instead of leaving it in the writer's buffer.
    ''' </summary>
    Private ReadOnly microphone As New Pipes.AnonymousPipeServerStream(Pipes.PipeDirection.Out)
    Private ReadOnly speaker As New StreamWriter(microphone) With {.AutoFlush = True}
    Private asked As Integer

    Public Sub New()
        ' Open writes the mode file into resources/cache. The bin folder goes ahead of PATH below,
        ' so the logging scripts are found first.
        Directory.CreateDirectory(Path.Combine(dir, "resources", "cache"))
        Directory.CreateDirectory(Path.Combine(dir, "bin"))
        For Each name In {"gramatica.xml", "alrango.xml"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name), Path.Combine(dir, name))
        Next
        Dim scripts As New List(Of String)
        ' NavegadorPCrobot's script ends with exec sleep 30, which replaces the shell. The process
        ' Form1 starts therefore stays alive for the close-browser test to see and kill, while the
        ' other scripts exit as soon as they have logged.
        For Each name In {"chrome", "PCSuitpad", "explorer", "NavegadorPCrobot"}
            scripts.Add(Script(Path.Combine(dir, "bin", name), If(name = "NavegadorPCrobot", "exec sleep 30", "")))
        Next
        For Each name In {"BRdc_SesingClose.bat", "BRdc_Dormir.bat", "BRdc_Reiniciar.bat", "BRdc_Hibernar.bat"}
            scripts.Add(Script(Path.Combine(dir, name), ""))
        Next
        ' One chmod makes every script executable, and the wait ensures that happens before any
        ' test can launch one.
        Process.Start("chmod", "+x " & String.Join(" ", scripts)).WaitForExit()
        ' The folder goes in front, joined with a colon, so a name such as chrome or explorer
        ' resolves to its logging script before any real program.
        Environment.SetEnvironmentVariable("PATH", Path.Combine(dir, "bin") & ":" & searchPath)
        Environment.CurrentDirectory = dir
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposing the writer closes the pipe's write end, so a reader still on Console.In sees
        ' end of input instead of waiting.
        speaker.Dispose()
        Console.SetIn(stdin)
        Environment.CurrentDirectory = cwd
        Environment.SetEnvironmentVariable("PATH", searchPath)
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>A program that writes its name and arguments to the log.</summary>
    Private Function Script(ByVal file As String, ByVal rest As String) As String
        ' $* joins the arguments with spaces, so a program started with no arguments logs its name
        ' and a trailing space ("chrome "). With one argument it logs "chrome ", then the
        ' argument.
        IO.File.WriteAllText(file, "#!/bin/sh" & vbLf & "echo ""$(basename ""$0"") $*"" >> " & logFile & vbLf & rest & vbLf)
        Return file
    End Function

    Private Function Started() As List(Of String)
        If Not File.Exists(logFile) Then Return New List(Of String)
        Dim lines = File.ReadAllLines(logFile).ToList()
        ' Started programs append concurrently, so their order in the log is not fixed. An ordinal
        ' sort gives the tests one order, with capitals first: "PCSuitpad " sorts before "chrome
        ' ".
        lines.Sort(StringComparer.Ordinal)
        Return lines
    End Function

    ''' <summary>
    ''' The window thread, kept for the whole run: Mono's window synchronization context posts to
    ''' the thread that made the first one.
    ''' </summary>
    Private Shared ReadOnly windowThread As Control = StartWindowThread()

    ''' <summary>
    ''' This runs once, when the class is first used. The caller blocks until the thread has its
    ''' synchronization context and a control whose handle exists, so Invoke on the returned control
    ''' has a live message loop to post to.
    ''' </summary>
    Private Shared Function StartWindowThread() As Control
        Dim ready As New ManualResetEvent(False)
        Dim host As Control = Nothing
        Dim thread As New Thread(Sub()
                                     Try
                                         SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                                         host = New Control()
                                         ' Reading Handle makes the control create its window
                                         ' handle now, which Invoke needs to marshal calls to this
                                         ' thread.
                                         host.Handle.ToString()
                                     Finally
                                         ' Setting the event in Finally releases the caller even
                                         ' if creating the control fails; the returned control is
                                         ' then Nothing.
                                         ready.Set()
                                     End Try
                                     ' With no form, Application.Run pumps messages until the
                                     ' process ends. The thread is a background thread, so it does
                                     ' not keep the test process alive.
                                     Application.Run()
                                 End Sub)
        thread.IsBackground = True
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        ready.WaitOne()
        Return host
    End Function

    ''' <summary>Runs the body on the window thread, as on a program's main thread.</summary>
    Private Shared Sub OnWindowThread(ByVal body As Action)
        Dim failure As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        ' Invoke waits for the body to finish on the window thread but does not carry its
        ' exception back here, so the exception is captured inside.
        windowThread.Invoke(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                                End Try
                            End Sub)
        ' ExceptionDispatchInfo rethrows on the test's thread with the original stack trace, so a
        ' failed Assert is reported as the test's failure.
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>Creates the window on its files in the given mode and shows it (Form1_Load runs).</summary>
    Private Function Open(ByVal mode As String) As Form1
        Dim modeFile = Path.Combine(dir, "resources", "cache", "objetivos.txt")
        ' In these tests the mode file's text picks the path: "1" leads to "Base Laps
        ' Inicializado" and "2" to "Base .Net Inicializado".
        File.WriteAllText(modeFile, mode)
        ' Each Open reads from a new client end of the same pipe, so lines spoken by Say after
        ' this reach this window's Console.In.
        Console.SetIn(New StreamReader(New Pipes.AnonymousPipeClientStream(Pipes.PipeDirection.In, microphone.ClientSafePipeHandle)))
        Dim form As New Form1()
        ' reco_path and file_input are private. Setting them by reflection before Show means
        ' Form1_Load, which runs on Show, uses the test folder and mode file.
        GetType(Form1).GetField("reco_path", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(form, dir)
        GetType(Form1).GetField("file_input", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(form, modeFile)
        ' A Windows Forms timer ticks on the window thread and keeps ticking while a modal box
        ' runs its own loop, so it can answer the box that blocks the form.
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, AddressOf AnswerMessageBox
        timer.Start()
        AddHandler form.FormClosed, Sub() timer.Dispose()
        form.Show()
        Return form
    End Function

    ''' <summary>Speaks each line to the engine, once the window is open.</summary>
    Private Sub Say(ParamArray ByVal lines() As String)
        For Each line In lines
            speaker.WriteLine(line)
        Next
    End Sub

    Private Sub AnswerMessageBox(ByVal sender As Object, ByVal e As EventArgs)
        For Each box As Form In Application.OpenForms
            ' Any visible open form other than Form1 whose DialogResult is still None counts as an
            ' unanswered box. Setting DialogResult closes a modal form, and only one box is
            ' answered per tick.
            If TypeOf box IsNot Form1 AndAlso box.Visible AndAlso box.DialogResult = DialogResult.None Then
                asked += 1
                box.DialogResult = answers.Dequeue()
                Exit For
            End If
        Next
    End Sub

    Private Shared Function Lines(ByVal form As Form1) As String
        ' Dropping CR lets the expected texts use vbLf alone.
        Return form.Controls("rtb_recog").Text.Replace(vbCr, "")
    End Function

    ''' <summary>
    ''' The tests run on the window thread, so waiting must pump messages with DoEvents. Otherwise
    ''' results handed to that thread, the answering timer and the form's events would never run.
    ''' </summary>
    Private Shared Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 10) As Boolean
        Dim limit = DateTime.Now.AddSeconds(seconds)
        Do Until condition() OrElse DateTime.Now > limit
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        ' The condition is checked once more after the loop, so one met at the last moment still
        ' counts. After the limit passes the result is False.
        Return condition()
    End Function

    <Fact>
    Public Sub EngineMode_ConvertsGrammarAndHandsRecognizedPhraseToItsCommand()
        OnWindowThread(
            Sub()
                ' "hola" is outside the grammar: the engine gives no result. "qué haces" is in it but
                ' names no command.
                Dim form = Open("1")
                ' Input in mixed case is shown as the lower-case phrase. The two lines after it
                ' add only the final "Nada".
                Say("Comanda de Ferrer", "hola", "qué haces")

                Assert.True(WaitFor(Function() Lines(form).EndsWith("Nada")), Lines(form))
                ' The startup message has no line end, so the first recognized phrase follows it
                ' directly.
                Assert.Equal("Base Laps Inicializadocomanda de ferrer" & vbLf & "Nada", Lines(form))
                ' Mode "1" leaves a compiled grammar file beside gramatica.xml.
                Assert.True(File.Exists(Path.Combine(dir, "gramatica.xml.dfa")))
                Assert.Equal("Il Maggiordomo", form.Text)
                Assert.True(WaitFor(Function() Started().Count = 1))
                Assert.Equal({"NavegadorPCrobot "}, Started())
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub LaunchCommands_StartTheirTargetsWithTheirArguments()
        Dim phrases = {"paypal", "info ranges", "joker", "abrir explorador de archivos", "nucleo activo",
                       "moll de llevant", "leiaap", "twitter", "moll del racó"}
        OnWindowThread(
            Sub()
                Dim form = Open("1")
                Say(phrases)

                Assert.True(WaitFor(Function() Lines(form).EndsWith("moll del racó" & vbLf)), Lines(form))
                ' Each of the nine phrases is written back with a line end, in the order it was
                ' spoken.
                Assert.Equal("Base Laps Inicializado" & String.Join("", phrases.Select(Function(p) p & vbLf)), Lines(form))
                ' The web addresses go to the shell, which hands none on here; only the programs start.
                Assert.True(WaitFor(Function() Started().Count = 5))
                ' Five programs start from nine phrases; they are listed in Started's ordinal
                ' order, not launch order.
                Assert.Equal({"PCSuitpad ", "chrome ", "chrome https://ranges.example.com/", "chrome https://www.paypal.com/", "explorer "}, Started())
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub CloseCommand_KillsTheBrowserTheOpenCommandStarted()
        OnWindowThread(
            Sub()
                Dim form = Open("1")
                ' Before any open command there is nothing to kill: the line is still written.
                form.setText("cerrar navegador")
                form.setText("comanda de ferrer")
                ' The field is read after the open command, so it holds the NavegadorPCrobot
                ' process, asleep until the close command ends it.
                Dim browser = CType(GetType(Form1).GetField("aux_p_navegador_pcr", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form), Process)
                Assert.True(WaitFor(Function() Started().Count = 1))
                Assert.False(browser.HasExited)

                form.setText("cerrar navegador")

                ' This waits up to five seconds for the close command to end the process.
                Assert.True(browser.WaitForExit(5000))
                Assert.Equal("Base Laps Inicializadocerrar navegador" & vbLf & "comanda de ferrer" & vbLf & "cerrar navegador" & vbLf, Lines(form))
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub SessionAndPowerCommands_AskFirstThenRunTheirBatchFiles()
        Dim stderrFile = Path.Combine(dir, "stderr")
        OnWindowThread(
            Sub()
                ' There is one answer per confirmation box, in the order the boxes appear. The
                ' first No refuses the first hibernate command, so Hibernar.bat is logged once
                ' although the phrase is spoken twice.
                For Each answer In {DialogResult.No, DialogResult.Yes, DialogResult.Yes, DialogResult.Yes, DialogResult.Yes, DialogResult.Yes}
                    answers.Enqueue(answer)
                Next
                ' Suspending stops the engine: the line after it is not heard.
                Dim form = Open("1")
                Say("obradoiro washington", "obradoiro washington", "obradoiro camilo de josé cela", "obradoiro santa bárbara", "paypal")
                ' The test goes on only when four boxes have been answered and four starts are
                ' logged.
                Assert.True(WaitFor(Function() asked = 4 AndAlso Started().Count = 4), String.Join(",", Started()))
                ' The engine is stopped; the two commands that stop it first are handed on directly.
                Using capture As New FileStream(stderrFile, FileMode.Create)
                    ' Standard error is redirected only around the shutdown command. The test
                    ' reads the captured line after the window thread is done and the file is
                    ' closed.
                    Dim saved = dup(2)
                    dup2(capture.SafeFileHandle.DangerousGetHandle().ToInt32(), 2)
                    form.setText("obradoiro alvaro de luna")
                    dup2(saved, 2)
                End Using
                form.setText("salir del comando")

                ' Six boxes in all: four for the spoken commands and one each for the two commands
                ' handed on with setText.
                Assert.Equal(6, asked)
                Assert.Equal({"BRdc_Dormir.bat ", "BRdc_Hibernar.bat ", "BRdc_Reiniciar.bat ", "BRdc_SesingClose.bat ", "BRdc_SesingClose.bat "}, Started())
                Assert.Equal("Base Laps Inicializado" & String.Join("", {"obradoiro washington", "obradoiro washington", "obradoiro camilo de josé cela",
                    "obradoiro santa bárbara", "obradoiro alvaro de luna", "salir del comando"}.Select(Function(p) p & vbLf)), Lines(form))
                form.Close()
            End Sub)
        Assert.Equal("ExitWindowsEx requested: flags=0 reserved=0", File.ReadAllText(stderrFile).Trim())
    End Sub

    <Fact>
    Public Sub DotNetMode_TakesResourceTextsAndMatchesEachWord()
        OnWindowThread(
            Sub()
                ' A word that names no command ends its result with "Nada"; the next result is heard.
                Dim form = Open("2")
                ' The expected text shows that "hola paypal" gave only "Nada", and the log shows
                ' that paypal's target never started.
                Say("hola paypal", "joker")

                Assert.True(WaitFor(Function() Lines(form).EndsWith("joker" & vbLf)), Lines(form))
                Assert.Equal("Base .Net InicializadoNadajoker" & vbLf, Lines(form))
                Assert.True(WaitFor(Function() Started().Count = 1))
                Assert.Equal({"PCSuitpad "}, Started())
                ' Mode "2" shows English texts; in mode "1" the title is "Il Maggiordomo".
                Assert.Equal("The Butler", form.Text)
                Assert.Equal("To open a visual browser say 'Comanda de Ferrer'", form.Controls("Label20").Text)
                Assert.Equal("Open Panel", form.Controls("btabre").Text)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub DotNetMode_SessionAndPowerCommandsStopDictationAndRunTheirBatchFiles()
        Dim stderrFile = Path.Combine(dir, "stderr")
        OnWindowThread(
            Sub()
                For Each answer In {DialogResult.Yes, DialogResult.Yes, DialogResult.Yes}
                    answers.Enqueue(answer)
                Next
                Dim form = Open("2")
                ' Each command phrase as one recognized word unit, through the window's own handler.
                Dim handler = GetType(Form1).GetMethod("reconocedor_SpeechRecognized", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                ' The args wrap a result of one word unit holding the whole phrase. The private
                ' handler gets them with a Nothing sender, without any dictation.
                Dim hear = Sub(phrase As String) handler.Invoke(form, {Nothing, New Speech.Recognition.SpeechRecognizedEventArgs(
                    New Speech.Recognition.RecognitionResult({New Speech.Recognition.RecognizedWordUnit(phrase)}))})
                hear("salir del comando")
                hear("obradoiro santa bárbara")
                Using capture As New FileStream(stderrFile, FileMode.Create)
                    Dim saved = dup(2)
                    dup2(capture.SafeFileHandle.DangerousGetHandle().ToInt32(), 2)
                    hear("obradoiro alvaro de luna")
                    dup2(saved, 2)
                End Using

                Assert.Equal(3, asked)
                Assert.True(WaitFor(Function() Started().Count = 2))
                ' The three confirmed commands log two batch files; the shutdown command's only
                ' trace is the standard error line.
                Assert.Equal({"BRdc_Dormir.bat ", "BRdc_SesingClose.bat "}, Started())
                form.Close()
            End Sub)
        Assert.Equal("ExitWindowsEx requested: flags=0 reserved=0", File.ReadAllText(stderrFile).Trim())
    End Sub

    <Fact>
    Public Sub EngineResult_FromTheEngineThreadLosesItsBracketsAndParentheses()
        OnWindowThread(
            Sub()
                Dim form = Open("1")
                ' On the window thread itself handleResult hands nothing on.
                form.handleResult(New GarleDex.RecoResult("[joker]", 1))
                ' A separate thread calls handleResult as the engine would. Both the bracketed and
                ' the parenthesized form are written as the bare phrase.
                Dim engine As New Thread(Sub()
                                             form.handleResult(New GarleDex.RecoResult("[joker]", 1))
                                             form.handleResult(New GarleDex.RecoResult("(joker)", 1))
                                         End Sub)
                engine.Start()

                ' WaitFor pumps the window thread's messages while the engine thread's results are
                ' handed over, and stops once that thread has ended.
                Assert.True(WaitFor(Function() Not engine.IsAlive))
                Assert.Equal("Base Laps Inicializadojoker" & vbLf & "joker" & vbLf, Lines(form))
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub PanelButtons_WidenAndNarrowTheWindow()
        OnWindowThread(
            Sub()
                Dim form = Open("1")
                ' btabre widens the window and btfecha narrows it; each click shows the other
                ' button and hides the one clicked.
                Dim widen = CType(form.Controls("btabre"), Button), narrow = CType(form.Controls("btfecha"), Button)

                widen.PerformClick()
                Assert.Equal(form.MaximumSize, form.Size)
                Assert.True(narrow.Visible)
                Assert.False(widen.Visible)

                narrow.PerformClick()
                Assert.Equal(form.MinimumSize, form.Size)
                Assert.True(widen.Visible)
                Assert.False(narrow.Visible)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Closing_StopsTheEngine()
        Dim heard As New List(Of String)
        OnWindowThread(
            Sub()
                Dim form = Open("1")
                Say("joker")
                Assert.True(WaitFor(Function() Lines(form).EndsWith("joker" & vbLf)), Lines(form))

                form.Close()
                ' After Close, the engine's recognition callback is replaced, so any phrase still
                ' recognized lands in heard.
                GarleDex.SREngine.OnRecognition = Sub(r) heard.Add(r.getUtterance())
                Say("paypal")

                ' The two-second wait is expected to run out with nothing heard.
                Assert.False(WaitFor(Function() heard.Count > 0, 2))
            End Sub)
    End Sub

End Class
