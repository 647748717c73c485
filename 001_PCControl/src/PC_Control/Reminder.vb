Namespace PC_Control
''' <summary>
''' Shows an agenda reminder for the time it takes to read it out, then raises FinishedTalking.
''' There is no speech synthesizer under Mono: the message is shown in place of being spoken.
''' </summary>
Public Class Reminder
    Inherits System.Windows.Forms.Form

    Public Event FinishedTalking(ByVal sender As Object, ByVal e As System.EventArgs)

    Private WithEvents MessageLabel As New System.Windows.Forms.Label
    Private WithEvents TalkTimer As New System.Windows.Forms.Timer

    Public Sub New()
        MessageLabel.Dock = DockStyle.Fill
        MessageLabel.TextAlign = ContentAlignment.MiddleCenter
        Controls.Add(MessageLabel)
        Text = "Pc Control"
        StartPosition = FormStartPosition.CenterScreen
        TopMost = True
    End Sub

    ''' <summary>
    ''' Shows the message and counts a reading time of three seconds plus 60 ms a character.
    ''' </summary>
    Public Sub speakTheMessage(ByVal message As String)
        MessageLabel.Text = message
        Show()
        TalkTimer.Interval = 3000 + 60 * message.Length
        TalkTimer.Enabled = True
    End Sub

    Private Sub TalkTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TalkTimer.Tick
        TalkTimer.Enabled = False
        RaiseEvent FinishedTalking(Me, EventArgs.Empty)
    End Sub
End Class
End Namespace
