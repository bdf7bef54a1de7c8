Imports DevExpress.XtraScheduler
Imports Termin_und_Aufgabenplaner
Imports Xunit

' Appointments through SchedulerControl1 → EditAppointmentFormShowing → OutlookAppointmentForm, the delete
' question and login gates of AppointmentDeleting, the "done" menu item, display text and images.
Public Class TermineTests

    ''' <summary>A participant Anna, an address, a type and a status, as the program's pages add them; returns Anna's ID.</summary>
    Private Shared Function Vorbereiten(haupt As MDIForm) As Integer
        ' Address, type and status go into the data set unsaved; only the participant is saved and
        ' reloaded, through TeilnehmerAnlegen.
        Dim ds = haupt.TerminplanerDataSet
        Dim adr = ds.Adressen.NewRow()
        adr("Firma") = "Muster GmbH" : adr("Vorname") = "Max" : adr("Nachname") = "Mustermann" : adr("Strasse") = "Hauptstr. 1"
        adr("PLZOrt") = "12345" : adr("Ort") = "Musterstadt" : adr("TelefonZentrale") = "0123-456"
        ds.Adressen.Rows.Add(adr)
        ' Type ID 5 "Kundendienst" and status ID 1 "gebucht" are the IDs the saved row must carry
        ' later.
        ds.Terminarten.Rows.Add(5, "Kundendienst", "30", "Yellow")
        ds.Gebuchtals.Rows.Add(1, "gebucht", Color.Orange.ToArgb())
        Return TeilnehmerAnlegen(haupt, "Anna")
    End Function

    ''' <summary>Clicks "Adresse ..." in the open appointment form and takes the first address from AdrUebernahme.</summary>
    Private Shared Sub AdresseUebernehmen(termin As OutlookAppointmentForm)
        ' ButtonAdresse opens AdrUebernahme modally, so PerformClick returns only after it closes.
        ' Until then, a timer polling every 50 ms picks the address.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim a = Application.OpenForms.OfType(Of AdrUebernahme)().FirstOrDefault()
                               If a Is Nothing OrElse Not a.Visible Then Return
                               ' Stopped first, so a later tick can't click OK a second time while
                               ' the dialog closes.
                               t.Stop()
                               ' Row handle 0 is the first address.
                               a.GridView1.FocusedRowHandle = 0
                               a.ButtonOK.PerformClick()
                           End Sub
        t.Start()
        termin.ButtonAdresse.PerformClick()
        t.Dispose()
    End Sub

    Private Shared Function Zeile(haupt As MDIForm) As TerminplanerDataSet.TermineRow
        ' Fails unless there is exactly one appointment row, which these tests keep.
        Return CType(haupt.TerminplanerDataSet.Termine.Rows.Cast(Of DataRow)().Single(), TerminplanerDataSet.TermineRow)
    End Function

    ''' <summary>The text the scheduler shows for the appointment's row.</summary>
    Private Shared Function Anzeige(haupt As MDIForm, apt As Appointment, Optional spalte As String = "Termin") As Object
        ' Refresh rebuilds the scheduler's grid from the current appointments. Rows are matched by
        ' reference to the Appointment in their Tag.
        haupt.SchedulerControl1.Refresh()
        Dim grid = haupt.SchedulerControl1.Controls.OfType(Of DataGridView)().Single()
        Return grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Tag Is apt).Cells(spalte).Value
    End Function

    <Fact>
    Public Sub NeuerTerminMitAdresseWirdGespeichertGezeigtUndGeaendert()
        Dim haupt = Starten()
        Try
            Dim anna = Vorbereiten(haupt)
            Dim heute = Date.Today
            ' Fills the form opened by NewAppointmentItem1. The address is taken while this form
            ' is still open.
            Antworten.Enqueue(Function(f)
                                  Dim t = CType(f, OutlookAppointmentForm)
                                  t.TextBetreff.Text = "Wartung"
                                  t.DateBeginnZeit.Value = heute.AddHours(10)
                                  t.DateEndeZeit.Value = heute.AddHours(11.5)
                                  ' Index 1 is the participant, and type index 1 is "Kundendienst"
                                  ' (ID 5); status index 0 is "gebucht" (ID 1). The checks below
                                  ' bear out all three.
                                  t.ComboTeilnehmer.SelectedIndex = 1
                                  t.ComboTerminart.SelectedIndex = 1
                                  t.ComboGebucht.SelectedIndex = 0
                                  t.TextBeschreibung.Text = "Heizung prüfen"
                                  AdresseUebernehmen(t)
                                  t.ButtonOK.PerformClick()
                                  Return DialogResult.OK
                              End Function)
            haupt.NewAppointmentItem1.PerformClick()

            Dim z = Zeile(haupt)
            ' The company and the full name are joined with " - ", and postcode and town with a
            ' space: "12345" and "Musterstadt" give "12345 Musterstadt".
            Assert.Equal({"Wartung", "Heizung prüfen", "Muster GmbH - Max Mustermann", "Hauptstr. 1", "12345 Musterstadt", "0123-456"},
                         {z("Betreff"), z("Info"), z("Firma"), z("Strasse"), z("Ort"), z("Telefon")})
            ' AddHours(11.5) stores the end at 11:30.
            Assert.Equal({heute.AddHours(10), heute.AddHours(11.5)}, {z("Uhrzeitvon"), z("Uhrzeitbis")})
            ' The row holds Wer, Terminart, TerminStatus and TerminTyp: the participant's ID, 5, 1
            ' and 0 for an appointment.
            Assert.Equal({anna, 5, 1, 0}, {z("Wer"), z("Terminart"), z("TerminStatus"), z("TerminTyp")})

            ' Captures what the reopened form shows, proving each field loads back from the saved
            ' row.
            Dim gesehen As String = Nothing
            Antworten.Enqueue(Function(f)
                                  Dim t = CType(f, OutlookAppointmentForm)
                                  gesehen = String.Join("|", t.TextBetreff.Text, t.TextFirma.Text, t.TextStrasse.Text, t.TextOrt.Text, t.TextTelefon.Text,
                                                        t.ComboTeilnehmer.Text, t.ComboTerminart.Text, t.ComboGebucht.Text, t.DateBeginnZeit.Value.ToString("HH:mm"))
                                  t.TextBetreff.Text = "Wartung Heizung"
                                  t.ButtonOK.PerformClick()
                                  Return DialogResult.OK
                              End Function)
            ' The row's Nummer serves as the appointment's id in the scheduler storage.
            Dim apt = haupt.SchedulerDataStorage1.Appointments.GetAppointmentById(z("Nummer"))
            haupt.SchedulerControl1.ShowEditAppointmentForm(apt)
            Assert.Equal("Wartung|Muster GmbH - Max Mustermann|Hauptstr. 1|12345 Musterstadt|0123-456|Anna|Kundendienst|gebucht|10:00", gesehen)
            Assert.Equal("Wartung Heizung", Zeile(haupt)("Betreff"))
            ' Editing changes the row in place and adds no second one.
            Assert.Equal(1, haupt.TerminplanerDataSet.Termine.Rows.Count)
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ''' <summary>A new appointment through the form: subject, today 10:00 for an hour, a daily series when serie.</summary>
    Private Shared Function Anlegen(haupt As MDIForm, betreff As String, Optional serie As Boolean = False) As Appointment
        ' The form is filled and confirmed by the watcher during the click below.
        Antworten.Enqueue(Function(f)
                              Dim t = CType(f, OutlookAppointmentForm)
                              t.TextBetreff.Text = betreff
                              t.DateBeginnZeit.Value = Date.Today.AddHours(10)
                              t.DateEndeZeit.Value = Date.Today.AddHours(11)
                              t.CheckSerie.Checked = serie
                              t.ButtonOK.PerformClick()
                              Return DialogResult.OK
                          End Function)
        haupt.NewAppointmentItem1.PerformClick()
        ' Refresh so the grid includes the new appointment. Lookup is by subject, so subjects must
        ' differ within a test.
        haupt.SchedulerControl1.Refresh()
        Dim grid = haupt.SchedulerControl1.Controls.OfType(Of DataGridView)().Single()
        ' Rows without an Appointment in their Tag become Nothing and are skipped.
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) TryCast(r.Tag, Appointment)).Single(Function(a) a IsNot Nothing AndAlso a.Subject = betreff)
    End Function

    <Fact>
    Public Sub SerienterminFragtObSerieOderNurDieserTerminGeoeffnetWird()
        Dim haupt = Starten()
        Try
            Dim termin = Anlegen(haupt, "Team", serie:=True)
            ' For a series the grid shows today's occurrence, not the pattern.
            Assert.Equal(AppointmentType.Occurrence, termin.Type)
            Dim geoeffnet As New List(Of String)
            ' Each round queues the answer to the series question first, then the form's answer.
            ' Yes opens the series; No opens only this occurrence.
            For Each antwort In {DialogResult.Yes, DialogResult.No}
                Antworte(antwort)
                Antworten.Enqueue(Function(f)
                                      Dim t = CType(f, OutlookAppointmentForm)
                                      ' Yes gives "Serie" (box checked, series group enabled), and
                                      ' No gives "Termin" (box cleared, group disabled).
                                      geoeffnet.Add(If(t.CheckSerie.Checked, "Serie", "") & If(t.GroupSerie.Enabled, "", "Termin"))
                                      ' Cancel leaves the appointment unchanged.
                                      Return DialogResult.Cancel
                                  End Function)
                haupt.SchedulerControl1.ShowEditAppointmentForm(termin)
            Next
            Assert.Equal({"Serie", "Termin"}, geoeffnet)
            Assert.Equal(Termin_und_Aufgabenplaner.My.Resources.Meldung1, haupt.StatusBar1.Panels("Meldung").Text) ' a cancelled form lets the sync run again
            ' Meldungen lists dialogs in the order they opened: the form opened by Anlegen comes
            ' first, then the first series question.
            Assert.StartsWith("Serientermin: Dies ist ein Serien-Termin!", Meldungen(1))
        Finally
            Beenden(haupt)
        End Try
    End Sub

    <Fact>
    Public Sub LoeschenFragtUndEntferntNurBeiJa()
        Dim haupt = Starten()
        Try
            Dim termin = Anlegen(haupt, "Zahnarzt")
            ' DeleteSelectedAppointments acts only on the selection.
            haupt.SchedulerControl1.ActiveView.SelectAppointment(termin)
            ' No keeps the row and Yes removes it; the last recorded dialog is the delete
            ' question.
            Antworte(DialogResult.No)
            haupt.SchedulerControl1.DeleteSelectedAppointments()
            Assert.Equal(1, haupt.TerminplanerDataSet.Termine.Rows.Count)
            Antworte(DialogResult.Yes)
            haupt.SchedulerControl1.DeleteSelectedAppointments()
            Assert.Equal(0, haupt.TerminplanerDataSet.Termine.Rows.Count)
            Assert.Equal("Termin löschen?: " & Termin_und_Aufgabenplaner.My.Resources.DeleteSelectedDay, Meldungen.Last())
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ' An occurrence changed on its own and then deleted becomes a deleted occurrence of its series; its day stays free.
    <Fact>
    Public Sub GeaenderterSerienterminWirdBeimLoeschenZumGeloeschtenTerminDerSerie()
        ' A file copy, read back with an adapter after the window has closed and saved.
        Dim datei = Kopie()
        Dim haupt = Starten(datei)
        Try
            Anlegen(haupt, "Jour fixe", serie:=True)
            Dim grid = haupt.SchedulerControl1.Controls.OfType(Of DataGridView)().Single()
            ' Re-reads the grid on each call, because the grid's rows are rebuilt on every
            ' refresh.
            Dim heute = Function() grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) TypeOf r.Tag Is Appointment).ToList()
            ' Answers the series question that the double-click raises.
            Antworte(DialogResult.No) ' only this appointment
            Antworten.Enqueue(Function(f)
                                  Dim t = CType(f, OutlookAppointmentForm)
                                  t.TextBetreff.Text = "Jour fixe heute"
                                  t.ButtonOK.PerformClick()
                                  Return DialogResult.OK
                              End Function)
            ' Double-clicking a cell of today's row opens the occurrence alone. Renaming it turns
            ' it into a changed occurrence.
            Eingeben(grid, "OnCellDoubleClick", New DataGridViewCellEventArgs(3, heute().Single().Index))
            Assert.Equal("Jour fixe heute", CType(heute().Single().Tag, Appointment).Subject)
            ' A real click selects the row. The Delete key, answered Yes, then deletes it.
            Klicken(grid, heute().Single())
            Antworte(DialogResult.Yes)
            Eingeben(grid, "OnKeyDown", New KeyEventArgs(Keys.Delete))
            haupt.SchedulerControl1.Refresh()
            Assert.Empty(heute())
            Deklar.Lizenz = True ' closing saves
            ' Closing saves to the file. Beenden in Finally then finds the window disposed and
            ' skips Close and Dispose.
            Beenden(haupt)
            Dim termine As New TerminplanerDataSet.TermineDataTable
            Adapter(Of TerminplanerDataSetTableAdapters.TermineTableAdapter)(datei).Fill(termine)
            ' In DevExpress's AppointmentType numbering, 1 is the series pattern and 4 a deleted
            ' occurrence. No row with 3, a changed occurrence, remains.
            Assert.Equal({1, 4}, termine.Rows.Cast(Of TerminplanerDataSet.TermineRow)().Select(Function(z) z.EventType).OrderBy(Function(t) t))
        Finally
            Beenden(haupt)
        End Try
    End Sub

    <Fact>
    Public Sub OhneAnmeldungWerdenBearbeitenUndLoeschenAbgelehnt()
        Dim haupt = Starten()
        Try
            Dim termin = Anlegen(haupt, "Zahnarzt")
            ' Login is required from here on. The new appointment and the delete are both refused
            ' with the login message.
            Deklar.Anmeldung = True
            haupt.NewAppointmentItem1.PerformClick() ' a new one: refused, nothing added
            haupt.SchedulerControl1.ActiveView.SelectAppointment(termin)
            haupt.SchedulerControl1.DeleteSelectedAppointments()
            Deklar.Anmeldung = False
            ' The edit below is refused too, on the holiday page's own check.
            haupt.RibbonControl.SelectedPage = haupt.RibbonUrlaub ' without "login required" the holiday page still asks for it
            haupt.SchedulerControl1.ShowEditAppointmentForm(termin)
            Assert.Equal(1, haupt.TerminplanerDataSet.Termine.Rows.Count)
            ' The last three dialogs are the three refusals, all with the same caption and text.
            Assert.Equal(Enumerable.Repeat("Anmeldung erforderlich: Sie sind nicht angemeldet!", 3), Meldungen.Skip(Meldungen.Count - 3))
            Assert.Equal("Zahnarzt", termin.Subject)
        Finally
            ' Reset in Finally because Deklar is shared with later tests.
            Deklar.Anmeldung = False
            Beenden(haupt)
        End Try
    End Sub

    <Fact>
    Public Sub ErledigtImKontextmenueUndAnzeigetext()
        Dim haupt = Starten()
        Try
            Vorbereiten(haupt)
            Dim termin = Anlegen(haupt, "Wartung")
            ' The scheduler's text joins subject, company, street, location and phone with line
            ' breaks. The description is set but does not appear in the text.
            termin.Location = "Musterstadt"
            termin.Description = "Heizung prüfen"
            termin.CustomFields("Firma") = "Muster GmbH"
            termin.CustomFields("Strasse") = "Hauptstr. 1"
            termin.CustomFields("Telefon") = "0123-456"
            Assert.Equal("Wartung" & vbCrLf & "Muster GmbH" & vbCrLf & "Hauptstr. 1" & vbCrLf & "Musterstadt" & vbCrLf & "0123-456", Anzeige(haupt, termin))
            ' The width of the image column's picture before the "done" tick is added.
            Dim ohneHaken = CType(Anzeige(haupt, termin, "Bilder"), Image).Width

            ' Builds a new menu on each call and raises PopupMenuShowing on it as the scheduler
            ' does. The program must add exactly one item for the selected appointment.
            Dim eintrag = Function()
                              haupt.SchedulerControl1.ActiveView.SelectAppointment(termin)
                              Dim menue As New SchedulerPopupMenu(SchedulerMenuItemId.AppointmentMenu, "Termin")
                              Ausloesen(haupt.SchedulerControl1, "PopupMenuShowing", New PopupMenuShowingEventArgs(menue))
                              Return CType(menue.Items.Single(), SchedulerMenuItem)
                          End Function
            Dim erledigt = eintrag()
            Assert.Equal("Termin erledigt", erledigt.Caption)
            erledigt.PerformClick()
            Assert.Equal(True, haupt.TerminplanerDataSet.Termine.Rows(0)("Erledigt"))
            ' The "done" tick widens the image by 18 pixels.
            Assert.Equal(ohneHaken + 18, CType(Anzeige(haupt, termin, "Bilder"), Image).Width)
            ' Once done, the same item offers to undo it.
            Dim nicht = eintrag()
            Assert.Equal("Termin nicht erledigt", nicht.Caption)
            nicht.PerformClick()
            Assert.False(CBool(haupt.TerminplanerDataSet.Termine.Rows(0)("Erledigt")))
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ' "Termine suchen" shows the search grid; its selected rows select their appointments in the scheduler; the find
    ' box keeps the grid's rows holding the typed text, the scheduler's stay; deleting the selected appointment removes its row.
    <Fact>
    Public Sub SuchgitterWaehltDieTermineImKalenderAus()
        Dim haupt = Starten()
        Try
            Anlegen(haupt, "Arzt")
            Anlegen(haupt, "Bank")
            Anlegen(haupt, "Chor")
            ' The search grid lives on the Termine tab under the name "gridsuch"; BarCheckSuchen
            ' toggles its visibility.
            Dim suche = CType(haupt.TabTermine.Controls("gridsuch"), DevExpress.XtraGrid.GridControl)
            haupt.BarCheckSuchen.PerformClick()
            Assert.True(suche.Visible)
            Dim tabelle = suche.Controls.OfType(Of DataGridView)().Single()
            ' The placeholder row for new entries is left out.
            Dim zeilen = tabelle.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).ToList()
            Dim gewaehlt = Function() String.Join(",", haupt.SchedulerControl1.SelectedAppointments.Cast(Of Appointment)().Select(Function(a) a.Subject).OrderBy(Function(t) t))
            Dim bank = zeilen.Single(Function(r) CType(r.DataBoundItem, DataRowView)("Betreff").Equals("Bank"))
            tabelle.ClearSelection()
            ' Selecting a grid row selects its appointment in the scheduler.
            bank.Selected = True
            Assert.Equal("Bank", gewaehlt())
            tabelle.ClearSelection()
            zeilen.Single(Function(r) CType(r.DataBoundItem, DataRowView)("Betreff").Equals("Arzt")).Selected = True
            Assert.Equal("Arzt", gewaehlt())
            tabelle.ClearSelection()
            Assert.Equal("Arzt", gewaehlt()) ' an empty selection leaves the scheduler's
            Dim finden = suche.Controls.OfType(Of TextBox)().Single()
            ' "ban" keeps only "Bank", so the match ignores case. The scheduler's binding source
            ' still holds all three rows.
            finden.Text = "ban"
            Assert.Equal({"Bank"}, tabelle.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CType(r.DataBoundItem, DataRowView)("Betreff")).ToArray())
            Assert.Equal(3, haupt.TermineBindingSource.Count)
            finden.Text = ""
            Dim betreffe = Function() tabelle.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(CType(r.DataBoundItem, DataRowView)("Betreff"))).ToArray()
            ' Remembers the second row's subject, then clicks that row as the user would.
            Dim vorletzter = betreffe()(1)
            Klicken(tabelle, tabelle.Rows(1))
            Assert.Equal(vorletzter, gewaehlt())
            Antworte(DialogResult.Yes)
            ' Yes deletes the selected appointment. Its row must leave the grid without any event
            ' handler exception.
            haupt.SchedulerControl1.DeleteSelectedAppointments()
            Assert.Empty(Fehler)
            Assert.Equal(2, betreffe().Length)
            Assert.DoesNotContain(vorletzter, betreffe())
            ' After the delete, the scheduler's selection follows whichever grid rows are now
            ' selected.
            Assert.Equal(String.Join(",", tabelle.SelectedRows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(CType(r.DataBoundItem, DataRowView)("Betreff"))).OrderBy(Function(t) t)), gewaehlt())
            ' A second click hides the search grid again.
            haupt.BarCheckSuchen.PerformClick()
            Assert.False(suche.Visible)
        Finally
            Beenden(haupt)
        End Try
    End Sub
End Class
