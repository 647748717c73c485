Namespace PC_Control
Partial Public Class frmarquivo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the text of the filter box chosen in ConfirmAndDelete and is reassigned before every
    ''' Apaga call.
    ''' </summary>
    Private _fileName As String
    ''' <summary>
    ''' Only "Execução de programas" and "Utilização de Sites" let a delete go ahead; any other
    ''' value ends ConfirmAndDelete after the empty-grid check without a message.
    ''' </summary>
    Private _accessMode As String

    Friend WithEvents ResultsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents TitleTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EndDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ActiveRadio As System.Windows.Forms.RadioButton
    Friend WithEvents AllRadio As System.Windows.Forms.RadioButton
    Friend WithEvents OfflineRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ScreenNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CameraNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents KeywordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StartDatePicker As System.Windows.Forms.DateTimePicker

    ''' <summary>
    ''' Shared by the navigator's move-previous button and the delete option. The steps run in this
    ''' order: refuse on an empty grid, ask for confirmation, pick the filter text, call Apaga, then
    ''' rerun the search.
    ''' </summary>
    Private Sub ConfirmAndDelete(ByVal sender As Object, ByVal e As System.EventArgs) Handles MovePreviousButton.Click, DeleteMenu.Click
        ' Any runtime error from here on jumps to erron, which shows the option warning and calls
        ' FecharBD.
        On Error GoTo erron
        ' An empty grid gets a warning worded for the current mode, and nothing is deleted.
        If ResultsGrid.Rows.Count = 0 Then
            If _accessMode = "Execução de programas" Then
                MsgBox("Não existem aplicações inseridas", MsgBoxStyle.Exclamation, "Aviso")
            Else
                MsgBox("Não existem sites inseridos", MsgBoxStyle.Exclamation, "Aviso")
            End If
            Exit Sub
        End If
        If _accessMode = "Execução de programas" Then
            If MsgBox("Tem a certeza que quer apagar o registo?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Aviso") = MsgBoxResult.Yes Then
            Else
                Exit Sub
            End If
        ElseIf _accessMode = "Utilização de Sites" Then
            If MsgBox("Tem a certeza que quer apagar o registo?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Aviso") = MsgBoxResult.Yes Then
            Else
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        ' The text box is chosen by the checked radio (All, Active or Offline), then by whether
        ' StartDatePicker and EndDatePicker are checked, giving nine combinations. Each branch must
        ' Exit Sub, or it would fall into erron.
        If AllRadio.Checked = True And StartDatePicker.Checked = False Then
            _fileName = TitleTextBox.Text
            Apaga()
            ApplySearchFilter(sender, e)
            Exit Sub
        ElseIf AllRadio.Checked = True And StartDatePicker.Checked = True Then
            If EndDatePicker.Checked = False Then
                _fileName = DetailTextBox.Text
                Apaga()
                ApplySearchFilter(sender, e)
                Exit Sub
            ElseIf EndDatePicker.Checked = True Then
                _fileName = KeywordTextBox.Text
                Apaga()
                ApplySearchFilter(sender, e)
                Exit Sub
            End If
        ElseIf ActiveRadio.Checked = True And StartDatePicker.Checked = False Then
            _fileName = ScreenNameTextBox.Text
            Apaga()
            ApplySearchFilter(sender, e)
            Exit Sub
        ElseIf ActiveRadio.Checked = True And StartDatePicker.Checked = True Then
            If EndDatePicker.Checked = False Then
                _fileName = AccountSearchTextBox.Text
                Apaga()
                ApplySearchFilter(sender, e)
                Exit Sub
            ElseIf EndDatePicker.Checked = True Then
                _fileName = ClientTextBox.Text
                Apaga()
                ApplySearchFilter(sender, e)
                Exit Sub
            End If
        ElseIf OfflineRadio.Checked = True And StartDatePicker.Checked = False Then
            _fileName = CameraNameTextBox.Text
            Apaga()
            ApplySearchFilter(sender, e)
            Exit Sub
        ElseIf OfflineRadio.Checked = True And StartDatePicker.Checked = True Then
            If EndDatePicker.Checked = False Then
                _fileName = CameraTextBox.Text
                Apaga()
                ApplySearchFilter(sender, e)
                Exit Sub
            ElseIf EndDatePicker.Checked = True Then
                _fileName = CameraSearchTextBox.Text
                Apaga()
                ApplySearchFilter(sender, e)
                Exit Sub
            End If
        End If
' Reached on a runtime error or when none of the three radios is checked. FecharBD is called only
' on this path, not after a successful delete.
erron:
        MsgBox("Marcação errada das variáveis de opção, selecione as opções úteis de pesquisa que pretende no início", MsgBoxStyle.Critical, "Aviso")
        FecharBD()
    End Sub

    ''' <summary>
    ''' All ten pictures forward to ValidatePrintAndPreview and pass their own sender.
    ''' </summary>
    Private Sub RelayFirstClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstPreviewBox.DoubleClick
        ValidatePrintAndPreview(sender, e)
    End Sub

    Private Sub RelaySecondClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondPreviewBox.DoubleClick
        ValidatePrintAndPreview(sender, e)
    End Sub

    Private Sub RelayThirdClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThirdPreviewBox.DoubleClick
        ValidatePrintAndPreview(sender, e)
    End Sub

    Private Sub RelayFourthClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrimaryPictureBox.DoubleClick
        ValidatePrintAndPreview(sender, e)
    End Sub

    Private Sub RelayFifthClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondaryPictureBox.DoubleClick
        ValidatePrintAndPreview(sender, e)
    End Sub

    Private Sub RelaySixthClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThumbnailPictureBox.DoubleClick
        ValidatePrintAndPreview(sender, e)
    End Sub

    Private Sub RelaySeventhClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PreviewPictureBox.DoubleClick
        ValidatePrintAndPreview(sender, e)
    End Sub

    Private Sub RelayEighthClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LogoPictureBox.DoubleClick
        ValidatePrintAndPreview(sender, e)
    End Sub

    Private Sub RelayNinthClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LogoPictureBox2.DoubleClick
        ValidatePrintAndPreview(sender, e)
    End Sub

    Private Sub RelayTenthClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles BannerPictureBox.DoubleClick
        ValidatePrintAndPreview(sender, e)
    End Sub

End Class
End Namespace
