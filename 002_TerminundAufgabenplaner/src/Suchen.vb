' Lists found appointments and drives the main form's calendar: clicking a row moves its active
' day and selection to the row's date, and clicking content in column 6 opens that row's
' appointment.
Imports Infragistics.Win.UltraWinSchedule

Public Class Suchen

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub DataGridView1_Click(sender As Object, e As EventArgs) Handles DataGridView1.Click
        ' SelectedRows(0) below needs a selected row, so a click that selects nothing leaves the
        ' calendar unchanged.
        If DataGridView1.SelectedRows.Count = 0 Then Exit Sub
        Dim selectedDay As Day = MDIForm.UltraCalendarInfo1.ActiveDay
        selectedDay = MDIForm.UltraCalendarInfo1.GetDay(DataGridView1.SelectedRows(0).Cells(1).Value, True)

        MDIForm.UltraCalendarInfo1.ActiveDay = selectedDay
        MDIForm.UltraCalendarInfo1.SelectedDateRanges.Clear()
        ' Falls back to the row's own date when the calendar has no active day.
        Dim SDatum As Date = IIf(MDIForm.UltraCalendarInfo1.ActiveDay IsNot Nothing, MDIForm.UltraCalendarInfo1.ActiveDay.Date, DataGridView1.SelectedRows(0).Cells(1).Value)

        MDIForm.UltraCalendarInfo1.SelectedDateRanges.Add(SDatum, 0)
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.ColumnIndex = 6 Then
            Me.Visible = False
            ' Cell 0 supplies the value passed to the open routine.
            MDIForm.STerminOeffnen(DataGridView1.SelectedRows(0).Cells(0).Value)
            Me.Close()
        End If
    End Sub

    Private Sub Suchen_Load(sender As Object, e As EventArgs) Handles Me.Load
        Label1.Text = MDIForm.TerminplanerDataSet.SuchTermin.Rows.Count & " Termine gefunden"

    End Sub
End Class
