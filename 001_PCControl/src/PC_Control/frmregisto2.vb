Imports System.Data.OleDb
Imports System.Net
Namespace PC_Control
Public Class frmregisto2


#Region "Declarações"

    ''' <summary>
    ''' Win32 imports used by RemoveXButton; both the window handle and the menu handle are passed
    ''' as Integer.
    ''' </summary>
    Private Declare Function GetSystemMenu Lib "user32" (ByVal hwnd As Integer, ByVal bRevert As Integer) As Integer
    Private Declare Function RemoveMenu Lib "user32" (ByVal hMenu As Integer, ByVal nPosition As Integer, ByVal wFlags As Integer) As Integer
    ''' <summary>
    ''' SC_CLOSE is the system-menu command id of Close, and MF_BYCOMMAND makes RemoveMenu treat
    ''' nPosition as that command id rather than as a menu position.
    ''' </summary>
    Const SC_CLOSE As Long = &HF060
    Const MF_BYCOMMAND As Long = &H0&

    ''' <summary>
    ''' cn is bound to Logbook.mdb by AbrirBD and cnfile to registos.mdb by Abredois; both objects
    ''' are reused across calls, so each Open must be followed by a Close, because opening an
    ''' already open OleDbConnection throws.
    ''' </summary>
    Private cn As OleDbConnection = New OleDbConnection
    Private cnfile As OleDbConnection = New OleDbConnection
    Private sql As OleDbCommand
    Private cmd As OleDbCommand
    Private reader As OleDbDataReader
    Dim strSQL As String
    ''' <summary>
    ''' idchave, email, maquina, estado and idchave2 hold the IDchaves row found by
    ''' RegisterButton_Click; Actualizabase and the success branch read them afterwards, so the
    ''' lookup must run first.
    ''' </summary>
    Dim idchave As String
    Dim email As String
    Dim maquina As String
    Private estado As String
    Private stidchave As String
    Private stnome As String
    Private stemail As String
    Private stmaquina As String
    Private stestado As String
    ''' <summary>
    ''' stest holds the text of idioma.txt; the value "1" selects the alternate-language texts
    ''' throughout the form, and any other value, including Nothing, selects the English ones.
    ''' </summary>
    Dim stest As String
    Dim idchave2 As Integer
    Private stfilepath As String = Application.StartupPath
    ''' <summary>
    ''' The Windows user name is what gets stored as the machine value in both databases.
    ''' </summary>
    Private utilizador As String = My.User.Name
    Private stfile As String = stfilepath & "/idioma.txt"
#End Region


    ''' <summary>
    ''' Hides the close button, then starts ReadyTimer so the server check runs after the form has
    ''' appeared. If idioma.txt is missing or unreadable, the message box shows and stest stays
    ''' Nothing, so English texts are used.
    ''' </summary>
    Private Sub frmregisto2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RemoveXButton(Me.Handle)
        ReadyTimer.Enabled = True
        Try
            stest = My.Computer.FileSystem.ReadAllText(stfile)
            If (stest = "1") Then
                Traducao()
            End If
        Catch ex As Exception
            MsgBox("Un error a ocurrido \n " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Captions come from the resource strings, while the window title is a fixed literal; any
    ''' failure shows a message and keeps the designer captions.
    ''' </summary>
    Private Sub Traducao()
        Try
            RegisterButton.Text = Resources.RegistrationFormStrings.btreg
            CancelButton.Text = Resources.RegistrationFormStrings.btcancel
            OkButton.Text = Resources.RegistrationFormStrings.btok
            StatusLabel.Text = Resources.RegistrationFormStrings.lblestado
            KeyLabel.Text = Resources.RegistrationFormStrings.lblchave
            Me.Text = "Register "
        Catch ex As Exception
            MsgBox("Un error a ocurrido *****" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deleting the Close entry from the window's system menu also disables the title-bar X, so the
    ''' form is left through Cancel, OK or the exits inside RegisterButton_Click. RemoveMenu's zero
    ''' or nonzero result is returned but Load ignores it.
    ''' </summary>
    Public Function RemoveXButton(ByVal iHWND As Integer) As Integer
        'remove the X button on the form
        Dim hMenu As Integer
        hMenu = GetSystemMenu(iHWND, 0)
        Return RemoveMenu(hMenu, SC_CLOSE, MF_BYCOMMAND)
    End Function


    ''' <summary>
    ''' Disabling the timer before the call makes it fire only once per Load, so the download runs a
    ''' single time.
    ''' </summary>
    Private Sub ReadyTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadyTimer.Tick
        ReadyTimer.Enabled = False
        Criadiretoria()
    End Sub

    ''' <summary>
    ''' Plays suc.wav from the startup folder; My.Computer.Audio.Play throws if the file is missing,
    ''' so callers run it inside their Try blocks.
    ''' </summary>
    Public Sub tocasuccess()
        Dim path As String
        path = System.Windows.Forms.Application.StartupPath
        My.Computer.Audio.Play(path & "/suc.wav")
    End Sub

    Public Sub tocaerro()
        Dim path As String
        path = System.Windows.Forms.Application.StartupPath
        My.Computer.Audio.Play(path & "/error.wav")
    End Sub

    Public Sub Abredois()
        ' Callers must close cnfile after use, because Actualizabase and RegisterButton_Click each
        ' call Abredois on the same connection object.
        cnfile.ConnectionString = "provider=microsoft.jet.OLEDB.4.0;Data Source=" & System.Windows.Forms.Application.StartupPath & "/registos.mdb;"
        cnfile.Open()
    End Sub

    Public Sub AbrirBD()
        cn.ConnectionString = "provider=microsoft.jet.OLEDB.4.0;Data Source=" & System.Windows.Forms.Application.StartupPath & "/Logbook.mdb"
        cn.Open()

    End Sub


    ''' <summary>
    ''' All five parameters are overwritten at once from the form fields, so the inserted row always
    ''' reflects the last IDchaves lookup: nome gets idchave (the Idcodigo column), maquina gets the
    ''' Windows user name, and estado is the literal "Register ok".
    ''' </summary>
    Sub Actualizabase(ByVal stidchave As String, ByVal stnome As String, ByVal stemail As String, ByVal stmaquina As String, ByVal stestado As String)
        Try
            stidchave = CStr(idchave2)
            stnome = idchave
            stemail = email
            stmaquina = utilizador
            stestado = "Register ok"


            ' Jet binds ? placeholders by position, so the AddWithValue calls below must follow
            ' this column order; the @names are not used for matching.
            strSQL = "Insert into users ([nome],[email],[maquina],[estado],[Idcodigo]) values (?,?,?,?,?)"
            Abredois()

            cmd = New OleDbCommand(strSQL, cnfile)
            cmd.CommandType = CommandType.Text
            ' If(x, "") turns a Nothing field into an empty string, so a value missing from the
            ' lookup inserts "" instead of an unbound parameter.
            cmd.Parameters.AddWithValue("@nome", If(stnome, ""))
            cmd.Parameters.AddWithValue("@email", If(stemail, ""))
            cmd.Parameters.AddWithValue("@maquina", If(stmaquina, ""))
            cmd.Parameters.AddWithValue("@estado", If(stestado, ""))
            cmd.Parameters.AddWithValue("@Idcodigo", CStr(idchave2))
            Dim exe As Int32 = cmd.ExecuteNonQuery()
            cnfile.Close()
        Catch ex As Exception
            ' The error is shown and swallowed, so RegisterButton_Click continues with the uploads
            ' and the Logbook update even when this insert failed.
            MsgBox(ex.Message & "Ocora un error porfavor tente mais tarde", MsgBoxStyle.Critical, "Error")
            cnfile.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Downloads BackupSettings.zalraro into the startup folder as a server check. Only after a
    ''' successful download are the key label, text box and buttons revealed; any download exception
    ''' shows a message and ends the application.
    ''' </summary>
    Private Sub Criadiretoria()
        Dim clientDownload As New WebClient()
        ' These SaveFileDialog objects are never shown; they only carry a FileName and, in
        ' InitialDirectory, the full file path.
        Dim savefiles As New SaveFileDialog()
        Dim save As New SaveFileDialog()
        savefiles.FileName = "BackupSettings.zalraro"
        ' InitialDirectory holds the complete target path, for example the startup folder +
        ' "/BackupSettings.zalraro", which DownloadFile writes to and the other handlers later
        ' delete.
        savefiles.InitialDirectory = stfilepath & "/" & savefiles.FileName

        Dim linkToFile As String = "http://files.example/downloads/" & savefiles.FileName

        Try
            clientDownload.DownloadFile(linkToFile, savefiles.InitialDirectory)
        Catch ex As Exception
            If (stest = "1") Then
                MsgBox("Stāla kontrolē nav atrasts internet sadalījuma punkts, lūdzu restartējiet to. \n", MsgBoxStyle.Exclamation, "Error")
            Else
                MsgBox("Zalraro Connect critical error - code 993 ,send a screenshot to support@example.com", MsgBoxStyle.Exclamation, "Error")
            End If
            ' Application.Exit only starts the shutdown and returns, so Exit Sub is needed to stop
            ' the controls below from being revealed.
            Application.Exit()
            Exit Sub
        End Try
        WaitPictureBox.Visible = False
        If (stest = "1") Then
            StatusLabel.Text = "Verificacion servidor ok"
        Else
            StatusLabel.Text = "Server verification ok"
        End If


        StatusLabel.ForeColor = Color.Red
        KeyLabel.Visible = True
        KeyTextBox.Visible = True
        RegisterButton.Visible = True
        CancelButton.Visible = True
        KeyTextBox.Focus()

    End Sub

    ''' <summary>
    ''' Validates the key, then looks it up in IDchaves. A row whose estado is "disponibel" leads to
    ''' a local insert, two uploads, marking the code as used in Logbook.mdb and unlocking
    ''' MainWindow; an unknown key returns for another try, and any other state quits the
    ''' application.
    ''' </summary>
    Private Sub RegisterButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterButton.Click
        Dim chavestringhora As String
        Dim chave As String
        chave = KeyTextBox.Text

        Dim clientDownload As New WebClient()
        Dim savefiles As New SaveFileDialog()
        Dim savefilechave As New SaveFileDialog()

        Dim savedatenow As New SaveFileDialog()
        savefiles.FileName = "BackupSettings.zalraro"
        savefilechave.FileName = "chave.txt"
        ' dd is the current local time truncated to whole seconds.
        Dim dd As New DateTime(Now.Year, Date.Today.Month, Date.Today.Day, DateTime.Now.Hour, DateTime.Now.Minute, DateTime.Now.Second)

        chavestringhora = dd.ToString("yyyymmdd") & "Sign-On.txt"
        savedatenow.FileName = chavestringhora

        savedatenow.InitialDirectory = stfilepath & savedatenow.FileName
        savefiles.InitialDirectory = stfilepath & "/" & savefiles.FileName
        ' The second upload sends a chave.txt expected under the Backupdefile subfolder of the
        ' startup folder. The WriteAllText call later uses a relative "chave.txt", which resolves
        ' against the current working directory instead.
        savefilechave.InitialDirectory = stfilepath & "/Backupdefile/" & savefilechave.FileName

        Dim linkToFile As String = "http://files.example/downloads" & savefiles.FileName
        Dim linkToFilechave As String = "http://files.example/downloads" & savedatenow.FileName

        ' Only exactly 10 characters pass, so both 9 and 11 show the message; KeyPress blocks
        ' letters but not every other character, so this check is still needed.
        If (KeyTextBox.Text.Length < 10 Or KeyTextBox.Text.Length > 10) Then
            If (stest = "1") Then
                MsgBox("Nepareizi numeri. Tie ir izveidoti no 10 cipariem. Lūdzu ievadiet aktivizācijā kodu.", MsgBoxStyle.Exclamation, "Error")
            Else
                MsgBox("Wrong number. They are created from 10 numbers. Please enter the activation code.", MsgBoxStyle.Exclamation, "Error")
            End If
            KeyTextBox.Focus()
            tocaerro()
            Exit Sub
        Else
            Try
                Abredois()
                strSQL = "SELECT * FROM IDchaves WHERE Codigo=?"
                cmd = New OleDbCommand(strSQL, cnfile)
                cmd.CommandType = CommandType.Text
                cmd.Parameters.AddWithValue("@Codigo", chave)
                reader = cmd.ExecuteReader()
                ' Only the first matching row is read; HasRows reports whether the query matched
                ' any row at all.
                reader.Read()
                If reader.HasRows Then
                    ' Codigo is converted to Integer for idchave2, while Idcodigo, Email, Maquina
                    ' and Estado are kept as trimmed strings.
                    idchave2 = Trim(reader("Codigo"))

                    idchave = Trim(reader("Idcodigo"))
                    email = Trim(reader("Email"))
                    maquina = Trim(reader("Maquina"))
                    estado = Trim(reader("Estado"))
                    ' cnfile must be closed here because Actualizabase calls Abredois again on the
                    ' same connection.
                    cnfile.Close()
                    reader.Close()

                Else
                    If (stest = "1") Then
                        MsgBox("Nepareizi numeri. Tie ir izveidoti no 10 cipariem. Lūdzu ievadiet aktivizācijā kodu.", MsgBoxStyle.Exclamation, "Error")
                    Else
                        MsgBox("Wrong number. They are created from 10 numbers. Please enter the activation code.", MsgBoxStyle.Exclamation, "Error")
                    End If
                    If cnfile.State = ConnectionState.Open Then
                        cnfile.Close()
                    End If
                    KeyTextBox.Focus()
                    tocaerro()
                    Exit Sub
                End If


            Catch ex As Exception
                If cnfile.State = ConnectionState.Open Then
                    cnfile.Close()
                End If
                MsgBox(ex.Message & "Kļūda. Lūdzu pārlādēt sāls aktivācijas safety line page  ", MsgBoxStyle.Critical, "Error")
                My.Computer.FileSystem.DeleteFile(savefiles.InitialDirectory)
                Me.Close()
            End Try

            ' "disponibel" is the only state that allows registration; any other value takes the
            ' used-code branch, which exits the application.
            If estado = "disponibel" Then

                RegisterButton.Enabled = False

                Try
                    ' Order of steps: local insert, chave.txt, two credentialed uploads, then the
                    ' Logbook update. An exception at any step jumps to the Catch, which resets
                    ' chave.txt and quits, but steps that already completed are not undone.
                    Actualizabase(stidchave, stnome, stemail, stmaquina, stestado)
                    My.Computer.FileSystem.WriteAllText("chave.txt", CStr(idchave2), False)
                    My.Computer.Network.UploadFile(savefiles.InitialDirectory, linkToFile, "USERNAME_PLACEHOLDER", "PASSWORD_PLACEHOLDER")
                    My.Computer.Network.UploadFile(savefilechave.InitialDirectory, linkToFilechave, "USERNAME_PLACEHOLDER", "PASSWORD_PLACEHOLDER")
                    ' The state is set to the literal 'utilizada', while nome and maquina get
                    ' Idcodigo and the user name; the third ? binds to the same Codigo value used
                    ' for the lookup.
                    strSQL = "update IDchaves set estado='utilizada', nome=?, maquina=? where Codigo=?"
                    AbrirBD()
                    sql = New OleDbCommand(strSQL, cn)
                    sql.CommandType = CommandType.Text
                    sql.Parameters.AddWithValue("@nome", If(idchave, ""))
                    sql.Parameters.AddWithValue("@maquina", If(utilizador, ""))
                    sql.Parameters.AddWithValue("@Codigo", CStr(idchave2))
                    Dim exedois As Int32 = sql.ExecuteNonQuery()
                    cn.Close()

                    ' Switches the form to its finished state: key entry is hidden, email and
                    ' machine are shown read-only, and only OK remains.
                    StatusLabel.ForeColor = Color.BlueViolet

                    KeyLabel.Visible = False
                    KeyTextBox.Enabled = False

                    EmailTextBox.Visible = True
                    EmailTextBox.Text = email

                    MachineTextBox.Visible = True
                    MachineTextBox.Text = maquina

                    RegisterButton.Visible = False
                    CancelButton.Visible = False

                    OkButton.Visible = True
                    ' The main window title is fixed to a greeting with the Idcodigo value, for
                    ' example "Welcome " & idchave, and then disabled.
                    If (stest = "1") Then
                        MainWindow.txttitulo.Text = "Bienvenidos " & idchave
                    Else
                        MainWindow.txttitulo.Text = "Welcome " & idchave
                    End If

                    MainWindow.txttitulo.Enabled = False
                    MainWindow.btmudar.Visible = False
                    MainWindow.btok.Enabled = True
                    MainWindow.btcancel.Enabled = True
                    ' These MainWindow calls run only after both databases have been written and
                    ' both uploads have succeeded.
                    MainWindow.EscreveNovo()
                    MainWindow.EscreveUmdiafile()
                    MainWindow.CriarCps()
                    ' The downloaded server-check file is deleted on success, just as on every
                    ' exit path of this handler and in CancelButton_Click.
                    My.Computer.FileSystem.DeleteFile(savefiles.InitialDirectory)

                    If (stest = "1") Then
                        StatusLabel.Text = "Huellas y PC registrados con exito  " & idchave
                    Else
                        StatusLabel.Text = "Register ok " & idchave
                    End If

                    tocasuccess()

                    If (stest = "1") Then
                        MsgBox("Ir ievadīts reģistrācijas kods garantē jums droša un turpmāka Zalraro mutes uzņēmuma lietošana, lai sāktu nospiediet Ok. " & vbCrLf & "Meklējiet portāls https://portal.example/", MsgBoxStyle.Information, "Error")
                    Else
                        MsgBox("  Register code entered guarantees you safe use and continuation of the Zalraro mouth production company, press Ok to start. " & vbCrLf & "Seek Portal  https://portal.example/", MsgBoxStyle.Information, "Error")
                    End If

                Catch ex As Exception
                    If (stest = "1") Then
                        MsgBox(ex.Message & " Ir kļūda, bet pārliecinieties, ka interneta savienojums ir stabils un nostipriniet Microsoft servera datus. ", MsgBoxStyle.Critical, "Error")
                    Else
                        MsgBox(ex.Message & "Error, but make sure the internet connection is connected or tighten data Microsoft server ", MsgBoxStyle.Critical, "Error")
                    End If
                    ' Overwrites the code written just before with "0", so a failed registration
                    ' does not leave the key in chave.txt.
                    My.Computer.FileSystem.WriteAllText("chave.txt", "0", False)
                    MainWindow.EscreveAntigo()
                    tocaerro()
                    If cn.State = ConnectionState.Open Then
                        cn.Close()
                    End If
                    If cnfile.State = ConnectionState.Open Then
                        cnfile.Close()
                    End If
                    My.Computer.FileSystem.DeleteFile(savefiles.InitialDirectory)
                    Application.Exit()
                End Try
            Else
                ' Reached when the row's estado is anything other than "disponibel".
                Try
                    If (stest = "1") Then
                        MsgBox("Šis kods ir izmantots, pirms dažiem gadiem vai vairākkārt nokopēts vecajā reģistrācijas kodā. Šis kods vairs nav derīgs, jums jāizveido tiešs kontakts un kājas, lai turpinātu kļūt par profesionāli nodarbinātu ", MsgBoxStyle.Exclamation, "Error")
                    Else
                        MsgBox("This code has already been used, a few years ago or repeatedly copied into the old registration code, this code is no longer valid you will have to create direct contact to continue being a professional employee", MsgBoxStyle.Exclamation, "Error")
                    End If


                    If cnfile.State = ConnectionState.Open Then
                        cnfile.Close()
                    End If
                    tocaerro()
                    My.Computer.FileSystem.DeleteFile(savefiles.InitialDirectory)
                    Application.Exit()
                Catch ex As Exception
                    If cnfile.State = ConnectionState.Open Then
                        cnfile.Close()
                    End If
                    MsgBox(ex.Message & "Kļūda. Lūdzu sazinieties ar Zalraro atbalstu 555-0100 ", MsgBoxStyle.Critical, "Error")
                    My.Computer.FileSystem.DeleteFile(savefiles.InitialDirectory)
                    Me.Close()
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reachable only after the success branch, since OkButton is made visible only there; it
    ''' closes this form, then shows MainWindow restored with the email picture visible.
    ''' </summary>
    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Me.Close()
        MainWindow.Show()
        MainWindow.WindowState = FormWindowState.Normal
        MainWindow.picfotoemail.Visible = True

    End Sub

    ''' <summary>
    ''' Closes whichever connections are open, deletes the downloaded file and exits. If the file
    ''' does not exist, DeleteFile throws, and the Catch still exits.
    ''' </summary>
    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click

        Try
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If


            If cnfile.State = ConnectionState.Open Then
                cnfile.Close()
            End If
            Dim savefiles As New SaveFileDialog()

            savefiles.FileName = "BackupSettings.zalraro"
            savefiles.InitialDirectory = stfilepath & "/" & savefiles.FileName
            My.Computer.FileSystem.DeleteFile(savefiles.InitialDirectory)
            Application.Exit()
        Catch ex As Exception
            Application.Exit()
        End Try
    End Sub

    ''' <summary>
    ''' Digits pass, and letters are suppressed with a beep. Every other character, such as
    ''' Backspace, a space or punctuation, is left unhandled and therefore accepted, so the
    ''' exact-length check in RegisterButton_Click still applies.
    ''' </summary>
    Private Sub KeyTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles KeyTextBox.KeyPress

        If Char.IsNumber(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsLetter(e.KeyChar) Then
            e.Handled = True
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        End If

    End Sub
End Class
End Namespace
