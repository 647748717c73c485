Imports System.Data.OleDb

Namespace PC_Control
Partial Public Class Formum
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes the agenda entry whose DataSeguInt follows; DeleteAgendaEntry appends the number.
    ''' </summary>
    Private Sql11 As String = "delete from CONAGENDA where DataSeguInt = "

    Private tit_ver_ag As String = "Agenda"
    Private atr_ver_ag_sem_text As String = "Nenhum agendamento selecionado."
    Private supp_ver_ag_sem_text As String = "Nenhum agendamento selecionado."
    Private atr_ver_ag_sel_eli As String = "Deseja eliminar o agendamento selecionado?"
    Private atr_ver_ag_eli As String = "Agendamento eliminado."
    Private supp_ver_ag_cer_eli As String = "Tem a certeza que deseja eliminar o agendamento?"
    Private supp_ver_ag_eli As String = "Agendamento eliminado."
    Private liga_off_ad As String = "Não foi possível verificar a versão: sem ligação ao servidor de atualizações."
    Private liga_off As String = "Não foi possível verificar a versão. Contacte o Administrador."

    ''' <summary>
    ''' Where the build puts the voice program, from the folder of this program's assembly.
    ''' </summary>
    Private ReadOnly Property RecogaPath() As String
        Get
            Return System.IO.Path.GetFullPath(System.IO.Path.Combine(System.IO.Path.GetDirectoryName(New Uri(GetType(Formum).Assembly.CodeBase).LocalPath), "..", "..", "..", "..", "002_Recoga", "src", "bin", "Debug", "Recoga.exe"))
        End Get
    End Property

    ''' <summary>
    ''' Sets the countdown going from the minutes in InputTextBox: the progress bar fills one step
    ''' a minute as ClockTimer counts them down.
    ''' </summary>
    Public Sub tempolivre()
        Dim minutos As Integer = CInt(Val(InputTextBox.Text))
        LoadProgressBar.Minimum = 0
        LoadProgressBar.Maximum = Math.Max(minutos, 1)
        LoadProgressBar.Value = 0
        LoadProgressBar.Visible = True
    End Sub

    Public Sub trinta()
        Countdown(30)
    End Sub

    Public Sub minuto()
        Countdown(1)
    End Sub

    Public Sub minutodois()
        Countdown(2)
    End Sub

    Public Sub minutocinco()
        Countdown(5)
    End Sub

    Private Sub Countdown(ByVal minutos As Integer)
        InputTextBox.Text = minutos.ToString()
        tempolivre()
        ClockTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' One tick a minute: one minute less in InputTextBox, one step more on the progress bar. At
    ''' zero the controls the countdown locked are freed and the selected action runs at once.
    ''' </summary>
    Private Sub ClockTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClockTimer.Tick
        Dim restam As Integer = CInt(Val(InputTextBox.Text)) - 1
        If restam > 0 Then
            InputTextBox.Text = restam.ToString()
            LoadProgressBar.Value = Math.Max(LoadProgressBar.Maximum - restam, 0)
            Exit Sub
        End If
        ClockTimer.Enabled = False
        InputTextBox.Text = ""
        LoadProgressBar.Value = LoadProgressBar.Maximum
        LoadProgressBar.Visible = False
        ApplyButton.Enabled = True
        CopyMenuItem.Enabled = True
        PasteMenuItem.Enabled = False
        CancelButton.Enabled = False
        RestartAgendaMenuItem.Enabled = True
        BrowseButton.Visible = True
        ToolsMenuItem.Enabled = True
        ModeComboBox.Enabled = True
        InputTextBox.Enabled = True
        AttachmentTextBox.Enabled = True
        FirstButton.Enabled = True
        RunSelectedAction(sender, e)
    End Sub

    ''' <summary>
    ''' The spoken reminder has ended: its window closes.
    ''' </summary>
    Private Sub Form_FinishedTalking(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(sender, Form).Close()
    End Sub

    Public Sub ActualizaAgenda(ByVal id As String, ByVal tarefa As String, ByVal data As String, ByVal hora As String, ByVal minuto As String, ByVal anexo As String)
        AbrirBD()
        _command = New OleDbCommand("UPDATE agenda SET tarefa = ?, data = ?, hora = ?, minuto = ?, anexo = ? WHERE id = ?", _dbConnection)
        _command.Parameters.AddWithValue("tarefa", tarefa)
        _command.Parameters.AddWithValue("data", CDate(data))
        _command.Parameters.AddWithValue("hora", hora)
        _command.Parameters.AddWithValue("minuto", minuto)
        _command.Parameters.AddWithValue("anexo", anexo)
        _command.Parameters.AddWithValue("id", CInt(id))
        _command.ExecuteNonQuery()
        FecharBD()
    End Sub

    Public Sub RegistaAgenda(ByVal tarefa As String, ByVal data As String, ByVal hora As String, ByVal minuto As String, ByVal anexo As String)
        AbrirBD()
        _command = New OleDbCommand("INSERT INTO agenda (tarefa, data, hora, minuto, anexo) VALUES (?, ?, ?, ?, ?)", _dbConnection)
        _command.Parameters.AddWithValue("tarefa", tarefa)
        _command.Parameters.AddWithValue("data", CDate(data))
        _command.Parameters.AddWithValue("hora", hora)
        _command.Parameters.AddWithValue("minuto", minuto)
        _command.Parameters.AddWithValue("anexo", anexo)
        _command.ExecuteNonQuery()
        FecharBD()
    End Sub

    ''' <summary>
    ''' Starts the voice program and checks its menu item; fecha_recog ends it.
    ''' </summary>
    Public Sub abre_recog()
        _runningProcess = Process.Start(RecogaPath)
        VoiceProgramMenuItem.Checked = True
    End Sub

    Public Sub fecha_recog()
        If _runningProcess IsNot Nothing AndAlso Not _runningProcess.HasExited Then _runningProcess.Kill()
        VoiceProgramMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' The choice, read by Le_recoga at the next start, to open the voice program with this one.
    ''' </summary>
    Public Sub on_recoga()
        recoga = "on"
        My.Computer.FileSystem.WriteAllText(_recogaFile, recoga, False)
    End Sub

    Public Sub off_recoga()
        recoga = "off"
        My.Computer.FileSystem.WriteAllText(_recogaFile, recoga, False)
    End Sub

    Public Sub Le_recoga()
        recoga = Trim(My.Computer.FileSystem.ReadAllText(_recogaFile))
    End Sub

End Class
End Namespace
