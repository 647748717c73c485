Imports System.Data.OleDb
Namespace PC_Control
Public Class frmLog
    ''' <summary>
    ''' Folder of the running executable; the language file path and the database path are both
    ''' built from it.
    ''' </summary>
    Public caminho As String = Application.StartupPath
    Dim cn As New OleDbConnection
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    Dim query As String
    Dim novaPW As String
    Dim velhaPW As String
    Dim Confirma As String
    Dim langX As String
    ''' <summary>
    ''' Language file read at load; its whole text decides the UI language.
    ''' </summary>
    Dim dados As String = caminho + "\pc_control_lang.txt"
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Only content exactly equal to "pt" switches to Portuguese, so any other text keeps
            ' the English labels; a missing or unreadable file shows an error box but the form
            ' still opens.
            langX = My.Computer.FileSystem.ReadAllText(dados)
            If langX = "pt" Then
                IdiomaPT()
            End If

        Catch ex As Exception
            MsgBox("Erro:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the three label captions with Portuguese resource strings and sets the window
    ''' title.
    ''' </summary>
    Private Sub IdiomaPT()
        Try
            CurrentPasswordLabel.Text = Global.Resources.Language.pass_atual
            NewPasswordLabel.Text = Global.Resources.Language.nova_pass
            ConfirmPasswordLabel.Text = Global.Resources.Language.confirm_pass
            Me.Text = "Dados Acesso"

        Catch ex As Exception
            MsgBox("Erro 12639:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the shared connection on the Jet database beside the executable; each call must be
    ''' paired with FecharBD before the next open.
    ''' </summary>
    Public Sub AbrirBD()
        cn.ConnectionString = "provider=microsoft.jet.oledb.4.0;data source=" & Application.StartupPath() & "\pc_control.mdb"
        cn.Open()
    End Sub
    Public Sub FecharBD()
        cn.Close()
    End Sub
    Public Sub tocaltera()
        My.Computer.Audio.Play(Application.StartupPath + "\altera.wav")
    End Sub
    ''' <summary>
    ''' Writes the new password from NewPasswordBox, whatever is passed in, to every row whose Pass
    ''' equals velhaPW, the current password that ChangeButton_Click stores just before calling
    ''' this.
    ''' </summary>
    Public Sub AlteraRegisto(ByVal nova As String)
        nova = NewPasswordBox.Text
        AbrirBD()
        query = "update Tabela1 set Pass=? where Pass=?"
        cmd = New OleDbCommand(query, cn)
        cmd.CommandType = CommandType.Text
        ' OleDb binds "?" placeholders by position, so this parameter must be added first and the
        ' old password second; the names are not used for matching.
        cmd.Parameters.AddWithValue("@nova", nova)
        cmd.Parameters.AddWithValue("@velha", velhaPW)
        cmd.ExecuteNonQuery()
        FecharBD()
        tocaltera()

        If langX = "pt" Then
            MessageBox.Show(Global.Resources.Language.pass_alterada, Global.Resources.Language.info, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Password has been changed.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' After the change, the dialog closes, the main window repaints and its Timer1 is stopped.
        Me.Close()
        MainWindow.Refresh()
        MainWindow.Timer1.Enabled = False
    End Sub
    ''' <summary>
    ''' Reads the stored password, then checks in order: any empty field, wrong current password,
    ''' confirmation differing from the new one, new equal to current; only if all pass is the
    ''' record updated.
    ''' </summary>
    Private Sub ChangeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeButton.Click
        velhaPW = CurrentPasswordBox.Text
        novaPW = NewPasswordBox.Text
        Confirma = ConfirmPasswordBox.Text
        AbrirBD()
        query = "select Pass from Tabela1"
        cmd = New OleDbCommand(query, cn)
        cmd.CommandType = CommandType.Text
        dr = cmd.ExecuteReader
        dr.Read()

        ' Only the first row returned is compared, with spaces trimmed from the stored value but
        ' not from the typed one, so a stored "abc " matches a typed "abc".
        Dim passini As String = Trim(dr("Pass"))
        FecharBD()
        dr.Close()

        If velhaPW = String.Empty Or novaPW = String.Empty Or Confirma = String.Empty Then
            If langX = "pt" Then
                MessageBox.Show(Global.Resources.Language.empty_fields, Global.Resources.Language.warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                MessageBox.Show("One or more text fields are empty, all fields should be completed.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            CurrentPasswordBox.Focus()

        ElseIf velhaPW <> passini Then
            If langX = "pt" Then
                MessageBox.Show(Global.Resources.Language.invalid_pass, Global.Resources.Language.warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Else
                MessageBox.Show("Password is invalid.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            CurrentPasswordBox.Focus()

        ElseIf Confirma <> (novaPW) Then
            If langX = "pt" Then
                MessageBox.Show(Global.Resources.Language.invalid_confirm_pass, Global.Resources.Language.warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                MessageBox.Show("Confirm Password and New Password fields don't match.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            ConfirmPasswordBox.Focus()

        ElseIf novaPW = velhaPW Or Confirma = velhaPW Then
            If langX = "pt" Then
                MessageBox.Show(Global.Resources.Language.confirm_pass_warning, Global.Resources.Language.warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                MessageBox.Show("Confirm Password can't be the same as the New Password.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            NewPasswordBox.Focus()

        Else
            ' Database and other errors from the update are shown in a message box instead of
            ' being raised.
            Try
                AlteraRegisto(novaPW)

            Catch ex As OleDbException
                MessageBox.Show(ex.Message, "Database Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' Closes the connection if the update failed while it was open, then disposes it.
                If cn.State = ConnectionState.Open Then
                    FecharBD()
                End If
                cn.Dispose()
                GC.Collect()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Closes the dialog without touching the database.
    ''' </summary>
    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        Me.Close()
    End Sub
End Class
End Namespace
