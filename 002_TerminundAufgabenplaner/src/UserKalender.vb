''' <summary>
''' A user control for editing the calendar settings stored in EinstellungenRow that applies most
''' edits straight to MDIForm's scheduler day view. Load fills the editors from the row, builds the
''' weekday checkbox array and then attaches handlers so that any edit reveals the save button. The
''' time and interval handlers push each new value into DayView's TimeScale, VisibleTime and
''' WorkTime. ButtonSpeichern writes every value back into the row and sends the Einstellungen table
''' through the table adapter. Load must run before saving, because the save loop reads the checkbox
''' array that Load creates.
''' </summary>
Public Class UserKalender

    ''' <summary>
    ''' Sunday comes first, and each box's index is its bit position in the weekdays bitmask used by
    ''' both Load and the save handler.
    ''' </summary>
    Private chkEditList As DevExpress.XtraEditors.CheckEdit()

    ''' <summary>
    ''' Startvorgänge
    ''' </summary>
    Private Sub UserKalender_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Start Werte einsetzen
        Me.TextBoxTitel.Text = EinstellungenRow.kalendername
        Me.ComboBoxIntervall.SelectedText = CStr(EinstellungenRow.intervall) + " Minuten"
        Me.ComboBoxSyn.Text = CStr(EinstellungenRow.synctime)

        ' Position i maps to bit 1 << i, so Sunday is value 1 and Saturday is value 64.
        chkEditList = New DevExpress.XtraEditors.CheckEdit() _
            {Me.chkSun, Me.chkMo, Me.chkTu, Me.chkWed, Me.chkThu, Me.chkFri, Me.chkSat}

        ' Keeps the scheduler's width in step whenever the main form is resized.
        AddHandler MDIForm.SizeChanged, AddressOf Neue_Anzeige

        For i As Integer = 0 To chkEditList.Length - 1
            ' Shift binds tighter than And, so each box tests one bit. For example, a stored 62
            ' (bits 1 to 5) checks Monday to Friday.
            chkEditList(i).Checked = (1 << i And CInt(MDIForm.EinstellungenBindingSource(0)("weekdays"))) <> 0
        Next

        Me.TimeStart.EditValue = EinstellungenRow.AnzeigeStart
        ' Setting TimeStart above fires its handler, which overwrites the other three editors with
        ' offsets, so the stored values must be assigned after it to win.
        Me.TimeEnde.EditValue = EinstellungenRow.AnzeigeEnde
        Me.TimeArbeit.EditValue = EinstellungenRow.Arbeitstart
        Me.TimeFeierabend.EditValue = EinstellungenRow.Arbeitende

        'wenn etwas verändert wird - Speichern einblenden
        AddHandler TextBoxTitel.TextChanged, AddressOf speichernEin
        ' These handlers are attached only after the editors are filled, so loading the stored
        ' values does not reveal the save button.
        AddHandler ComboBoxIntervall.SelectedIndexChanged, AddressOf speichernEin
        AddHandler TimeStart.EditValueChanged, AddressOf speichernEin
        AddHandler TimeArbeit.EditValueChanged, AddressOf speichernEin
        AddHandler TimeFeierabend.EditValueChanged, AddressOf speichernEin
        AddHandler TimeEnde.EditValueChanged, AddressOf speichernEin
        AddHandler ComboBoxSyn.SelectedIndexChanged, AddressOf speichernEin
        AddHandler chkMo.CheckedChanged, AddressOf speichernEin
        AddHandler chkThu.CheckedChanged, AddressOf speichernEin
        AddHandler chkTu.CheckedChanged, AddressOf speichernEin
        AddHandler chkWed.CheckedChanged, AddressOf speichernEin
        AddHandler chkFri.CheckedChanged, AddressOf speichernEin
        AddHandler chkSat.CheckedChanged, AddressOf speichernEin
        AddHandler chkSun.CheckedChanged, AddressOf speichernEin

    End Sub
    ''' <summary>
    ''' Wenn etwas verändert worden ist - Speichern anzeigen
    ''' </summary>
    Private Sub speichernEin()
        ' The button stays visible until a save hides it again.
        ButtonSpeichern.Visible = True
    End Sub
    ''' <summary>
    ''' Zeitintervall einsetzen
    ''' </summary>
    Private Sub ComboBoxIntervall_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxIntervall.SelectedIndexChanged

        ' Any other index, such as -1 when nothing is selected, leaves 0 and so gives a zero time
        ' scale.
        Dim Minuten As Integer = 0
        If Me.ComboBoxIntervall.SelectedIndex = 0 Then
            Minuten = 5
        ElseIf Me.ComboBoxIntervall.SelectedIndex = 1 Then
            Minuten = 10
        ElseIf Me.ComboBoxIntervall.SelectedIndex = 2 Then
            Minuten = 15
        ElseIf Me.ComboBoxIntervall.SelectedIndex = 3 Then
            Minuten = 30
        ElseIf Me.ComboBoxIntervall.SelectedIndex = 4 Then
            Minuten = 60
        End If

        ' For example, index 3 gives a 30-minute scale.
        Dim p As New TimeSpan(0, Minuten, 0)
        MDIForm.SchedulerControl1.DayView.TimeScale = p

    End Sub
    ''' <summary>
    ''' Uhrzeit Start einsetzen
    ''' </summary>
    Private Sub TimeStart_EditValueChanged(sender As Object, e As EventArgs) Handles TimeStart.EditValueChanged

        Dim start As Date = CDate(Me.TimeStart.EditValue)

        ' Changing the start shifts the other three times by fixed offsets. Example: 07:00 gives
        ' 09:00, 17:00 and 19:00. The end stops at 23:59 instead of passing midnight, so 14:00 gives
        ' an end of 23:59.
        Me.TimeArbeit.EditValue = DateAdd(DateInterval.Hour, 2, start)
        Me.TimeFeierabend.EditValue = DateAdd(DateInterval.Hour, 10, start)
        Dim ende As Date = DateAdd(DateInterval.Hour, 12, start)
        If ende.Date > start.Date Then ende = start.Date.AddDays(1).AddMinutes(-1)
        Me.TimeEnde.EditValue = ende

        ' Setting the three editors above also fires their own handlers. Re-reading all four and
        ' assigning them here makes the day view match the editors, including VisibleTime.Start,
        ' which has no handler of its own. Seconds are dropped.
        Dim TimeStart As Date = CDate(Me.TimeStart.EditValue)
        Dim TimeEnde As Date = CDate(Me.TimeEnde.EditValue)
        Dim WTS As Date = CDate(Me.TimeArbeit.EditValue)
        Dim WTE As Date = CDate(Me.TimeFeierabend.EditValue)

        MDIForm.SchedulerControl1.DayView.VisibleTime.Start = New TimeSpan(TimeStart.Hour, TimeStart.Minute, 0)
        MDIForm.SchedulerControl1.DayView.VisibleTime.End = New TimeSpan(TimeEnde.Hour, TimeEnde.Minute, 0)
        MDIForm.SchedulerControl1.DayView.WorkTime.Start = New TimeSpan(WTS.Hour, WTS.Minute, 0)
        MDIForm.SchedulerControl1.DayView.WorkTime.End = New TimeSpan(WTE.Hour, WTE.Minute, 0)

    End Sub
    ''' <summary>
    ''' Uhrzeit Arbeitstart
    ''' </summary>
    Private Sub TimeArbeit_EditValueChanged(sender As Object, e As EventArgs) Handles TimeArbeit.EditValueChanged

        Dim eTime As Date = CDate(Me.TimeArbeit.EditValue)
        ' A time of exactly 00:00 is ignored and leaves the current work start unchanged.
        If eTime.Hour > 0 Or eTime.Minute > 0 Then
            MDIForm.SchedulerControl1.DayView.WorkTime.Start = New TimeSpan(eTime.Hour, eTime.Minute, 0)
        End If

    End Sub
    ''' <summary>
    ''' Uhrzeit Arbeitsende
    ''' </summary>
    Private Sub TimeFeierabend_EditValueChanged(sender As Object, e As EventArgs) Handles TimeFeierabend.EditValueChanged

        Dim eTime As Date = CDate(Me.TimeFeierabend.EditValue)
        ' As with the work start, midnight leaves the current work end untouched.
        If eTime.Hour > 0 Or eTime.Minute > 0 Then
            MDIForm.SchedulerControl1.DayView.WorkTime.End = New TimeSpan(eTime.Hour, eTime.Minute, 0)
        End If

    End Sub
    ''' <summary>
    ''' Uhrzeit Enddatum
    ''' </summary>
    Private Sub TimeEnde_EditValueChanged(sender As Object, e As EventArgs) Handles TimeEnde.EditValueChanged

        Dim sTime As Date = CDate(Me.TimeEnde.EditValue)
        ' A midnight end is ignored, so the visible range never ends at 00:00 through this
        ' handler.
        If sTime.Hour > 0 Or sTime.Minute > 0 Then
            MDIForm.SchedulerControl1.DayView.VisibleTime.End = New TimeSpan(sTime.Hour, sTime.Minute, 0)
        End If

    End Sub

    Private Sub Neue_Anzeige()
        ' The scheduler fills the tab minus this control. For example, a 1200-wide tab and a
        ' 300-wide control leave 900.
        MDIForm.SchedulerControl1.Width = MDIForm.TabTermine.Width - Me.Width
    End Sub
    ''' <summary>
    ''' Einstellungen speichern
    ''' </summary>
    Private Sub ButtonSpeichern_Click(sender As Object, e As EventArgs) Handles ButtonSpeichern.Click

        Dim WeekdayValue As Integer = 0
        For i As Integer = 0 To chkEditList.Length - 1
            ' For example, Monday and Friday checked give 2 Or 32 = 34, which Load decodes back
            ' into the same boxes.
            If chkEditList(i).Checked Then WeekdayValue = WeekdayValue Or CInt(1) << i
        Next
        EinstellungenRow.weekdays = WeekdayValue
        EinstellungenRow.kalendername = CStr(Me.TextBoxTitel.Text)
        ' Only the first two characters of the trimmed text are parsed, so "15 Minuten" gives 15.
        ' A text shorter than two characters makes Substring throw.
        EinstellungenRow.intervall = CInt(Me.ComboBoxIntervall.Text.Trim().Substring(0, 2))
        EinstellungenRow.synctime = CInt(Me.ComboBoxSyn.Text)
        EinstellungenRow.AnzeigeStart = CDate(TimeStart.EditValue)
        EinstellungenRow.AnzeigeEnde = CDate(TimeEnde.EditValue)
        EinstellungenRow.Arbeitstart = CDate(TimeArbeit.EditValue)
        EinstellungenRow.Arbeitende = CDate(TimeFeierabend.EditValue)

        ' The connection string is rebuilt from Provider and DatenbankPfad before every update.
        MDIForm.EinstellungenTableAdapter.Connection.ConnectionString = Provider + DatenbankPfad
        ' Writes the pending changes of the Einstellungen table to the database.
        MDIForm.EinstellungenTableAdapter.Update(MDIForm.TerminplanerDataSet.Einstellungen)

        ' The button stays hidden until the next edit calls speichernEin.
        Me.ButtonSpeichern.Visible = False

    End Sub

End Class
