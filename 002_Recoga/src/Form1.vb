' Runs a voice-command window that turns recognized speech into actions. Most commands launch a
' program or resource string, one kills a launched process, and some ask for Yes/No confirmation
' before logging off or starting batch files. On load it reads resources\cache\objetivos.txt. The
' value "2" selects the System.Speech dictation engine plus resource-string labels, and anything
' else selects the GarleDex SREngine with two XML files. System.Speech results arrive in
' reconocedor_SpeechRecognized, while SREngine results reach handleResult through the delegate set
' in the constructor and are invoked onto setText. Load and FormClosing both read File_state to
' choose which engine to start and stop, so file() must run before either engine is touched.
Imports System.Speech
Imports System.Media
Imports GarleDex
Public Class Form1

    ''' <summary>
    ''' Form1_Load replaces this instance with a new engine when File_state is "2". That engine
    ''' raises the SpeechRecognized events, and FormClosing and the word-handler's confirmation
    ''' cases stop it.
    ''' </summary>
    Public _recognizer As New System.Speech.Recognition.SpeechRecognitionEngine

    Public Const EWX_LOGOFF As Integer = 0 'Cierre de la sesion

    ''' <summary>
    ''' Stays Nothing unless Form1_Load takes the non-"2" branch. setText and FormClosing call
    ''' stopRecognition on it, and any exception there is caught.
    ''' </summary>
    Dim recognizer As SREngine = Nothing
    ''' <summary>
    ''' Folder of the running executable. The settings file and both XML files are located relative
    ''' to it, but the batch files started later are not.
    ''' </summary>
    Dim reco_path As String = Application.StartupPath

    ''' <summary>
    ''' Holds the process started by the Navegador_PCR command so that Navegador_PCR_CLOSE can Kill
    ''' it. Until then it is a Process object that was never started.
    ''' </summary>
    Dim aux_p_navegador_pcr As New Process
    Dim aux_p_pc_suit As New Process
    Dim aux_p_personal As New Process
    Dim aux_p_regularizaine As New Process
    Dim aux_p_tareas As New Process
    Dim aux_p_twitter As New Process
    Dim aux_p_programador As New Process
    Dim aux_p_sms As New Process

    Dim aux_p_web_fin As New Process
    Dim aux_p_web_ranges As New Process

    Dim file_input As String = reco_path & "\resources\cache\objetivos.txt"

    ''' <summary>
    ''' Whole text of the settings file, compared with "2" by exact equality. A file holding "2"
    ''' followed by a line break therefore selects the SREngine branch. If the read fails, the value
    ''' stays Nothing.
    ''' </summary>
    Dim File_state As String

    ''' <summary>
    ''' SC_CLOSE is the window-menu command ID for Close, and MF_BYCOMMAND tells RemoveMenu to treat
    ''' its position argument as that ID rather than an index.
    ''' </summary>
    Const SC_CLOSE As Long = &HF060
    Const MF_BYCOMMAND As Long = &H0

    Public Declare Function ExitWindowsEx Lib "user32" Alias "ExitWindowsEx" (ByVal uFlags As Integer, ByVal dwReserved As Integer) As Integer
    Private Declare Function GetSystemMenu Lib "user32" _
            (ByVal hWnd As Integer, ByVal bRevert As Integer) _
            As Integer

    Private Declare Function RemoveMenu Lib "user32" _
            (ByVal hMenu As Integer,
            ByVal nPosition As Integer,
            ByVal wFlags As Integer) As Integer

    Public Sub New()
        Try
            InitializeComponent()
            ' Registers handleResult as the shared SREngine recognition callback before Load runs,
            ' so the engine started there has a target. A failure here, including in
            ' InitializeComponent, is only shown in a message box.
            SREngine.OnRecognition = New SREngine.OnRecognitionDele(AddressOf handleResult)
        Catch ex As Exception
            MsgBox("Error al iniciar: " & ex.Message)
        End Try
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Must come first: it sets File_state, which the branch below reads, and it may relabel
        ' the controls.
        file()

        ' Deleting Close from the system menu also disables the title-bar close button.
        RemoveXButton(Me.Handle)

        If File_state = "2" Then

            Try

                _recognizer = New Speech.Recognition.SpeechRecognitionEngine()
                ' Throws if there is no default audio input; the Catch reports it and no engine is
                ' left running.
                _recognizer.SetInputToDefaultAudioDevice()
                ' Create and load a dictation grammar.  
                _recognizer.LoadGrammar(New Speech.Recognition.DictationGrammar())
                ' Handles the SpeechRecognized event.

                AddHandler _recognizer.SpeechRecognized, AddressOf reconocedor_SpeechRecognized
                ' Multiple keeps recognizing after each result instead of stopping after the first
                ' phrase.
                _recognizer.RecognizeAsync(Speech.Recognition.RecognizeMode.Multiple)
                rtb_recog.AppendText("Base .Net Inicializado")

            Catch ex As Exception
                MsgBox("Abriendo archivo Gramática" & ex.Message)
            End Try
        Else

            Try
                ' Any File_state other than "2", including Nothing after a failed read, lands
                ' here. The engine is constructed with alrango.xml, loads gramatica.xml as its
                ' grammar, and only then starts.
                recognizer = New SREngine(reco_path & "\alrango.xml")
                recognizer.loadGrammar(reco_path & "\gramatica.xml")
                recognizer.startRecognition()
                rtb_recog.AppendText("Base Laps Inicializado")
            Catch ex As Exception
                MsgBox("Error inicializar LAPS " & ex.Message)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' GetSystemMenu with bRevert 0 returns the menu handle for modification. RemoveMenu then
    ''' deletes the entry whose command ID is SC_CLOSE, and its result (nonzero on success) is
    ''' returned.
    ''' </summary>
    Public Function RemoveXButton(ByVal iHWND As Integer) As Integer
        Dim iStyle As Integer
        iStyle = GetSystemMenu(iHWND, 0)
        Return RemoveMenu(iStyle, SC_CLOSE, MF_BYCOMMAND)
    End Function

    ''' <summary>
    ''' Repeats Load's File_state test to stop the engine that was started. If that engine is
    ''' missing, the exception is shown and closing still proceeds, because e.Cancel is never set.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If File_state = "2" Then
                _recognizer.RecognizeAsyncStop()
            Else
                recognizer.stopRecognition()
            End If


        Catch ex As Exception
            MsgBox("Error al salir de la aplicación:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the settings file and, only when its text is exactly "2", applies the resource strings
    ''' to the controls.
    ''' </summary>
    Private Sub file()

        Try
            File_state = My.Computer.FileSystem.ReadAllText(file_input)

            If File_state = "2" Then


                languaje_File()

            End If

        Catch ex As Exception
            MsgBox("Abriendo archivo" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Copies one resource string into the caption, both toggle buttons and each listed label. An
    ''' exception partway through leaves the assignments already made in place.
    ''' </summary>
    Private Sub languaje_File()
        Try


            Me.Text = My.Resources.Form1
            btabre.Text = My.Resources.btabre
            btfecha.Text = My.Resources.btfecha
            Label1.Text = My.Resources.Label1
            Label2.Text = My.Resources.Label2
            Label3.Text = My.Resources.Label3
            Label20.Text = My.Resources.Label20
            Label21.Text = My.Resources.Label21
            Label4.Text = My.Resources.Label4
            Label6.Text = My.Resources.Label6
            Label8.Text = My.Resources.Label8
            Label10.Text = My.Resources.Label10
            Label9.Text = My.Resources.Label9
            Label17.Text = My.Resources.Label17
            Label18.Text = My.Resources.Label18
            Label19.Text = My.Resources.Label19
            Label11.Text = My.Resources.Label11
            Label5.Text = My.Resources.Label5
            Label7.Text = My.Resources.Label7
            Label22.Text = My.Resources.Label22
            Label12.Text = My.Resources.Label12
            Label13.Text = My.Resources.Label13
            Label14.Text = My.Resources.Label14
            Label15.Text = My.Resources.Label15
            Label16.Text = My.Resources.Label16

        Catch ex As Exception
            MsgBox("Abriendo archivo" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shrinks the window to MinimumSize and swaps which toggle button is visible; btabre_Click
    ''' does the reverse with MaximumSize.
    ''' </summary>
    Private Sub btfecha_Click(sender As Object, e As EventArgs) Handles btfecha.Click
        Me.Size = Me.MinimumSize
        btfecha.Visible = False
        btabre.Visible = True
    End Sub

    Private Sub btabre_Click(sender As Object, e As EventArgs) Handles btabre.Click
        Me.Size = Me.MaximumSize
        btabre.Visible = False
        btfecha.Visible = True
    End Sub

    ''' <summary>
    ''' SREngine callback. It strips bracket and parenthesis characters from the utterance and hands
    ''' the result to setTextBoxText for matching.
    ''' </summary>
    Public Sub handleResult(ByVal result As GarleDex.RecoResult)
        Dim texto As String


        texto = result.getUtterance

        ' Square brackets and parentheses are removed so the utterance can be compared with the
        ' SR constants. For example, "[abc]" becomes "abc".
        Dim textomod As String = texto.Replace("[", "").Replace("]", "").Replace("(", "").Replace(")", "")

        setTextBoxText(textomod)
    End Sub

    ''' <summary>
    ''' Lets Invoke call setText with a single string argument.
    ''' </summary>
    Private Delegate Sub SetTextDelegate(ByVal texto As String)

    Public Sub setTextBoxText(ByVal texto As String)
        If rtb_recog.InvokeRequired Then

            Dim stcb As New SetTextDelegate(AddressOf setText)
            ' Invoke blocks the calling thread until setText finishes on the thread that owns
            ' rtb_recog, including while a confirmation box is open.
            Me.Invoke(stcb, New Object() {texto})
        End If


    End Sub


    ''' <summary>
    ''' Compares the whole cleaned utterance with each SR value using exact string equality, and the
    ''' first matching Case wins. For example, "(abc)" arrives as "abc" and matches only an SR value
    ''' equal to "abc". Each match echoes the text into rtb_recog before acting, and launch errors
    ''' fall into empty Catch blocks.
    ''' </summary>
    Public Sub setText(ByVal texto As String)
        Select Case texto
            Case SR.Navegador_PCR

                Try
                    rtb_recog.AppendText(texto & vbNewLine)
                    ' The returned Process is kept so the close case below can end it.
                    aux_p_navegador_pcr = System.Diagnostics.Process.Start(My.Resources.app_NavegadorPCrobot)
                Catch ex As Exception
                End Try
                Exit Sub
            Case SR.Navegador_PCR_CLOSE

                Try
                    rtb_recog.AppendText(texto & vbNewLine)
                    ' If the open command was never given, or the process has already exited, Kill
                    ' throws and the empty Catch ignores it.
                    aux_p_navegador_pcr.Kill()
                Catch ex As Exception
                End Try

                Exit Sub
            Case SR.PC_Suit

                Try

                    rtb_recog.AppendText(texto & vbNewLine)
                    aux_p_pc_suit = System.Diagnostics.Process.Start(My.Resources.app_PCSuitpad)
                Catch ex As Exception
                End Try
                Exit Sub

            Case SR.financiacion

                Try

                    rtb_recog.AppendText(texto & vbNewLine)

                    ' Passes the page resource as an argument to the app_Chrome resource, instead
                    ' of starting a single resource as most other cases do.
                    aux_p_web_fin = System.Diagnostics.Process.Start(My.Resources.app_Chrome, My.Resources.web_financiacion)
                Catch ex As Exception
                End Try

                Exit Sub

            Case SR.info_ranges

                Try

                    rtb_recog.AppendText(texto & vbNewLine)
                    aux_p_web_ranges = System.Diagnostics.Process.Start(My.Resources.app_Chrome, My.Resources.web_ranges)
                Catch ex As Exception
                End Try


                Exit Sub
            Case SR.personal

                Try
                    rtb_recog.AppendText(texto & vbNewLine)

                    aux_p_personal = System.Diagnostics.Process.Start(My.Resources.app_Windows_Explorer_personal)

                Catch ex As Exception
                End Try
                Exit Sub
            Case SR.Outlook_365
                Try
                    rtb_recog.AppendText(texto & vbNewLine)
                    aux_p_tareas = System.Diagnostics.Process.Start(My.Resources.web_office365_tareas)
                Catch ex As Exception
                End Try
                Exit Sub
            Case SR.Regularizaine

                Try
                    rtb_recog.AppendText(texto & vbNewLine)

                    aux_p_regularizaine = System.Diagnostics.Process.Start(My.Resources.web_leiaap)
                Catch ex As Exception
                End Try
                Exit Sub
            Case SR.twitter

                Try
                    rtb_recog.AppendText(texto & vbNewLine)
                    aux_p_twitter = System.Diagnostics.Process.Start(My.Resources.web_twitter)
                Catch ex As Exception
                End Try
                Exit Sub
            Case SR.Nucleo_activo
                Try

                    rtb_recog.AppendText(texto & vbNewLine)
                    aux_p_programador = System.Diagnostics.Process.Start(My.Resources.app_Chrome_programador)
                Catch ex As Exception
                End Try
                Exit Sub

            Case SR.sms

                Try

                    rtb_recog.AppendText(texto & vbNewLine)
                    aux_p_sms = System.Diagnostics.Process.Start(My.Resources.web_sms)
                Catch ex As Exception
                End Try

                Exit Sub

            Case SR.cerrar_sesion
                Dim resultado As MsgBoxResult
                rtb_recog.AppendText(texto & vbNewLine)
                ' vbSystemModal keeps the box above other windows. Any answer other than Yes
                ' leaves only the echoed text.
                resultado = MsgBox("¿Guardar sesión y Salir del Sistema?", vbYesNo + vbQuestion + vbSystemModal, "Saliendo")
                If resultado = MsgBoxResult.Yes Then
                    Try
                        ' Stops the SREngine instance, matching the path that reaches setText,
                        ' before the batch file runs.
                        recognizer.stopRecognition()
                        ' A relative name, so it is resolved from the current working directory
                        ' rather than reco_path.
                        System.Diagnostics.Process.Start("BRdc_SesingClose.bat")
                    Catch ex As Exception
                    End Try
                End If
                Exit Sub

            Case SR.apagar_sistema
                Dim resultado As MsgBoxResult
                rtb_recog.AppendText(texto & vbNewLine)
                resultado = MsgBox("¿Apagar el Sistema?", vbYesNo + vbQuestion + vbSystemModal, "Saliendo")
                If resultado = MsgBoxResult.Yes Then
                    Try
                        recognizer.stopRecognition()

                        ' With EWX_LOGOFF (0) and a reserved 0, this call logs the current user
                        ' off.
                        ExitWindowsEx(EWX_LOGOFF, 0)

                    Catch ex As Exception
                    End Try


                End If
                Exit Sub


            Case SR.dormir_sistema
                Dim resultado As MsgBoxResult
                rtb_recog.AppendText(texto & vbNewLine)
                resultado = MsgBox("¿Suspender Sistema?", vbYesNo + vbQuestion + vbSystemModal, "Saliendo")
                If resultado = MsgBoxResult.Yes Then

                    Try
                        recognizer.stopRecognition()
                        System.Diagnostics.Process.Start("BRdc_Dormir.bat")
                    Catch ex As Exception
                    End Try


                End If

                Exit Sub

            Case SR.reiniciar_sistema

                Dim resultado As MsgBoxResult
                rtb_recog.AppendText(texto & vbNewLine)
                resultado = MsgBox("¿Reiniciar Sistema?", vbYesNo + vbQuestion + vbSystemModal, "Saliendo")

                If resultado = MsgBoxResult.Yes Then

                    Try
                        ' Both batch files start without waiting, so they run at the same time.
                        ' Unlike the cases above, recognition is not stopped first.
                        System.Diagnostics.Process.Start("BRdc_Reiniciar.bat")
                        System.Diagnostics.Process.Start("BRdc_SesingClose.bat")
                    Catch ex As Exception
                    End Try

                End If
                Exit Sub

            Case SR.hibernar_sistema
                Dim resultado As MsgBoxResult
                rtb_recog.AppendText(texto & vbNewLine)
                resultado = MsgBox("¿Hibernar Sistema?", vbYesNo + vbQuestion + vbSystemModal, "Saliendo")

                If resultado = MsgBoxResult.Yes Then
                    Try
                        System.Diagnostics.Process.Start("BRdc_Hibernar.bat")
                    Catch ex As Exception
                    End Try

                End If

            ' Appends "Nada" with no line break, so consecutive misses run together on one line.
            Case Else
                rtb_recog.AppendText("Nada")

        End Select
    End Sub

    ''' <summary>
    ''' Checks each recognized word on its own against the SR values, in order. Launch cases and
    ''' Case Else exit the method, so usually only the first word is acted on. Example: for the
    ''' words "x" then a command word, "x" hits Case Else, "Nada" is written, and the command word
    ''' is never tested. Confirmation cases do not exit after a Yes or No, so the loop goes on to
    ''' the next word.
    ''' </summary>
    Private Sub reconocedor_SpeechRecognized(ByVal sender As Object, ByVal e As System.Speech.Recognition.SpeechRecognizedEventArgs) 'Funcion para recibir el texto reconocido. Tiene que casar con el evento handler


        For Each words As System.Speech.Recognition.RecognizedWordUnit In e.Result.Words


            Select Case words.Text

                Case SR.Navegador_PCR

                    Try
                        rtb_recog.AppendText(words.Text & vbNewLine)
                        aux_p_navegador_pcr = System.Diagnostics.Process.Start(My.Resources.app_NavegadorPCrobot)
                        ' Exit Sub is inside the Try, so if Process.Start throws the method does
                        ' not leave and the next word is tested.
                        Exit Sub

                    Catch ex As Exception



                    End Try
                Case SR.Navegador_PCR_CLOSE

                    Try
                        rtb_recog.AppendText(words.Text & vbNewLine)
                        aux_p_navegador_pcr.Kill()
                        Exit Sub

                    Catch ex As Exception



                    End Try
                Case SR.PC_Suit

                    Try
                        rtb_recog.AppendText(words.Text & vbNewLine)
                        aux_p_pc_suit = System.Diagnostics.Process.Start(My.Resources.app_PCSuitpad)
                        Exit Sub

                    Catch ex As Exception



                    End Try

                Case SR.financiacion

                    Try
                        rtb_recog.AppendText(words.Text & vbNewLine)
                        aux_p_web_fin = System.Diagnostics.Process.Start(My.Resources.app_Chrome, My.Resources.web_financiacion)
                        Exit Sub

                    Catch ex As Exception



                    End Try

                Case SR.info_ranges

                    Try
                        rtb_recog.AppendText(words.Text & vbNewLine)
                        aux_p_web_ranges = System.Diagnostics.Process.Start(My.Resources.app_Chrome, My.Resources.web_ranges)
                        Exit Sub

                    Catch ex As Exception



                    End Try

                Case SR.personal

                    Try
                        rtb_recog.AppendText(words.Text & vbNewLine)
                        aux_p_personal = System.Diagnostics.Process.Start(My.Resources.app_Windows_Explorer_personal)
                        Exit Sub

                    Catch ex As Exception



                    End Try
                Case SR.Outlook_365

                    Try
                        rtb_recog.AppendText(words.Text & vbNewLine)
                        aux_p_tareas = System.Diagnostics.Process.Start(My.Resources.web_office365_tareas)
                        Exit Sub

                    Catch ex As Exception



                    End Try
                Case SR.Regularizaine

                    Try
                        rtb_recog.AppendText(words.Text & vbNewLine)
                        aux_p_regularizaine = System.Diagnostics.Process.Start(My.Resources.web_leiaap)
                        Exit Sub

                    Catch ex As Exception



                    End Try

                Case SR.twitter

                    Try
                        rtb_recog.AppendText(words.Text & vbNewLine)
                        aux_p_twitter = System.Diagnostics.Process.Start(My.Resources.web_twitter)
                        Exit Sub

                    Catch ex As Exception



                    End Try
                Case SR.Nucleo_activo

                    Try
                        rtb_recog.AppendText(words.Text & vbNewLine)
                        aux_p_programador = System.Diagnostics.Process.Start(My.Resources.app_Chrome_programador)
                        Exit Sub

                    Catch ex As Exception



                    End Try

                Case SR.sms

                    Try
                        rtb_recog.AppendText(words.Text & vbNewLine)
                        aux_p_sms = System.Diagnostics.Process.Start(My.Resources.web_sms)
                        Exit Sub

                    Catch ex As Exception



                    End Try

                Case SR.cerrar_sesion
                    Dim resultado As MsgBoxResult
                    rtb_recog.AppendText(words.Text & vbNewLine)
                    resultado = MsgBox("¿Guardar sesión y Salir del Sistema?", vbYesNo + vbQuestion + vbSystemModal, "Saliendo")

                    ' This path stops _recognizer, the System.Speech engine raising this event,
                    ' not the SREngine used by setText.
                    If resultado = MsgBoxResult.Yes Then
                        Try
                            _recognizer.RecognizeAsyncStop()
                            System.Diagnostics.Process.Start("BRdc_SesingClose.bat")
                        Catch ex As Exception
                            Exit Sub
                        End Try

                    End If

                Case SR.apagar_sistema
                    Dim resultado As MsgBoxResult
                    rtb_recog.AppendText(words.Text & vbNewLine)
                    resultado = MsgBox("¿Apagar el Sistema?", vbYesNo + vbQuestion + vbSystemModal, "Saliendo")

                    If resultado = MsgBoxResult.Yes Then
                        Try
                            _recognizer.RecognizeAsyncStop()

                            ExitWindowsEx(EWX_LOGOFF, 0)


                        Catch ex As Exception
                            Exit Sub
                        End Try


                    End If

                Case SR.dormir_sistema
                    Dim resultado As MsgBoxResult
                    rtb_recog.AppendText(words.Text & vbNewLine)
                    resultado = MsgBox("¿Suspender el Sistema?", vbYesNo + vbQuestion + vbSystemModal, "Saliendo")

                    If resultado = MsgBoxResult.Yes Then

                        Try
                            _recognizer.RecognizeAsyncStop()
                            System.Diagnostics.Process.Start("BRdc_Dormir.bat")
                        Catch ex As Exception
                            Exit Sub
                        End Try

                    End If

                Case SR.reiniciar_sistema
                    Dim resultado As MsgBoxResult
                    rtb_recog.AppendText(words.Text & vbNewLine)
                    resultado = MsgBox("¿Reiniciar el Sistema?", vbYesNo + vbQuestion + vbSystemModal, "Saliendo")

                    If resultado = MsgBoxResult.Yes Then

                        Try
                            ' Same pair of batch files as the restart case in setText, also
                            ' without stopping recognition.
                            System.Diagnostics.Process.Start("BRdc_Reiniciar.bat")
                            System.Diagnostics.Process.Start("BRdc_SesingClose.bat")
                        Catch ex As Exception
                            Exit Sub
                        End Try

                    End If

                Case SR.hibernar_sistema
                    Dim resultado As MsgBoxResult
                    rtb_recog.AppendText(words.Text & vbNewLine)
                    resultado = MsgBox("¿Hibernar el Sistema?", vbYesNo + vbQuestion + vbSystemModal, "Saliendo")

                    If resultado = MsgBoxResult.Yes Then
                        Try
                            System.Diagnostics.Process.Start("BRdc_Hibernar.bat")

                        Catch ex As Exception
                            Exit Sub
                        End Try

                    End If

                Case Else
                    rtb_recog.AppendText("Nada")
                    Exit Sub

            End Select


        Next

    End Sub

End Class
