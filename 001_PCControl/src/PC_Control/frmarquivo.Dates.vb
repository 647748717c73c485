' Keeps two date pickers and their masked text boxes in step, with the start picker deciding
' whether the end picker can be used at all. The same pattern runs in every handler: react to the
' picker's check state, update the text fields, then commit the binding source and write the
' pesquisa table back through the table adapter.
Namespace PC_Control
Partial Public Class frmarquivo
    Inherits System.Windows.Forms.Form

    Friend WithEvents ControlData As PC_Control.pccontrolDataSet
    Friend WithEvents ScreenBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SearchAdapter As PC_Control.pccontrolDataSetTableAdapters.pesquisaTableAdapter
    ''' <summary>
    ''' Holds the start picker's text while it is checked and is empty otherwise.
    ''' </summary>
    Friend WithEvents StartDateText As System.Windows.Forms.MaskedTextBox
    Friend WithEvents EndDateText As System.Windows.Forms.MaskedTextBox

    ''' <summary>
    ''' Unchecking StartDatePicker clears both text fields and disables EndDatePicker, so its filter
    ''' can't stay set on its own. Checking re-enables it but leaves its tick as it was.
    ''' </summary>
    Private Sub OnStartDateMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles StartDatePicker.MouseUp

        ' The same branch logic is repeated in OnStartDateChanged, so a change here should be
        ' mirrored there.
        If StartDatePicker.Checked = False Then
            EndDatePicker.Checked = False
            EndDatePicker.ShowCheckBox = False
            EndDatePicker.Enabled = False
            StartDateText.Text = ""
            EndDateText.Text = ""


        ElseIf StartDatePicker.Checked = True Then
            EndDatePicker.ShowCheckBox = True
            EndDatePicker.Enabled = True
            StartDateText.Text = StartDatePicker.Text
        End If

        ' EndEdit must come before Update so the pending text box edits reach the pesquisa rows;
        ' otherwise Update would save the old values.
        ScreenBindingSource.EndEdit()
        SearchAdapter.Update(ControlData.pesquisa)

    End Sub

    ''' <summary>
    ''' Value changes take the same path as clicks, so a new date picked while checked is copied
    ''' straight into StartDateText.
    ''' </summary>
    Private Sub OnStartDateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartDatePicker.ValueChanged

        If StartDatePicker.Checked = False Then
            EndDatePicker.Checked = False
            StartDateText.Text = ""
            EndDateText.Text = ""
            EndDatePicker.ShowCheckBox = False
            EndDatePicker.Enabled = False
        ElseIf StartDatePicker.Checked = True Then
            StartDateText.Text = StartDatePicker.Text
            EndDatePicker.ShowCheckBox = True
            EndDatePicker.Enabled = True
        End If

        ScreenBindingSource.EndEdit()
        SearchAdapter.Update(ControlData.pesquisa)

    End Sub

    ''' <summary>
    ''' Only EndDateText changes here; StartDatePicker is never touched.
    ''' </summary>
    Private Sub OnEndDateMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles EndDatePicker.MouseUp


        ' Unchecking the end date clears only EndDateText, so the start filter stays in place.
        If EndDatePicker.Checked = False Then
            EndDateText.Text = ""

        ElseIf EndDatePicker.Checked = True Then
            EndDatePicker.Enabled = True
            EndDateText.Text = EndDatePicker.Text

        End If

        ScreenBindingSource.EndEdit()
        SearchAdapter.Update(ControlData.pesquisa)

    End Sub

    Private Sub OnEndDateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EndDatePicker.ValueChanged

        If EndDatePicker.Checked = False Then
            EndDateText.Text = ""
        ElseIf EndDatePicker.Checked = True Then
            EndDateText.Text = EndDatePicker.Text
        End If

        ' Every date change is saved at once, so each pick triggers its own database update.
        ScreenBindingSource.EndEdit()
        SearchAdapter.Update(ControlData.pesquisa)

    End Sub


End Class
End Namespace
