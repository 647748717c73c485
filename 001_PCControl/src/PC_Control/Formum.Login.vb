Imports System.Data.OleDb
Imports Resources

Namespace PC_Control
Partial Public Class Formum
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' On Error GoTo Vacilou sends any failure from here on, whether opening the connection,
    ''' running the query or reading the column, to Vacilou, which closes the connection and shows
    ''' one of two messages chosen by _currentState.
    ''' </summary>
    Private Sub OnLoginClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginButton.Click

        On Error GoTo Vacilou

        AbrirBD()

        Sql = StringTable.GetString(40396)
        _command = New OleDbCommand(Sql, _dbConnection)
        _command.CommandType = CommandType.Text
        _reader = _command.ExecuteReader

        ' Only the first row is read. If the query returns no rows, the column access below throws
        ' and control goes to Vacilou.
        _reader.Read()

        Dim R As String = Trim(_reader(StringTable.GetString(40465)))

        FecharBD()
        _reader.Close()

        ' On a match the password panel closes and the main menu replaces this form. On a mismatch
        ' the box is cleared and refocused for another try.
        If Me.PasswordTextBox.Text = R Then
            PasswordPanel.Visible = False
            PasswordTextBox.Text = ""
            My.Forms.MainMenu.Show()
            tocaentra()
            Me.Hide()
        Else
            MsgBox(StringTable.GetString(40474), MsgBoxStyle.Critical, StringTable.GetString(5308))
            PasswordTextBox.Text = ""
            PasswordTextBox.Focus()
        End If
        Exit Sub

Vacilou:
        FecharBD()
        If _currentState = StringTable.GetString(7131) Then
            MsgBox(StringTable.GetString(40541), MsgBoxStyle.Critical, StringTable.GetString(5308))
        Else
            MsgBox(StringTable.GetString(40683), MsgBoxStyle.Critical, StringTable.GetString(5308))
        End If

    End Sub

    Private Sub OnCancelClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasswordCancelButton.Click
        PasswordPanel.Visible = False
        PasswordTextBox.Text = ""
    End Sub

End Class
End Namespace
