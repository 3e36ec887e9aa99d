''' <summary>
''' 日付選択ダイアログ
''' </summary>
Public Class DlgCalendar

    ''' <summary>
    ''' Setting DialogResult closes the dialog when it is shown modally, returning OK to the caller.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Picking a date closes the dialog at once, with the same result as pressing OK.
    ''' </summary>
    Private Sub MonthCalendar1_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
