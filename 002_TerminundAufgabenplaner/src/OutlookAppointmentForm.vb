Imports DevExpress.XtraScheduler

''' <summary>
''' The appointment dialog that the calendar opens for new and existing appointments. The fields are read from
''' the appointment it is handed and written back only on OK; a new appointment is then added to the storage.
''' Opened with openRecurrenceForm the series (its pattern) is edited, else only this appointment or occurrence.
''' </summary>
Public Class OutlookAppointmentForm

    Private ReadOnly _control As SchedulerControl
    ''' <summary>
    ''' The appointment the dialog reads and writes. It is the series pattern when the series is
    ''' edited, else the appointment or occurrence as handed in.
    ''' </summary>
    Private ReadOnly _termin As Appointment
    Private ReadOnly _storage As SchedulerDataStorage

    ''' <summary>An entry of the participant, type and status lists: the shown text and the id written back.</summary>
    Private Class Eintrag
        Public ReadOnly Text As String
        ''' <summary>
        ''' Kept as Object so resource, label and status ids of any type can be written back
        ''' unchanged.
        ''' </summary>
        Public ReadOnly Id As Object
        Public Sub New(text As String, id As Object)
            Me.Text = text
            Me.Id = id
        End Sub
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>
    ''' Minutes offered in the reminder list, in the same order as its items, so an item index is
    ''' also an index into this array; 1440 minutes make one day.
    ''' </summary>
    Private Shared ReadOnly Erinnerungsminuten() As Integer = {0, 5, 10, 15, 30, 60, 120, 240, 1440, 2880, 10080}
    ''' <summary>
    ''' Order of the series types in ComboSerienart; on OK the selected index maps back through this
    ''' array.
    ''' </summary>
    Private Shared ReadOnly Serienarten() As RecurrenceType = {RecurrenceType.Daily, RecurrenceType.Weekly, RecurrenceType.Monthly, RecurrenceType.Yearly}

    Public Sub New(control As SchedulerControl, apt As Appointment, openRecurrenceForm As Boolean)
        InitializeComponent()
        _control = control
        _storage = control.DataStorage
        ' A pattern exists only for an appointment that belongs to a series. Without one, the
        ' appointment itself is edited even when the series form was asked for.
        If openRecurrenceForm AndAlso apt.RecurrencePattern IsNot Nothing Then
            _termin = apt.RecurrencePattern
        Else
            _termin = apt
        End If

        ' The first participant entry stands for no resource. Auswahl falls back to it when no id
        ' matches.
        ComboTeilnehmer.Items.Add(New Eintrag("(kein Teilnehmer)", EmptyResourceId.Id))
        For Each r As Resource In _storage.Resources.Items
            ComboTeilnehmer.Items.Add(New Eintrag(r.Caption, r.Id))
        Next
        For Each l As DevExpress.XtraScheduler.AppointmentLabel In _storage.Labels.Items
            ComboTerminart.Items.Add(New Eintrag(l.DisplayName, l.Id))
        Next
        For Each s As AppointmentStatus In _storage.Statuses.Items
            ComboGebucht.Items.Add(New Eintrag(s.DisplayName, s.Id))
        Next
        For Each m As Integer In Erinnerungsminuten
            ComboErinnerung.Items.Add(ErinnerungsText(m))
        Next

        Felder_laden(openRecurrenceForm)
    End Sub

    Private Shared Function ErinnerungsText(minuten As Integer) As String
        ' Whole days take precedence over whole hours. 2880 gives "2 Tage", 1440 the singular "1
        ' Tag" and 120 gives "2 Stunden". 90 and 0 fall through to "90 Minuten" and "0 Minuten".
        If minuten >= 1440 AndAlso minuten Mod 1440 = 0 Then Return (minuten \ 1440) & If(minuten = 1440, " Tag", " Tage")
        If minuten >= 60 AndAlso minuten Mod 60 = 0 Then Return (minuten \ 60) & If(minuten = 60, " Stunde", " Stunden")
        Return minuten & " Minuten"
    End Function

    Private Shared Sub Auswahl(combo As ComboBox, id As Object)
        ' Starts on the first item so an unknown id still shows something. The string comparison
        ' catches ids whose boxed types differ, such as Integer 3 against a stored "3", which
        ' Object.Equals alone would miss.
        combo.SelectedIndex = If(combo.Items.Count > 0, 0, -1)
        For i As Integer = 0 To combo.Items.Count - 1
            Dim e = CType(combo.Items(i), Eintrag)
            If Object.Equals(e.Id, id) OrElse Convert.ToString(e.Id) = Convert.ToString(id) Then combo.SelectedIndex = i : Exit For
        Next
    End Sub

    Private Shared Function Wert(o As Object) As String
        ' Custom fields of an appointment may be Nothing or DBNull; both show as an empty text
        ' box.
        If o Is Nothing OrElse IsDBNull(o) Then Return ""
        Return o.ToString
    End Function

    Private Sub Felder_laden(openRecurrenceForm As Boolean)
        Me.Text = If(_termin.Subject = "", "Termin", _termin.Subject & " - Termin")
        TextBetreff.Text = _termin.Subject
        TextBeschreibung.Text = _termin.Description
        CheckGanztags.Checked = _termin.AllDay
        DateBeginn.Value = _termin.Start.Date
        DateBeginnZeit.Value = _termin.Start
        Dim ende As Date = _termin.End
        ' An all-day appointment ends at the midnight after its last day, so one day is taken off
        ' for display. For example, 5 May to 7 May 00:00 shows as 5 to 6 May, and ButtonOK adds
        ' the day back. A zero-length appointment keeps its end.
        If _termin.AllDay AndAlso ende > _termin.Start Then ende = ende.AddDays(-1)
        DateEnde.Value = ende.Date
        DateEndeZeit.Value = ende
        Auswahl(ComboTeilnehmer, _termin.ResourceId)
        Auswahl(ComboTerminart, _termin.LabelKey)
        Auswahl(ComboGebucht, _termin.StatusKey)

        TextFirma.Text = Wert(_termin.CustomFields("Firma"))
        TextStrasse.Text = Wert(_termin.CustomFields("Strasse"))
        TextOrt.Text = _termin.Location
        TextTelefon.Text = Wert(_termin.CustomFields("Telefon"))

        CheckErinnerung.Checked = _termin.HasReminder
        ' Without a reminder, 15 minutes is preselected. A stored time not in the list, say 45, is
        ' appended as an extra item after the fixed ones. Its minutes are kept in Tag for
        ' ButtonOK.
        Dim vorher As Integer = If(_termin.Reminder Is Nothing, 15, CInt(_termin.Reminder.TimeBeforeStart.TotalMinutes))
        Dim index As Integer = Array.IndexOf(Erinnerungsminuten, vorher)
        If index < 0 Then
            ComboErinnerung.Items.Add(ErinnerungsText(vorher))
            index = ComboErinnerung.Items.Count - 1
        End If
        ComboErinnerung.Tag = vorher
        ComboErinnerung.SelectedIndex = index

        ' Only the series itself (or a single appointment made into one) has a pattern to edit; an
        ' occurrence or exception opened alone keeps its series unchanged.
        Dim serie = _termin.Type = AppointmentType.Pattern
        GroupSerie.Enabled = serie OrElse _termin.Type = AppointmentType.Normal
        CheckSerie.Checked = serie OrElse (openRecurrenceForm AndAlso _termin.Type = AppointmentType.Normal)
        ComboSerienart.SelectedIndex = 0
        NumericIntervall.Value = 1
        DateSerienende.Value = _termin.Start.Date.AddMonths(1)
        If serie Then
            Dim r = _termin.RecurrenceInfo
            ' A series type missing from Serienarten shows as the first entry, daily.
            ComboSerienart.SelectedIndex = Math.Max(0, Array.IndexOf(Serienarten, r.Type))
            ' The stored periodicity is clamped into the numeric box's range, because setting
            ' Value outside Minimum to Maximum throws.
            NumericIntervall.Value = Math.Max(1, Math.Min(NumericIntervall.Maximum, r.Periodicity))
            CheckSerienende.Checked = r.Range = RecurrenceRange.EndByDate
            If r.Range = RecurrenceRange.EndByDate Then DateSerienende.Value = r.End.Date
        End If
        Anzeige_anpassen()
    End Sub

    ''' <summary>
    ''' Called after loading and on every checkbox change, so the dependent controls always match
    ''' the checkboxes.
    ''' </summary>
    Private Sub Anzeige_anpassen()
        DateBeginnZeit.Visible = Not CheckGanztags.Checked
        DateEndeZeit.Visible = Not CheckGanztags.Checked
        ComboErinnerung.Enabled = CheckErinnerung.Checked
        ComboSerienart.Enabled = CheckSerie.Checked
        NumericIntervall.Enabled = CheckSerie.Checked
        CheckSerienende.Enabled = CheckSerie.Checked
        DateSerienende.Enabled = CheckSerie.Checked And CheckSerienende.Checked
    End Sub

    Private Sub Auswahl_geaendert(sender As Object, e As EventArgs) Handles CheckGanztags.CheckedChanged, CheckErinnerung.CheckedChanged, CheckSerie.CheckedChanged, CheckSerienende.CheckedChanged
        Anzeige_anpassen()
    End Sub

    Private Sub ButtonAdresse_Click(sender As Object, e As EventArgs) Handles ButtonAdresse.Click
        Using auswahl As New AdrUebernahme
            ' The picker shows the addresses of the main form's binding source; only the focused
            ' row is taken.
            auswahl.GridControl1.DataSource = MDIForm.AdressenBindingSource
            If auswahl.ShowDialog(Me) = DialogResult.OK Then
                Dim zeile As DataRow = auswahl.GridView1.GetDataRow(auswahl.GridView1.FocusedRowHandle)
                If zeile Is Nothing Then Exit Sub
                ' Firma is put in front of the name only when it is set. A DBNull Strasse or
                ' TelefonZentrale leaves the current value in place.
                If Not IsDBNull(zeile("Firma")) Then
                    TextFirma.Text = zeile("Firma") & " - " & zeile("Vorname") & " " & zeile("Nachname")
                Else
                    TextFirma.Text = zeile("Vorname") & " " & zeile("Nachname")
                End If
                If Not IsDBNull(zeile("Strasse")) Then TextStrasse.Text = zeile("Strasse")
                ' Ort is always overwritten, unlike Strasse and Telefon.
                TextOrt.Text = zeile("PLZOrt") & " " & zeile("Ort")
                If Not IsDBNull(zeile("TelefonZentrale")) Then TextTelefon.Text = zeile("TelefonZentrale")
            End If
        End Using
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Dim beginn As Date, ende As Date
        ' All-day dates ignore the time boxes. The end moves to the midnight after the shown last
        ' day, the inverse of the step in Felder_laden.
        If CheckGanztags.Checked Then
            beginn = DateBeginn.Value.Date
            ende = DateEnde.Value.Date.AddDays(1)
        Else
            beginn = DateBeginn.Value.Date + DateBeginnZeit.Value.TimeOfDay
            ende = DateEnde.Value.Date + DateEndeZeit.Value.TimeOfDay
        End If
        ' An end equal to the start is accepted. Only an end before the start is rejected, and
        ' then nothing is written.
        If ende < beginn Then
            MessageBox.Show("Das Ende des Termins liegt vor seinem Beginn.", "Termin", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        _termin.Subject = TextBetreff.Text
        _termin.Location = TextOrt.Text
        _termin.Description = TextBeschreibung.Text
        _termin.AllDay = CheckGanztags.Checked
        _termin.Start = beginn
        _termin.End = ende
        ' Each id is written only when an entry is selected, so an empty list leaves the old
        ' value.
        If ComboTeilnehmer.SelectedItem IsNot Nothing Then _termin.ResourceId = CType(ComboTeilnehmer.SelectedItem, Eintrag).Id
        If ComboTerminart.SelectedItem IsNot Nothing Then _termin.LabelKey = CType(ComboTerminart.SelectedItem, Eintrag).Id
        If ComboGebucht.SelectedItem IsNot Nothing Then _termin.StatusKey = CType(ComboGebucht.SelectedItem, Eintrag).Id
        _termin.CustomFields("Firma") = TextFirma.Text
        _termin.CustomFields("Strasse") = TextStrasse.Text
        _termin.CustomFields("Telefon") = TextTelefon.Text

        ' The series group is enabled only for patterns and normal appointments, so editing an
        ' occurrence or exception never changes its series.
        If GroupSerie.Enabled Then
            If CheckSerie.Checked Then
                _termin.Type = AppointmentType.Pattern
                Dim r = _termin.RecurrenceInfo
                r.Start = beginn
                r.Type = Serienarten(ComboSerienart.SelectedIndex)
                r.Periodicity = CInt(NumericIntervall.Value)
                ' WeekDays holds one bit per day, with Sunday as 1; DayOfWeek 3, a Wednesday,
                ' gives 1 << 3 = 8. Together with DayNumber and Month, this makes weekly, monthly
                ' and yearly series repeat on the start's weekday, day and month.
                r.WeekDays = CType(1 << CInt(beginn.DayOfWeek), WeekDays)
                r.DayNumber = beginn.Day
                r.Month = beginn.Month
                If CheckSerienende.Checked Then
                    r.Range = RecurrenceRange.EndByDate
                    r.End = DateSerienende.Value.Date
                Else
                    r.Range = RecurrenceRange.NoEndDate
                End If
            ElseIf _termin.Type = AppointmentType.Pattern Then
                _termin.Type = AppointmentType.Normal
            End If
        End If

        _termin.HasReminder = CheckErinnerung.Checked
        If CheckErinnerung.Checked Then
            Dim i As Integer = ComboErinnerung.SelectedIndex
            ' An index inside the fixed list takes its minutes. The appended extra item lies past
            ' the array and takes the minutes kept in Tag.
            Dim minuten As Integer = If(i >= 0 AndAlso i < Erinnerungsminuten.Length, Erinnerungsminuten(i), CInt(ComboErinnerung.Tag))
            _termin.Reminder.TimeBeforeStart = TimeSpan.FromMinutes(minuten)
        End If

        ' Occurrences and exceptions are never added on their own. A normal appointment or pattern
        ' not yet in the storage is added; one already there has been changed in place.
        If Not _termin.IsRecurring OrElse _termin.Type = AppointmentType.Pattern Then
            If Not _storage.Appointments.Contains(_termin) Then
                ' A new appointment made on the Urlaubsplaner page is a vacation entry (TerminTyp 1, its Gantt view).
                _termin.CustomFields("TerminTyp") = If(MDIForm.RibbonControl.SelectedPage Is MDIForm.RibbonUrlaub, 1, 0)
                _storage.Appointments.Add(_termin)
            End If
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonAbbrechen_Click(sender As Object, e As EventArgs) Handles ButtonAbbrechen.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
