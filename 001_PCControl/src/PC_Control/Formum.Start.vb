Imports System.Data.OleDb
Imports System.Security.Cryptography.X509Certificates

Namespace PC_Control
Partial Public Class Formum
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Argument that marks a copy started by RelaunchAsAdministrator; such a copy never starts
    ''' another one.
    ''' </summary>
    Private Const RelaunchArgument As String = "/admin"

    Private _recogaFile As String
    Private _welcomeFile As String

    ''' <summary>
    ''' Gives the path fields their values under the program's folder and creates the files the
    ''' start reads, each only when it is missing.
    ''' </summary>
    Public Sub CriarFile()
        If String.IsNullOrEmpty(_baseDirectory) Then _baseDirectory = Application.StartupPath & System.IO.Path.DirectorySeparatorChar
        _legacyFilePath = _baseDirectory & "antigo.dat"
        _installedFlagFile = _baseDirectory & "instalado.dat"
        _configFile = _baseDirectory & "config.dat"
        _dayFile = _baseDirectory & "dia.dat"
        _certFile = _baseDirectory & "cert.dat"
        _collectFile = _baseDirectory & "utiliza.dat"
        _recogaFile = _baseDirectory & "recoga.dat"
        _welcomeFile = _baseDirectory & "boasvindas.dat"
        _backupFilePath = _baseDirectory & "Backup"
        _backupPath = System.IO.Path.Combine(_backupFilePath, "pccontrol.mdb")

        If Not My.Computer.FileSystem.DirectoryExists(_backupFilePath) Then My.Computer.FileSystem.CreateDirectory(_backupFilePath)
        If Not My.Computer.FileSystem.FileExists(_legacyFilePath) Then My.Computer.FileSystem.WriteAllText(_legacyFilePath, "", False)
        If Not My.Computer.FileSystem.FileExists(_configFile) Then My.Computer.FileSystem.WriteAllText(_configFile, "abrir", False)
        If Not My.Computer.FileSystem.FileExists(_dayFile) Then My.Computer.FileSystem.WriteAllText(_dayFile, "0", False)
        If Not My.Computer.FileSystem.FileExists(_certFile) Then My.Computer.FileSystem.WriteAllText(_certFile, "", False)
        If Not My.Computer.FileSystem.FileExists(_collectFile) Then My.Computer.FileSystem.WriteAllText(_collectFile, "", False)
        If Not My.Computer.FileSystem.FileExists(_recogaFile) Then My.Computer.FileSystem.WriteAllText(_recogaFile, "", False)
        If Not My.Computer.FileSystem.FileExists(_welcomeFile) Then My.Computer.FileSystem.WriteAllText(_welcomeFile, "", False)
    End Sub

    ''' <summary>
    ''' Starts this program again with the administrator verb, marked so that the new copy does
    ''' not do the same. A refused or failed start leaves only this instance running.
    ''' </summary>
    Public Sub RelaunchAsAdministrator()
        If Environment.GetCommandLineArgs().Contains(RelaunchArgument) Then Exit Sub
        Dim info As New ProcessStartInfo(Application.ExecutablePath, RelaunchArgument)
        info.Verb = "runas"
        info.UseShellExecute = False
        Try
            Process.Start(info)
        Catch ex As System.ComponentModel.Win32Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads the mode the profile menus stored and shows it on them.
    ''' </summary>
    Public Sub LoadActivationState()
        _currentState = Trim(My.Computer.FileSystem.ReadAllText(_configFile))
        If _currentState = "on" Then
            LocalizeMenusSecondary()
            ImportMenuItem.Checked = True
            ImportMenuItem.Enabled = False
        Else
            ExitMenuItem2.Checked = True
            ExitMenuItem2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Removes the mark the installer leaves for the first start.
    ''' </summary>
    Public Sub apaga_instalado()
        If My.Computer.FileSystem.FileExists(_installedFlagFile) Then My.Computer.FileSystem.DeleteFile(_installedFlagFile)
    End Sub

    ''' <summary>
    ''' utiliza is the machine the program is kept for; _currentMode is this machine.
    ''' </summary>
    Public Sub LeUtiliza()
        utiliza = Trim(My.Computer.FileSystem.ReadAllText(_collectFile))
        _currentMode = Environment.MachineName
    End Sub

    ''' <summary>
    ''' Counts the days of use: the day file grows by one on the first start of each day. sttemp
    ''' holds today's date for the validity and deletion records.
    ''' </summary>
    Public Sub DiaFile()
        sttemp = Now.Date.ToShortDateString()
        Lediafile()
        If My.Computer.FileSystem.GetFileInfo(_dayFile).LastWriteTime.Date < Now.Date Then EscreveDiafile()
    End Sub

    Public Sub Lediafile()
        stdiafile = Trim(My.Computer.FileSystem.ReadAllText(_dayFile))
    End Sub

    Public Sub EscreveDiafile()
        stdiafile = (Val(stdiafile) + 1).ToString()
        My.Computer.FileSystem.WriteAllText(_dayFile, stdiafile, False)
    End Sub

    Public Sub EscreveUmdiafile()
        stdiafile = "1"
        My.Computer.FileSystem.WriteAllText(_dayFile, stdiafile, False)
    End Sub

    Public Sub LeAntigo()
        stantigo = Trim(My.Computer.FileSystem.ReadAllText(_legacyFilePath))
    End Sub

    ''' <summary>
    ''' Marks the install as an old (no longer registered) one.
    ''' </summary>
    Public Sub EscreveAntigo()
        stantigo = "antigo"
        My.Computer.FileSystem.WriteAllText(_legacyFilePath, stantigo, False)
    End Sub

    ''' <summary>
    ''' Marks the install as newly registered.
    ''' </summary>
    Public Sub EscreveNovo()
        stantigo = "novo"
        My.Computer.FileSystem.WriteAllText(_legacyFilePath, stantigo, False)
    End Sub

    ''' <summary>
    ''' Keeps a copy of the database in the backup folder; BackCps puts it back.
    ''' </summary>
    Public Sub CriarCps()
        My.Computer.FileSystem.CopyFile(DatabaseFile(), _backupPath, True)
    End Sub

    Public Sub BackCps()
        My.Computer.FileSystem.CopyFile(_backupPath, DatabaseFile(), True)
    End Sub

    Private Function DatabaseFile() As String
        Return New OleDbConnection() With {.ConnectionString = Resources.Settings.pccontrolConnectionString}.DataSource
    End Function

    ''' <summary>
    ''' Takes the Close command out of the window menu, which disables the title bar's close button.
    ''' </summary>
    Public Function RemoveXButton(ByVal iHWND As Integer) As Integer
        Dim hMenu As Integer = GetSystemMenu(iHWND, 0)
        Return RemoveMenu(hMenu, ScClose, MfByCommand)
    End Function

    Public Sub AbrirBD()
        _dbConnection = New OleDbConnection()
        _dbConnection.ConnectionString = Resources.Settings.pccontrolConnectionString
        _dbConnection.Open()
    End Sub

    Public Sub FecharBD()
        _dbConnection.Close()
    End Sub

    ''' <summary>
    ''' Records the given day in datadel, on the connection the caller opened.
    ''' </summary>
    Public Sub ActualizaDatadel(ByVal dia As String)
        _command = New OleDbCommand("UPDATE datadel SET deldia = ?", _dbConnection)
        _command.Parameters.AddWithValue("deldia", CDate(dia))
        If _command.ExecuteNonQuery() = 0 Then
            _command = New OleDbCommand("INSERT INTO datadel (deldia) VALUES (?)", _dbConnection)
            _command.Parameters.AddWithValue("deldia", CDate(dia))
            _command.ExecuteNonQuery()
        End If
    End Sub

    ''' <summary>
    ''' Records the given day as the start of the validity in tempo.
    ''' </summary>
    Public Sub ActualizaValidade(ByVal dia As String)
        AbrirBD()
        _command = New OleDbCommand("UPDATE tempo SET temp = ?", _dbConnection)
        _command.Parameters.AddWithValue("temp", CDate(dia))
        If _command.ExecuteNonQuery() = 0 Then
            _command = New OleDbCommand("INSERT INTO tempo (temp) VALUES (?)", _dbConnection)
            _command.Parameters.AddWithValue("temp", CDate(dia))
            _command.ExecuteNonQuery()
        End If
        FecharBD()
    End Sub

    ''' <summary>
    ''' A registered copy on its own machine gets the update and password menus.
    ''' </summary>
    Public Sub Actualizar()
        SettingsMenuItem.Enabled = True
        ReportMenuItem.Enabled = True
    End Sub

    Public Sub Le_cert()
        certif = Trim(My.Computer.FileSystem.ReadAllText(_certFile))
    End Sub

    ''' <summary>
    ''' Adds the program's certificate to the user's trusted roots.
    ''' </summary>
    Public Sub certifica()
        _certificate = New X509Certificate2(_baseDirectory & "pccontrol.cer")
        Dim store As New X509Store(StoreName.Root, StoreLocation.CurrentUser)
        store.Open(OpenFlags.ReadWrite)
        store.Add(_certificate)
        store.Close()
    End Sub

    Public Sub Leboasvindas()
        stboasvindas = Trim(My.Computer.FileSystem.ReadAllText(_welcomeFile))
    End Sub

    ''' <summary>
    ''' Greets with the sound for the time of day: morning until noon, afternoon until 19:00.
    ''' </summary>
    Public Sub PlayGreetingByHour()
        If Now.Hour < 12 Then
            My.Computer.Audio.Play(_baseDirectory & "Sons\bomdia.wav")
        ElseIf Now.Hour < 19 Then
            My.Computer.Audio.Play(_baseDirectory & "Sons\boatarde.wav")
        Else
            My.Computer.Audio.Play(_baseDirectory & "Sons\boanoite.wav")
        End If
    End Sub

    Public Sub tocaentra()
        My.Computer.Audio.Play(_baseDirectory & "Sons\entra.wav")
    End Sub

    ''' <summary>
    ''' The menu texts of the form, in Portuguese.
    ''' </summary>
    Public Sub LocalizeMenus()
        FileMenuItem.Text = "Arquivo"
        CopyMenuItem.Text = "Selec. Tudo"
        PasteMenuItem.Text = "Desligar"
        RestartAgendaMenuItem.Text = "Reiniciar"
        OpenAgendaMenuItem.Text = "Abrir Agenda"
        ExitMenuItem.Text = "Sair"
        ToolsMenu.Text = "Ferramentas"
        VoiceRecognitionMenuItem.Text = "Reconhecimento de Voz"
        WelcomeMenuItem.Text = "Mensagem Inicial"
        LogoutMenuItem.Text = "Segurança/Reiniciar"
        HelpMenu.Text = "Ajuda"
        HelpContentsMenuItem.Text = "Ajuda"
        AboutMenuItem.Text = "Sobre"
        SettingsMenuItem.Text = "Atualizações"
    End Sub

    ''' <summary>
    ''' The same menu texts in English.
    ''' </summary>
    Public Sub LocalizeMenusSecondary()
        FileMenuItem.Text = "File"
        CopyMenuItem.Text = "Select All"
        PasteMenuItem.Text = "Shut Down"
        RestartAgendaMenuItem.Text = "Restart"
        OpenAgendaMenuItem.Text = "Open Agenda"
        ExitMenuItem.Text = "Exit"
        ToolsMenu.Text = "Tools"
        VoiceRecognitionMenuItem.Text = "Voice Recognition"
        WelcomeMenuItem.Text = "Welcome Message"
        LogoutMenuItem.Text = "Security/Restart"
        HelpMenu.Text = "Help"
        HelpContentsMenuItem.Text = "Help"
        AboutMenuItem.Text = "About"
        SettingsMenuItem.Text = "Updates"
    End Sub

End Class
End Namespace
