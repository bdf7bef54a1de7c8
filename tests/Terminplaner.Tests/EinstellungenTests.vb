Imports System.IO
Imports System.Resources
Imports DevExpress.XtraScheduler
Imports Termin_und_Aufgabenplaner
Imports Xunit

' The settings panels and dialogs of the Einstellungen page, the reminders and the holidays.
Public Class EinstellungenTests

    ''' <summary>
    ''' The panel of type T must be the only one of its type on TabTermine; Single throws if
    ''' pressing a button leaves two of them.
    ''' </summary>
    Private Shared Function Panel(Of T As Control)(haupt As MDIForm) As T
        Return haupt.TabTermine.Controls.OfType(Of T)().Single()
    End Function

    ' A private control of a panel, found by its name.
    Private Shared Function Feld(Of T As Control)(c As Control, name As String) As T
        ' Find with True also searches nested controls; Single requires exactly one control with
        ' that name.
        Return CType(c.Controls.Find(name, True).Single(), T)
    End Function

    ' Types a time as the user does: a click on the hours, their digits, Right, the minutes' digits.
    Private Shared Sub Tippen(zeit As DevExpress.XtraEditors.TimeEdit, text As String)
        ' The TimeEdit's first child is its text field, which receives the raw mouse and key
        ' events.
        Dim feld = zeit.Controls(0)
        Application.DoEvents() ' shown, before the user clicks it
        ' A left mouse down at x = 3, at half the field's height, puts the caret in the hours.
        Eingeben(feld, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 3, feld.Height \ 2, 0))
        For Each z In text
            ' A colon becomes the Right key, which moves to the minutes; every other character is
            ' typed. For example, "06:00" sends 0, 6, Right, 0, 0.
            If z = ":"c Then Eingeben(feld, "OnKeyDown", New KeyEventArgs(Keys.Right)) Else Eingeben(feld, "OnKeyPress", New KeyPressEventArgs(z))
        Next
    End Sub

    ''' <summary>
    ''' Finds a day's check box by its control name in the calendar panel.
    ''' </summary>
    Private Shared Function Tag(uk As UserKalender, name As String) As DevExpress.XtraEditors.CheckEdit
        Return Feld(Of DevExpress.XtraEditors.CheckEdit)(uk, name)
    End Function

    ' The values load, edits reach the day view at once, "speichern" writes them and a restart shows them.
    <Fact>
    Public Sub KalenderEinstellungenWirkenSofortUndBleibenNachNeustart()
        Dim haupt = Starten()
        ' The path is kept so that the restart after Beenden opens the same database.
        Dim datei = Deklar.DatenbankPfad
        Try
            haupt.BarButtonKalender.PerformClick()
            Dim uk = Panel(Of UserKalender)(haupt)
            Assert.Equal("Terminplaner", uk.TextBoxTitel.Text)
            Assert.Equal("30 Minuten", uk.ComboBoxIntervall.Text)
            Assert.Equal("60", uk.ComboBoxSyn.Text)
            ' The starter settings have Monday and Friday checked and Saturday and Sunday
            ' unchecked.
            Assert.True(Tag(uk, "chkMo").Checked And Tag(uk, "chkFri").Checked And Not Tag(uk, "chkSun").Checked And Not Tag(uk, "chkSat").Checked)
            ' The save button stays hidden until a value changes.
            Assert.False(uk.ButtonSpeichern.Visible)

            ' Index 2 is 15 minutes, and the day view's time scale follows at once, before
            ' anything is saved.
            uk.ComboBoxIntervall.SelectedIndex = 2
            Assert.Equal(TimeSpan.FromMinutes(15), haupt.SchedulerControl1.DayView.TimeScale)
            Assert.True(uk.ButtonSpeichern.Visible)
            ' Only the start is typed; the work time, the end of work and the display end keep 8,
            ' 16 and 18. The view shows 6 to 18, and its work time is 8 to 16.
            Tippen(uk.TimeStart, "06:00")
            Assert.Equal(8, CDate(uk.TimeArbeit.EditValue).Hour)
            Assert.Equal(16, CDate(uk.TimeFeierabend.EditValue).Hour)
            Assert.Equal(18, CDate(uk.TimeEnde.EditValue).Hour)
            Dim ansicht = haupt.SchedulerControl1.DayView
            Assert.Equal(TimeSpan.FromHours(6), ansicht.VisibleTime.Start)
            Assert.Equal(TimeSpan.FromHours(18), ansicht.VisibleTime.End)
            Assert.Equal(TimeSpan.FromHours(8), ansicht.WorkTime.Start)
            Assert.Equal(TimeSpan.FromHours(16), ansicht.WorkTime.End)
            Tippen(uk.TimeArbeit, "07:30")
            Tippen(uk.TimeFeierabend, "18:00")
            ' The new work hours, 7:30 to 18:00, also take effect at once.
            Assert.Equal(New TimeSpan(7, 30, 0), ansicht.WorkTime.Start)
            Assert.Equal(TimeSpan.FromHours(18), ansicht.WorkTime.End)
            Tag(uk, "chkFri").Checked = False
            Tag(uk, "chkSun").Checked = True
            ' Index 2 of the sync list is the value that reads back as 120 after the restart.
            uk.ComboBoxSyn.SelectedIndex = 2
            uk.TextBoxTitel.Text = "Praxis"
            uk.ButtonSpeichern.PerformClick()
            Assert.False(uk.ButtonSpeichern.Visible)
            ' Five days are now checked, stored as the sum 31 of their day flags.
            Assert.Equal(1 + 2 + 4 + 8 + 16, Deklar.EinstellungenRow.weekdays)
        Finally
            Beenden(haupt)
        End Try

        haupt = Starten(datei)
        Try
            Dim zeile = Deklar.EinstellungenRow
            Assert.Equal("Praxis", zeile.kalendername)
            Assert.Equal(15, zeile.intervall)
            ' The sync choice is stored as 120, and the 7:30 start of work keeps its 30 minutes.
            Assert.Equal(120, zeile.synctime)
            Assert.Equal(6, zeile.AnzeigeStart.Hour)
            Assert.Equal(TimeSpan.FromMinutes(15), haupt.SchedulerControl1.DayView.TimeScale)
            Assert.Equal(TimeSpan.FromHours(18), haupt.SchedulerControl1.DayView.WorkTime.End)
            Assert.Equal(30, zeile.Arbeitstart.Minute)
            haupt.BarButtonKalender.PerformClick()
            Dim uk = Panel(Of UserKalender)(haupt)
            Assert.Equal("15 Minuten", uk.ComboBoxIntervall.Text)
            Assert.Equal("120", uk.ComboBoxSyn.Text)
            Assert.True(Tag(uk, "chkSun").Checked And Tag(uk, "chkThu").Checked And Not Tag(uk, "chkFri").Checked)
            Assert.Equal(6, CDate(uk.TimeStart.EditValue).Hour)
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ' A new participant is saved to Personen and reaches the tree and the scheduler's resources.
    <Fact>
    Public Sub NeuerTeilnehmerWirdGespeichertUndErscheintImBaumUndAlsRessource()
        Dim haupt = Starten()
        Try
            haupt.BarButtonTeilnehmer.PerformClick()
            Dim ut = Panel(Of UserTeilnehmer)(haupt)
            ' A new participant: name, first e-mail entry, and the visible, locked and Google
            ' flags set before the colour and the picture.
            ut.ButtonneuenTeilnehmer.PerformClick()
            ut.txtName.EditValue = "Anna"
            ut.txtEmailAddress.SelectedIndex = 0
            ut.chkVisible.Checked = True
            ut.chkLocked.Checked = True
            ut.CheckBoxUserGoogle.Checked = True
            ' a click on the colour box opens the colour dialog: the red field of its palette, OK
            Antworten.Enqueue(Function(f)
                                  Dim palette = f.Controls.Cast(Of Control)().Single(Function(k) k.GetType().Name = "BaseColorControl")
                                  ' Within the palette, the controls with Left = 0 are sorted from
                                  ' top to bottom, and the second of them is clicked; it must give
                                  ' red.
                                  Eingeben(palette.Controls.Cast(Of Control)().Where(Function(k) k.Left = 0).OrderBy(Function(k) k.Top).ElementAt(1), "OnClick", EventArgs.Empty)
                                  Return DialogResult.OK
                              End Function)
            Eingeben(ut.UltraColorFarbe1.Controls(0), "OnClick", EventArgs.Empty)
            ' The colour is kept as the ARGB integer written as text; for red that is -65536,
            ' which is also what Personen stores.
            Assert.Equal(CStr(Color.Red.ToArgb()), ut.TextFarbe.Text)
            ' "Bild": a picture chosen in the file dialog
            Dim bild = Path.Combine(Ordner, "anna.png")
            ' A 4×4 PNG in the test folder serves as the picture.
            Using b As New Bitmap(4, 4) : b.Save(bild, Imaging.ImageFormat.Png) : End Using
            Antworten.Enqueue(Function(f)
                                  ' Of the file dialog's controls, the plain editable ComboBox
                                  ' takes the path and the "Open" button confirms it.
                                  f.Controls.OfType(Of ComboBox)().Single(Function(k) k.GetType() Is GetType(ComboBox) AndAlso k.DropDownStyle = ComboBoxStyle.DropDown).Text = bild
                                  f.Controls.OfType(Of Button)().Single(Function(k) k.Text = "Open").PerformClick()
                                  Return DialogResult.OK
                              End Function)
            ut.ButtonBild.PerformClick()
            ' The save button appears once there are unsaved changes, and it hides again after
            ' saving.
            Assert.True(ut.Buttonspeichern.Visible)
            ut.Buttonspeichern.PerformClick()
            Assert.False(ut.Buttonspeichern.Visible)

            Dim gelesen As New TerminplanerDataSet()
            Dim ta As New TerminplanerDataSetTableAdapters.PersonenTableAdapter()
            ta.Connection.ConnectionString = Deklar.Provider & Deklar.DatenbankPfad
            ta.Fill(gelesen.Personen)
            Dim p = Assert.Single(gelesen.Personen.Rows.Cast(Of TerminplanerDataSet.PersonenRow)())
            Assert.Equal("Anna", p.Person)
            Assert.Equal("-65536", p.Farbe)
            ' The chosen picture is stored as bytes in Foto.
            Assert.False(p.IsNull("Foto"))
            Assert.Equal(1, p.Kategorie)
            ' The visible and locked check boxes arrive as sichtbar and gesperrt.
            Assert.True(p.sichtbar And CBool(p("gesperrt")))
            Assert.NotNull(haupt.TreeListTeilnehmer.FindNodeByFieldValue("Person", "Anna"))
            ' The scheduler resource uses the Personen ID as its id and the name as its caption.
            Dim r = haupt.SchedulerDataStorage1.Resources.GetResourceById(p.ID)
            Assert.Equal("Anna", r.Caption)
            ' synced: tabbing through the unchanged name keeps the sync; a rename turns it off with a warning
            ut.txtName.Focus() : ut.TextFarbe.Focus()
            Assert.True(ut.CheckBoxUserGoogle.Checked)
            ut.txtName.Focus() : ut.txtName.EditValue = "Anna B" : ut.TextFarbe.Focus()
            Assert.False(ut.CheckBoxUserGoogle.Checked)
            ' The rename warning must have appeared exactly once.
            Assert.Single(Meldungen, Function(m) m.StartsWith("ACHTUNG!!!!: Achtung, wenn Sie in diesem Feld den Namen"))
            ut.ButtonneuenTeilnehmer.PerformClick()
            Assert.Null(ut.PictureEdit1.Image) ' the next one starts without Anna's picture
            ' Cora is saved without a group, so Personen gains her row but the rebuilt tree has no
            ' node for her.
            ut.txtName.EditValue = "Cora" ' saved without a group: the tree is built again, without her
            ut.Buttonspeichern.PerformClick()
            Assert.Equal(2, haupt.TerminplanerDataSet.Personen.Rows.Count)
            Assert.Null(haupt.TreeListTeilnehmer.FindNodeByFieldValue("Person", "Cora"))
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ' Photos on, participants per page, and the order of the participants saved and applied by Personen_laden.
    <Fact>
    Public Sub DesignFotosZahlUndReihenfolge()
        Dim haupt = Starten()
        Try
            TeilnehmerAnlegen(haupt, "Anna")
            Dim bob = TeilnehmerAnlegen(haupt, "Bob")
            ' Before any order is saved, Anna, created first, comes first.
            Assert.Equal("Anna", haupt.PersonenBindingSource(0)("Person"))
            haupt.BarButtonDesign.PerformClick()
            Dim ud = Panel(Of UserDesign)(haupt)
            ud.CheckFoto.Checked = True
            Assert.True(Deklar.EinstellungenRow.bilderzeigen)
            Assert.Equal("Foto", haupt.SchedulerDataStorage1.Resources.Mappings.Image)
            ' The number of participants per page goes straight to the day view's
            ' ResourcesPerPage.
            ud.UserZahl.Value = 2
            Assert.Equal(2, haupt.SchedulerControl1.DayView.ResourcesPerPage)
            ud.Teil1.Text = "Bob"
            ud.Teil2.Text = "Anna"
            ud.ButtonSave.PerformClick()
            Assert.Equal("Bob", haupt.PersonenBindingSource(0)("Person"))
            ' The order file stores Bob's ID under key "1" as an Int32; GetResourceData returns
            ' its raw bytes, and the first four are read back.
            Using rr As New ResourceReader(Deklar.appData & "Reihenfolge_Terminplaner.res")
                Dim typ As String = Nothing, daten As Byte() = Nothing
                rr.GetResourceData("1", typ, daten)
                Assert.Equal(bob, BitConverter.ToInt32(daten, 0))
            End Using
            Dim gelesen As New TerminplanerDataSet()
            ' Photos on and two per page are also written to the Einstellungen row in the
            ' database.
            haupt.EinstellungenTableAdapter.Fill(gelesen.Einstellungen)
            Dim e = CType(gelesen.Einstellungen.Rows(0), TerminplanerDataSet.EinstellungenRow)
            Assert.True(e.bilderzeigen)
            Assert.Equal(2, e.UserZahl)
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ' An order file that names no participant is reported and deleted; the order falls back to the IDs.
    <Fact>
    Public Sub FehlerhafteReihenfolgeDateiWirdGemeldetUndGeloescht()
        Dim haupt = Starten()
        Try
            TeilnehmerAnlegen(haupt, "Anna")
            Dim datei = Deklar.appData & "Reihenfolge_Terminplaner.res"
            Directory.CreateDirectory(Deklar.appData)
            Using w As New ResourceWriter(datei)
                ' Key "1" holds 999, which matches no participant's ID.
                w.AddResource("1", 999)
            End Using
            ' On loading, the bad file is reported and deleted, and the order falls back to the
            ' IDs, with Anna first.
            haupt.Personen_laden()
            Assert.Contains(Meldungen, Function(m) m.StartsWith("Fehler in Datei"))
            Assert.False(File.Exists(datei))
            Assert.Equal("Anna", haupt.PersonenBindingSource(0)("Person"))
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ' The chosen participants are saved and checked again; a due reminder of theirs opens "Termin von ..."
    ' in their colour, one of another participant does not.
    <Fact>
    Public Sub AlarmAuswahlGespeichertUndErinnerungNurFuerGewaehlte()
        Dim haupt = Starten()
        Try
            ' TeilnehmerAnlegen takes the colour as ARGB text and returns the participant's ID,
            ' which is used below as the resource id.
            Dim anna = TeilnehmerAnlegen(haupt, "Anna", CStr(Color.Red.ToArgb()))
            Dim bob = TeilnehmerAnlegen(haupt, "Bob", CStr(Color.Blue.ToArgb()))
            haupt.BarButtonAlarm.PerformClick()
            Dim ua = Panel(Of UserAlarm)(haupt)
            ua.TreeList1.FindNodeByFieldValue("ID", anna).Checked = True
            ua.ButtonSpeichern.PerformClick()
            ' Alarm holds each chosen ID followed by a comma, so "5," for ID 5 alone.
            Assert.Equal(anna & ",", haupt.Alarm)
            Assert.True(File.Exists(Deklar.appData & "Alarm_Terminplaner.res"))
            ' Clearing Alarm and loading again shows that it is read back from
            ' Alarm_Terminplaner.res.
            haupt.Alarm = Nothing
            haupt.Personen_laden()
            Assert.Equal(anna & ",", haupt.Alarm)
            haupt.BarButtonAlarm.PerformClick()
            ua = Panel(Of UserAlarm)(haupt)
            Assert.True(ua.TreeList1.FindNodeByFieldValue("ID", anna).Checked)
            Assert.False(ua.TreeList1.FindNodeByFieldValue("ID", bob).Checked)

            ' One reminder appointment for each participant, starting in five minutes, so both are
            ' due within the wait below.
            For Each wer In {anna, bob}
                Dim a = haupt.SchedulerDataStorage1.CreateAppointment(AppointmentType.Normal)
                a.Start = Date.Now.AddMinutes(5)
                a.End = a.Start.AddHours(1)
                a.Subject = "Besprechung " & wer
                a.ResourceId = wer
                a.HasReminder = True
                haupt.SchedulerDataStorage1.Appointments.Add(a)
            Next
            ' The sound plays through ALSA: this machine has no sound card, a null device takes it.
            File.WriteAllText(Path.Combine(Ordner, "asound.conf"), "pcm.!default { type null }" & vbLf)
            Environment.SetEnvironmentVariable("ALSA_CONFIG_PATH", Path.Combine(Ordner, "asound.conf"))
            Dim offen = Function() Application.OpenForms.OfType(Of DevExpress.XtraScheduler.Forms.RemindersForm)().ToList()
            ' The reminders window must open before Warten's limit runs out.
            Assert.True(Warten(Function() offen().Count > 0, 20))
            ' Only one window may open, and its header names only Anna, in her red; Bob's reminder
            ' brings no window of its own.
            Dim f = Assert.Single(offen())
            Dim kopf = f.Controls.OfType(Of ualarm)().Single().LabelTeilnehmer
            Assert.Equal("Termin von Anna", kopf.Text)
            Assert.Equal(Color.Red.ToArgb(), kopf.BackColor.ToArgb())
            f.Close()
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ' Without an alarm setting the due reminders are suppressed.
    <Fact>
    Public Sub OhneAlarmEinstellungKeineErinnerung()
        Dim haupt = Starten()
        Try
            Dim anna = TeilnehmerAnlegen(haupt, "Anna")
            Assert.Null(haupt.Alarm)
            Dim a = haupt.SchedulerDataStorage1.CreateAppointment(AppointmentType.Normal)
            a.Start = Date.Now.AddMinutes(5)
            a.End = a.Start.AddHours(1)
            a.ResourceId = anna
            a.HasReminder = True
            haupt.SchedulerDataStorage1.Appointments.Add(a)
            ' The condition never holds, so this waits for the full time before checking that no
            ' reminders window opened.
            Warten(Function() False, 12)
            Assert.Empty(Application.OpenForms.OfType(Of DevExpress.XtraScheduler.Forms.RemindersForm)())
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ' Different passwords are refused and cleared, equal ones are stored hashed in Einstellungen.login; after a restart
    ' with login required, only both values log in, and logging out clears them.
    <Fact>
    Public Sub PasswortSpeichernUndAnmeldenAbmelden()
        Dim haupt = Starten()
        Dim datei = Deklar.DatenbankPfad
        Try
            Dim geleert As Boolean
            Antworten.Enqueue(Function(f)
                                  Dim s = CType(f, frmSicherheit)
                                  ' The queued answer works inside the frmSicherheit dialog
                                  ' through ImDialog: first two different passwords, then equal
                                  ' ones.
                                  ImDialog(f, Sub()
                                                    s.TextBoxBenutzer.Text = "max"
                                                    s.CheckBoxAnmeldung.Checked = True
                                                    s.Pass1.Text = "geheim" : s.Pass2.Text = "anders"
                                                    s.ButtonPasswort.PerformClick()
                                                    ' After the mismatch, both password boxes must be
                                                    ' empty.
                                                    geleert = s.Pass1.Text = "" And s.Pass2.Text = ""
                                                    s.Pass1.Text = "geheim" : s.Pass2.Text = "geheim"
                                                    s.ButtonPasswort.PerformClick()
                                                End Sub)
                                  Return DialogResult.OK
                              End Function)
            haupt.BarButtonPasswort.PerformClick()
            Assert.True(geleert)
            ' From the second recorded message on: Pass4 for the mismatch, then Pass2 for the
            ' saved password.
            Assert.Equal({Termin_und_Aufgabenplaner.My.Resources.Pass4, Termin_und_Aufgabenplaner.My.Resources.Pass2}, Meldungen.Skip(1).ToArray())
            Dim info = CType(wandler.ByteArrayToObject(Deklar.EinstellungenRow.login), EinstellungenInfo)
            Assert.Equal("max", info.Benutzer)
            Assert.StartsWith("PBKDF2:", info.Passwort) ' stored as a salted hash, not as typed
            ' The stored bytes must not contain the typed password as plain text.
            Assert.DoesNotContain("geheim", Text.Encoding.UTF8.GetString(Deklar.EinstellungenRow.login))
            Assert.True(info.Anmeldung)
        Finally
            Beenden(haupt)
        End Try

        haupt = Starten(datei)
        Try
            ' On the next start, the stored login flag turns on Deklar.Anmeldung and shows the
            ' login ribbon.
            Assert.True(Deklar.Anmeldung)
            Assert.True(haupt.RibbonAnmeldung.Visible)
            haupt.TextBenutzer.EditValue = "max"
            haupt.TextPasswort.EditValue = "falsch"
            ' A wrong password does not log in; the right one does, and only then does the logout
            ' button show.
            haupt.BarButtonAnmelden.PerformClick()
            Assert.False(Deklar._ichbinAngemeldet)
            haupt.TextPasswort.EditValue = "geheim"
            haupt.BarButtonAnmelden.PerformClick()
            Assert.True(Deklar._ichbinAngemeldet)
            Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Always, haupt.BarButtonAbmelden.Visibility)
            haupt.BarButtonAbmelden.PerformClick()
            Assert.False(Deklar._ichbinAngemeldet)
            ' Logging out sets both fields to empty strings.
            Assert.Equal({"", ""}, {haupt.TextBenutzer.EditValue, haupt.TextPasswort.EditValue})
        Finally
            ' These flags are shared across tests, so they are reset so that later tests start
            ' logged out and without login required.
            Deklar._ichbinAngemeldet = False : Deklar.Anmeldung = False : Deklar._Benutzer = Nothing : Deklar._Passwort = Nothing
            Beenden(haupt)
        End Try
    End Sub
End Class
