''' <summary>
''' Lets the user choose whether photos are shown, how many resources the scheduler's day and
''' work-week views show per page, and which six people fill the slots in order. The checkbox and
''' number are bound to MDIForm's settings binding source and applied at once. Saving writes the
''' settings table, stores each slot's person ID in a resource file, then has MDIForm reload the
''' people.
''' </summary>
Public Class UserDesign

    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckFoto.CheckedChanged
        EinstellungenRow.bilderzeigen = CheckFoto.Checked
        MDIForm.Bilder_anzeigen()
    End Sub

    Private Sub UserDesign_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Clearing the filter lets the scheduler hold every resource while the design is edited.
        MDIForm.SchedulerDataStorage1.Resources.Filter = Nothing
        CheckFoto.DataBindings.Add(New Binding("CheckState", MDIForm.EinstellungenBindingSource, "bilderzeigen", True))
        UserZahl.DataBindings.Add(New Binding("Value", MDIForm.EinstellungenBindingSource, "UserZahl", True))

        Dim arr As New ArrayList
        For Each myrow As TerminplanerDataSet.PersonenRow In MDIForm.TerminplanerDataSet.Personen.Rows
            arr.Add(myrow.Person)
        Next
        Teil1.DataSource = arr
        ' Each slot gets its own copy, so no two slots are bound to the same list object.
        Teil2.DataSource = New ArrayList(arr)
        Teil3.DataSource = New ArrayList(arr)
        Teil4.DataSource = New ArrayList(arr)
        Teil5.DataSource = New ArrayList(arr)
        Teil6.DataSource = New ArrayList(arr)
        ' With fewer than six people an index throws, and the empty Catch leaves the remaining
        ' slots unset.
        Try
            Teil1.Text = MDIForm.PersonenBindingSource(0)("Person")
            Teil2.Text = MDIForm.PersonenBindingSource(1)("Person")
            Teil3.Text = MDIForm.PersonenBindingSource(2)("Person")
            Teil4.Text = MDIForm.PersonenBindingSource(3)("Person")
            Teil5.Text = MDIForm.PersonenBindingSource(4)("Person")
            Teil6.Text = MDIForm.PersonenBindingSource(5)("Person")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        MDIForm.EinstellungenTableAdapter.Update(MDIForm.TerminplanerDataSet.Einstellungen)

        If Not IO.Directory.Exists(appData) Then IO.Directory.CreateDirectory(appData)
        ' The path is joined without a separator, so appData must end with one.
        Dim data As New Resources.ResourceWriter(appData & "Reihenfolge_" & KalenderTitel & ".res")
        ' Keys "1" to "6" keep the slot order, and the value is the person ID, or 0 when no name
        ' matches.
        data.AddResource("1", GibTeilnehmer(Teil1.Text))
        data.AddResource("2", GibTeilnehmer(Teil2.Text))
        data.AddResource("3", GibTeilnehmer(Teil3.Text))
        data.AddResource("4", GibTeilnehmer(Teil4.Text))
        data.AddResource("5", GibTeilnehmer(Teil5.Text))
        data.AddResource("6", GibTeilnehmer(Teil6.Text))
        data.Close()
        MDIForm.Personen_laden()
    End Sub

    Public Function GibTeilnehmer(ByVal name As String) As Integer
        For Each myrow As TerminplanerDataSet.PersonenRow In MDIForm.TerminplanerDataSet.Personen.Rows
            If myrow.Person = name Then Return myrow.ID
        Next
        ' For an Integer, Nothing returns 0; with duplicate names the first row wins.
        Return Nothing
    End Function

    Private Sub UserZahl_EditValueChanged(sender As Object, e As EventArgs) Handles UserZahl.EditValueChanged
        ' Both views change at once, but the count is only written to the database when Save is
        ' clicked.
        EinstellungenRow.UserZahl = Convert.ToInt32(UserZahl.Value)
        MDIForm.SchedulerControl1.DayView.ResourcesPerPage = Convert.ToInt32(UserZahl.Value)
        MDIForm.SchedulerControl1.WorkWeekView.ResourcesPerPage = Convert.ToInt32(UserZahl.Value)
    End Sub
End Class
