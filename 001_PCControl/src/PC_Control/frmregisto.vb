Imports System.Data.OleDb
Imports System.Net
Namespace PC_Control
Public Class frmregisto
    'funções para remover botão de fechar do form
    Private Declare Function GetSystemMenu Lib "user32" Alias "GetSystemMenu" (ByVal hWnd As Integer, ByVal bRevert As Integer) As Integer
    Private Declare Function RemoveMenu Lib "user32" Alias "RemoveMenu" (ByVal hMenu As Integer, ByVal nPosition As Integer, ByVal wFlags As Integer) As Integer
    ''' <summary>
    ''' SC_CLOSE is the Win32 system-menu command for Close. Removing it by command (MF_BYCOMMAND)
    ''' rather than by position also disables the title-bar X, so the form can only be left through
    ''' its own buttons.
    ''' </summary>
    Private Const SC_CLOSE = &HF060&
    Private Const MF_BYCOMMAND = &H0&
    'declarar conexões
    Dim meuCon As New Data.OleDb.OleDbConnection
    Dim myconC As New Data.OleDb.OleDbConnection
    'declarar commandos
    Dim cmd1 As OleDbCommand
    Dim mycmd As OleDbCommand
    Dim dr As OleDbDataReader
    Dim textosql As String
    ''' <summary>
    ''' RegisterButton_Click fills nome, email, passwdstring, testeexists and idchave from the row
    ''' matching the typed key. Actualizabase and the success display then read them from here.
    ''' </summary>
    Dim nome As String
    Dim email As String
    Dim passwdstring As String
    Dim testeexists As String
    Dim textidcar As String
    Dim textfullname As String
    Dim textemail As String
    Dim textpasswd As String
    Dim textcodigo As String
    ''' <summary>
    ''' testecon holds the whole text of idioma.ini. Every language choice compares it to "3":
    ''' Portuguese when equal, English otherwise, including when the read failed and it is still
    ''' Nothing.
    ''' </summary>
    Dim testecon As String
    Dim idchave As Integer
    ''' <summary>
    ''' Field initializers run when the form is constructed, so these paths are fixed to the startup
    ''' folder before Load runs.
    ''' </summary>
    Dim Pastaprincipaldir As String = Application.StartupPath
    Dim maquina As String = My.User.Name
    Dim caminhoficheiro As String = Pastaprincipaldir & "\idioma.ini"
    Private Sub frmregisto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call RemoveXButton(Me.Handle)
        ' Enabling the timer here defers the key download to the first tick, which is processed
        ' after Load has returned and the form can be shown.
        RegisterTimer.Enabled = True
        Try
            ' The comparison is exact, so a file containing "3" followed by a line break does not
            ' select Portuguese.
            testecon = My.Computer.FileSystem.ReadAllText(caminhoficheiro)
            If testecon = "3" Then
                CarregaFicheiroIdiomas()
                Exit Sub
            End If
        Catch ex As System.Exception
            Dim teste As MsgBoxResult = MsgBox("Erro no carregamento do formulario de registo: " & ex.Message)
        End Try
    End Sub
    Private Sub CarregaFicheiroIdiomas()
        'muda texto para portugues
        Try
            ' These texts replace the designer captions from the resource class, while the window
            ' title is set literally.
            RegisterButton.Text = Global.Resources.RegistrationFormStrings.btreg
            CancelButton.Text = Global.Resources.RegistrationFormStrings.btcancel
            OkButton.Text = Global.Resources.RegistrationFormStrings.btok
            StateLabel.Text = Global.Resources.RegistrationFormStrings.lblestado
            KeyLabel.Text = Global.Resources.RegistrationFormStrings.lblchave
            Me.Text = "Registo da aplicação"
        Catch ex As system.Exception
            Dim teste As MsgBoxResult = MsgBox("Erro no formulario de registo: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns RemoveMenu's result, which is nonzero on success; Load passes the form's own handle.
    ''' </summary>
    Public Function RemoveXButton(ByVal iHWND As Integer) As Integer
        Dim hMenu As Integer
        hMenu = GetSystemMenu(iHWND, 0)
        RemoveXButton = RemoveMenu(hMenu, SC_CLOSE, MF_BYCOMMAND)
    End Function
    Private Sub RegisterTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterTimer.Tick
        ' The timer is switched off before the download so it fires only once, even while
        ' ObterChave blocks on the network.
        RegisterTimer.Enabled = False
        ObterChave()
    End Sub
    Public Sub tocasuccess()
        Dim teste As String = Application.StartupPath
        ' My.Computer.Audio.Play plays in the background by default, so the caller does not wait
        ' for the sound to finish.
        My.Computer.Audio.Play(teste & "\Sons\success.wav")
    End Sub


    Public Sub tocaerro()
        Dim teste As String = Application.StartupPath
        My.Computer.Audio.Play(teste & "\Sons\success.wav")
    End Sub
    'funções para abrir bases de dados
    Public Sub Abredois()
        ' The connection string is rebuilt on every call, which only works while myconC is closed.
        myconC.ConnectionString = ("PROVIDER=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & Application.StartupPath & "\dados.mdb")
        myconC.Open()
    End Sub
    Public Sub AbrirBD()
        meuCon.ConnectionString = "PROVIDER=Microsoft.Jet.OLEDB.4.0;" &
       "Data Source=" & Application.StartupPath & "\logs.mdb"
        meuCon.Open()
    End Sub
    ''' <summary>
    ''' All five arguments are overwritten at the start with the form's fields and constants, so
    ''' callers' values never reach the query. Setting estado to "1" marks the key as used, which
    ''' sends any later attempt with the same key into the "Key used" branch.
    ''' </summary>
    Public Sub Actualizabase(ByVal stidchave As String, ByVal stnome As String, ByVal stemail As String, ByVal stmaquina As String, ByVal stestado As String)
        Try
            stidchave = idchave
            stnome = nome
            stemail = email
            stmaquina = maquina
            stestado = "1"
            ' With OleDb and "?" placeholders, parameters bind by the order in which they are
            ' added, not by their names. The AddWithValue calls must therefore follow the SET and
            ' WHERE order exactly.
            textosql = "UPDATE dados SET nome=?, email=?, maquina=?, estado=? WHERE ([id]=?)"
            Abredois()
            mycmd = New OleDbCommand(textosql, myconC)
            mycmd.CommandType = CommandType.Text
            ' If(x, "") sends an empty string instead of Nothing when a field was never filled.
            mycmd.Parameters.AddWithValue("@nome", If(stnome, ""))
            mycmd.Parameters.AddWithValue("@email", If(stemail, ""))
            mycmd.Parameters.AddWithValue("@maquina", If(stmaquina, ""))
            mycmd.Parameters.AddWithValue("@estado", stestado)
            mycmd.Parameters.AddWithValue("@id", idchave)
            ' An id that matches no row updates nothing and raises no error, because the returned
            ' count is not checked.
            Dim numero_Linhas As Integer = mycmd.ExecuteNonQuery
            myconC.Close()
        Catch ex As Exception
            Dim teste As MsgBoxResult = MsgBox(ex.Message & "Erro na actualização da base de dados", MsgBoxStyle.Critical, "Aviso")
            myconC.Close()
        End Try
    End Sub
    Private Sub ObterChave()
        Dim myWebClient As New WebClient
        ' The dialogs are never shown; they only carry a file name. InitialDirectory is used to
        ' hold the full local path of chave.ini in the startup folder.
        Dim saveChaves As New SaveFileDialog()
        Dim saveinfonovodia As New SaveFileDialog()
        saveChaves.FileName = "chave.ini"
        saveChaves.InitialDirectory = Pastaprincipaldir & "\" & saveChaves.FileName
        Dim ToSave As String = "http://registo.example/chaves/" & saveChaves.FileName
        Try
            ' DownloadFile writes the remote chave.ini into the startup folder. On any failure,
            ' the language-specific message is shown and the form closes before the key controls
            ' appear.
            myWebClient.DownloadFile(ToSave, saveChaves.InitialDirectory)
        Catch ex As Exception
            If testecon = "3" Then
                Dim testeht As MsgBoxResult = MsgBox("Ocorreu um erro no apoio ao registo,porfavor tente mais tarde", MsgBoxStyle.Exclamation, "Aviso")
            Else
                Dim testeht As MsgBoxResult = MsgBox("An error has occurred during the record, please try again later.", MsgBoxStyle.Exclamation, "Aviso")
            End If
            Me.Close()
            Exit Sub
        End Try
        ' Only after a successful download are the key label, text box and buttons revealed, and
        ' the focus moved to the text box.
        WaitPictureBox.Visible = False
        If testecon = "3" Then
            StateLabel.Text = "Introduza a sua chave de registo'"
        Else
            StateLabel.Text = "Enter your registration key"
        End If
        StateLabel.ForeColor = Color.Red
        KeyLabel.Visible = True
        KeyTextBox.Visible = True
        RegisterButton.Visible = True
        CancelButton.Visible = True
        Dim textbool As Boolean = KeyTextBox.Focus
    End Sub
    Private Sub RegisterButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterButton.Click
        Dim chaveinserida As String = KeyTextBox.Text
        Dim myWebClient As New WebClient
        Dim saveChaves As New SaveFileDialog()
        Dim saveinfonovodia As New SaveFileDialog()
        Dim saveinfonovodiaprats As New SaveFileDialog()
        saveChaves.FileName = "chave.ini"
        saveinfonovodia.FileName = "infohoje.ini"
        ' The "ddMMyyyy" format gives eight digits, with day and month zero-padded. The result
        ' plus ".ini" becomes the remote file name for the daily upload.
        Dim datetemp As Date = New Date(Now.Year, Date.Today.Month, Date.Today.Day, Date.Now.Hour, Date.Now.Minute, Date.Now.Second)
        Dim tempano As String = datetemp.ToString("ddMMyyyy")
        Dim tempofinal As String = tempano + ".ini"
        saveinfonovodiaprats.FileName = tempofinal
        saveinfonovodiaprats.InitialDirectory = Pastaprincipaldir & saveinfonovodiaprats.FileName
        saveChaves.InitialDirectory = Pastaprincipaldir & "\" & saveChaves.FileName
        saveinfonovodia.InitialDirectory = Pastaprincipaldir & "\infoghost\" & saveinfonovodia.FileName
        Dim ToSave1 As String = "ftp://registo.example/chaves/" & saveChaves.FileName
        Dim infonovodiasave As String = "ftp://registo.example/chaves/" & saveinfonovodiaprats.FileName
        ' The key must be exactly 10 characters. KeyPress only blocks letters, so this length test
        ' and the database lookup are the remaining checks.
        If KeyTextBox.Text.Length < 10 Or KeyTextBox.Text.Length > 10 Then
            If testecon = "3" Then
                MsgBox("Chave inserida não é válida", MsgBoxStyle.Exclamation, "Aviso")
            Else
                MsgBox("Registration Key is not Valid", MsgBoxStyle.Exclamation, "Aviso")
            End If
            Dim testeht_ As Boolean = KeyTextBox.Focus
            tocaerro()
            Exit Sub
        End If
        Try
            Abredois()
            textosql = "SELECT * FROM dados WHERE codigo=?"
            mycmd = New OleDbCommand(textosql, myconC)
            mycmd.CommandType = CommandType.Text
            mycmd.Parameters.AddWithValue("@codigo", chaveinserida)
            dr = mycmd.ExecuteReader
            ' Read moves to the first row, and HasRows tells whether any row matched. When several
            ' rows share the same codigo, only the first is used.
            Dim teste As Boolean = dr.Read()
            If dr.HasRows = True Then
                ' Trim turns each column into a string; idchave then takes it back as an Integer
                ' through implicit conversion.
                idchave = Trim(dr.Item("id"))
                nome = Trim(dr.Item("nome"))
                email = Trim(dr.Item("email"))
                passwdstring = Trim(dr.Item("passwd"))
                testeexists = Trim(dr.Item("estado"))
                myconC.Close()
                dr.Close()
            Else
                If testecon = "3" Then
                    Dim testeht As MsgBoxResult = MsgBox("Chave inserida não é válida", MsgBoxStyle.Exclamation, "Aviso")
                Else
                    MsgBox("Registration Key is not Valid", MsgBoxStyle.Exclamation, "Aviso")
                End If
                If myconC.State = ConnectionState.Open Then
                    myconC.Close()
                End If
                Dim teste77 As Boolean = KeyTextBox.Focus
                tocaerro()
                Exit Sub
            End If
        Catch ex As Exception
            If myconC.State = ConnectionState.Open Then
                myconC.Close()
            End If
            Dim teste2002 As MsgBoxResult = MsgBox(ex.Message & "", MsgBoxStyle.Critical, "Aviso")
            My.Computer.FileSystem.DeleteFile(saveChaves.InitialDirectory)
            Me.Close()
        End Try
        ' Only estado "0" counts as an unused key. Any other value, including the "1" written by
        ' Actualizabase, goes to the "Key used" branch.
        If testeexists = "0" Then
            ' Disabling the button stops a second click from starting another registration while
            ' the uploads run.
            RegisterButton.Enabled = False
            Try
                ' The text* fields are never assigned in this form. The update takes its values
                ' from the fields filled by the lookup above.
                Actualizabase(textidcar, textfullname, textemail, textpasswd, textcodigo)
                ' The path is relative, so infohoje.ini is written to the process's current
                ' directory, holding the key row's id.
                My.Computer.FileSystem.WriteAllText("infohoje.ini", idchave, False)
                ' The downloaded chave.ini goes back up under its own name. The infoghost file is
                ' uploaded under the date-based name built above.
                My.Computer.Network.UploadFile(saveChaves.InitialDirectory, ToSave1, "USERNAME_PLACEHOLDER", "PASSWORD_PLACEHOLDER")
                My.Computer.Network.UploadFile(saveinfonovodia.InitialDirectory, infonovodiasave, "USERNAME_PLACEHOLDER", "PASSWORD_PLACEHOLDER")
                ' This update runs on logs.mdb through meuCon, and its "?" parameters bind by
                ' position in the order added.
                textosql = "UPDATE dados SET ip=? WHERE ([id]=? AND maquina=?)"
                AbrirBD()
                cmd1 = New OleDbCommand(textosql, meuCon)
                cmd1.CommandType = CommandType.Text
                cmd1.Parameters.AddWithValue("@ip", idchave)
                cmd1.Parameters.AddWithValue("@id", If(nome, ""))
                cmd1.Parameters.AddWithValue("@maquina", If(maquina, ""))
                cmd1.ExecuteNonQuery()
                meuCon.Close()
                ' The form switches to its finished state: the key entry is locked, and the email
                ' and the row's passwd column are shown in read-only style fields.
                StateLabel.ForeColor = Color.BlueViolet
                KeyLabel.Visible = False
                KeyTextBox.Enabled = False
                EmailTextBox.Visible = True
                EmailTextBox.Text = email
                MachineTextBox.Visible = True
                MachineTextBox.Text = passwdstring
                RegisterButton.Visible = False
                CancelButton.Visible = False
                OkButton.Visible = True
                If testecon = "3" Then
                    ' These changes act on the main window's default instance, so the caller sees
                    ' the client name and re-enabled buttons without a return value.
                    MainWindow.Label1.Text = "Nome do cliente: " & nome
                Else
                    MainWindow.Label1.Text = "Client name: " & nome
                End If
                MainWindow.Label1.Enabled = False
                MainWindow.Button27.Visible = False
                MainWindow.Button14.Enabled = True
                MainWindow.Button12.Enabled = True
                MainWindow.EscreveNovo()
                MainWindow.EscreveUmdiafile()
                MainWindow.CriarCps()
                ' Deleting the downloaded chave.ini means the next run of this form downloads a
                ' fresh copy.
                My.Computer.FileSystem.DeleteFile(saveChaves.InitialDirectory)
                If testecon = "3" Then
                    StateLabel.Text = "Aplicação já foi registada por " & nome
                Else
                    StateLabel.Text = "Application already registered by " & nome
                End If
                tocasuccess()
                If testecon = "3" Then
                    Dim testeht As MsgBoxResult = MsgBox("Aplicação encontrada na nossa base de dados e registada com sucesso", MsgBoxStyle.Information, "Aviso")
                Else
                    Dim testeht As MsgBoxResult = MsgBox("Application found in our database and successfully registered", MsgBoxStyle.Information, "Aviso")
                End If
            Catch ex As Exception
                If testecon = "3" Then
                    Dim testeht As MsgBoxResult = MsgBox(ex.Message & ", erro ao obter informação do servidor", MsgBoxStyle.Critical, "Aviso")
                Else
                    Dim testeht As MsgBoxResult = MsgBox(ex.Message & ", error updating database, sorry. We will contact you soon.", MsgBoxStyle.Critical, "Aviso")
                End If
                ' On failure, a fixed value replaces the id in infohoje.ini. Both connections are
                ' closed only if open, and the key file is removed before the form closes.
                My.Computer.FileSystem.WriteAllText("infohoje.ini", "114", False)
                tocaerro()
                If meuCon.State = ConnectionState.Open Then
                    meuCon.Close()
                End If
                If myconC.State = ConnectionState.Open Then
                    myconC.Close()
                End If
                My.Computer.FileSystem.DeleteFile(saveChaves.InitialDirectory)
                Me.Close()
            End Try
        Else
            Try
                If testecon = "3" Then
                    Dim testeht As MsgBoxResult = MsgBox("Chave usada", MsgBoxStyle.Exclamation, "Aviso")
                Else
                    MsgBox("Key used.", MsgBoxStyle.Exclamation, "Aviso")
                End If
                ' The lookup already closed myconC on the found-row path, so this check avoids
                ' relying on its state.
                If myconC.State = ConnectionState.Open Then
                    myconC.Close()
                End If
                tocaerro()
                My.Computer.FileSystem.DeleteFile(saveChaves.InitialDirectory)
                Me.Close()
            Catch ex As Exception
                If myconC.State = ConnectionState.Open Then
                    myconC.Close()
                End If
                Dim teste2001 As MsgBoxResult = MsgBox(ex.Message & " Erro ao fechar conexão", MsgBoxStyle.Critical, "Aviso")
                My.Computer.FileSystem.DeleteFile(saveChaves.InitialDirectory)
                Me.Close()
                Exit Sub
            End Try
        End If

    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Me.Close()
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Try
            ' Either connection may still be open if Cancel is pressed mid-flow. Closing both
            ' first lets the form be reopened cleanly.
            If meuCon.State = ConnectionState.Open Then
                meuCon.Close()
            End If
            If myconC.State = ConnectionState.Open Then
                myconC.Close()
            End If
            Dim saveChaves As New SaveFileDialog()
            saveChaves.FileName = "chave.ini"
            saveChaves.InitialDirectory = Pastaprincipaldir & "\" & saveChaves.FileName
            ' DeleteFile throws if chave.ini is missing, for example when the download failed. The
            ' catch still closes the form.
            My.Computer.FileSystem.DeleteFile(saveChaves.InitialDirectory)
            Me.Close()
        Catch ex As Exception
            Me.Close()
        End Try

    End Sub

    Private Sub KeyTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles KeyTextBox.KeyPress

        ' Digits pass, and letters are swallowed with a beep. Other characters such as Backspace
        ' or punctuation are left unhandled and therefore reach the box. Pasted text does not
        ' raise KeyPress at all.
        If Char.IsNumber(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsLetter(e.KeyChar) Then
            e.Handled = True
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        End If
    End Sub
End Class
End Namespace
