Imports System.IO
Imports Google.Apis.Calendar.v3.Data
Imports Termin_und_Aufgabenplaner
Imports Xunit

' Google Calendar through frmGoogle, Google_Verbindung, Google_Teilnehmer_anlegen and GoogleSync, with the
' Calendar stand-in; the sign-in is passed with a token in the auth library's FileDataStore (XDG_DATA_HOME in Ordner).
Public Class GoogleTests

    ''' <summary>Puts a token where GoogleWebAuthorizationBroker's FileDataStore reads it ("user"), or points it at an empty folder.</summary>
    Private Shared Sub Anmeldung(mitToken As Boolean)
        ' Points the auth store at the running start's folder in both branches, so a token left by
        ' another test can't be found. Ordner is set by Starten, so each test calls Starten before
        ' this.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Ordner)
        If Not mitToken Then Return
        ' The token file goes into the "google-filedatastore/Google.Apis.Auth" folder below
        ' XDG_DATA_HOME, the path the summary names as where FileDataStore reads.
        Dim ablage = Path.Combine(Ordner, "google-filedatastore", "Google.Apis.Auth")
        Directory.CreateDirectory(ablage)
        ' The file name pairs the TokenResponse type name with the key "user", the entry the
        ' broker asks the store for. The JSON carries an access token, a refresh token and an
        ' expiry, so the stored response reads as a complete sign-in.
        File.WriteAllText(Path.Combine(ablage, "Google.Apis.Auth.OAuth2.Responses.TokenResponse-user"),
            "{""access_token"":""lokal"",""token_type"":""Bearer"",""expires_in"":3600,""refresh_token"":""lokal"",""IssuedUtc"":""2024-01-01T00:00:00Z""}")
    End Sub

    ''' <summary>
    ''' Google is switched on through the dialog, connected and saved, then switched off through a
    ''' second round of the same dialog.
    ''' </summary>
    <Fact>
    Public Sub FrmGoogleSchaltetEinVerbindetUndSpeichertUndAusSchaltetAb()
        Dim haupt = Starten()
        Try
            Anmeldung(True)
            Dim gut As Boolean = False
            ' The watcher runs this answer while frmGoogle is shown modally inside Goo's click.
            ' The success picture is read into gut while the dialog is still open, because the
            ' form is gone once the click returns.
            Antworten.Enqueue(Function(f)
                                  Dim g = CType(f, frmGoogle)
                                  g.CheckGooglesyn.Checked = True
                                  Assert.True(g.ButtonGoogleVerbinden.Visible)
                                  g.TextBoxGoogleBenutzer.Text = "anna@example.org"
                                  g.ButtonGoogleVerbinden.PerformClick()
                                  gut = g.PictureBoxGut.Visible
                                  Return DialogResult.OK
                              End Function)
            ' Returns only after the queued answer has set DialogResult and the dialog has closed.
            haupt.Goo.PerformClick()
            Assert.True(gut)
            Assert.Equal("Google-Kalender verbunden", haupt.StatusBar1.Panels(4).Text)
            ' The sync component must use the very CalendarService instance the main window
            ' connected with, not a second one.
            Assert.Same(haupt.service, haupt.DxGoogleCalendarSync1.CalendarService)
            ' Saving the Google settings rewrites MyPfade.res. The DatenbankPfad check shows that
            ' the database path written earlier is not lost in the rewrite.
            Dim pfade = BackstageTests.Lesen(Deklar.appData & "MyPfade.res")
            Assert.Equal(True, pfade("GoogleJaNein"))
            Assert.Equal("anna@example.org", pfade("GoogleBenutzer"))
            Assert.Equal(Deklar.DatenbankPfad, pfade("DatenbankPfad"))

            ' With the box cleared, OK turns Google off in memory (Deklar) and in the file, and
            ' empties the status panel.
            Antworten.Enqueue(Function(f)
                                  CType(f, frmGoogle).CheckGooglesyn.Checked = False
                                  Return DialogResult.OK
                              End Function)
            haupt.Goo.PerformClick()
            Assert.False(Deklar.GoogleJaNein)
            Assert.Equal(False, BackstageTests.Lesen(Deklar.appData & "MyPfade.res")("GoogleJaNein"))
            Assert.Equal("", haupt.StatusBar1.Panels(4).Text)
        Finally
            ' Runs even when an assertion fails, so the shared main window and watcher don't leak
            ' into the next test.
            Beenden(haupt)
        End Try
    End Sub

    <Fact>
    Public Sub OhneTokenIstGoogleNichtVerbunden()
        Dim haupt = Starten()
        Try
            ' Without a token the connection fails. The watcher answers the single message this
            ' raises, and the window reports that Google is not connected.
            Anmeldung(False)
            haupt.Google_Verbindung()
            Assert.Single(Meldungen)
            Assert.Equal("Google ist nicht verbunden", haupt.StatusBar1.Panels(4).Text)
            Assert.False(Deklar.mitGoogleverbunden)
        Finally
            Beenden(haupt)
        End Try
    End Sub

    <Fact>
    Public Sub KalenderEinmalAnlegenUndTermineInBeideRichtungenAbgleichen()
        Dim haupt = Starten()
        Try
            Anmeldung(True)
            haupt.Google_Verbindung()
            haupt.DxGoogleCalendarSync1.CalendarService = haupt.service
            ' A random six-character suffix keeps the Summary filter below from matching a
            ' calendar made by another run.
            Dim name = "Anna " & Guid.NewGuid().ToString("N").Substring(0, 6)
            Dim id = TeilnehmerAnlegen(haupt, name)
            Dim person = haupt.TerminplanerDataSet.Personen.FindByID(id)
            person.GoogleSyn = True
            ' Called twice on purpose: the Single below proves that a second call for the same
            ' participant creates no second calendar.
            haupt.Google_Teilnehmer_anlegen(name)
            haupt.Google_Teilnehmer_anlegen(name)
            Dim kalender = haupt.service.CalendarList.List().Execute().Items.Where(Function(k) k.Summary = name).ToList()
            Dim kalenderId = Assert.Single(kalender).Id

            ' A local appointment for the participant, to travel from the scheduler to Google.
            NeuerTermin(haupt.TerminplanerDataSet, "Zahnarzt", Date.Today.AddHours(10), id)
            ' Google_Teilnehmer_anlegen is never called for this participant, so his appointment
            ' has no calendar to go to. The list below shows it neither reaches the first
            ' participant's calendar nor stops the sync.
            Dim ohneKalender = TeilnehmerAnlegen(haupt, name.Replace("Anna", "Bernd")) ' Google sync on, his calendar gone at Google
            haupt.TerminplanerDataSet.Personen.FindByID(ohneKalender).GoogleSyn = True
            NeuerTermin(haupt.TerminplanerDataSet, "fremd", Date.Today.AddHours(12), ohneKalender)
            ' Written straight into the participant's Google calendar, to travel the other way.
            haupt.service.Events.Insert(New [Event] With {.Summary = "aus Google",
                .Start = New EventDateTime With {.DateTime = Date.Today.AddHours(14)},
                .End = New EventDateTime With {.DateTime = Date.Today.AddHours(15)}}, kalenderId).Execute()
            ' A single call syncs both directions.
            haupt.GoogleSync()
            Dim ereignisse = haupt.service.Events.List(kalenderId).Execute().Items.Select(Function(e) e.Summary).ToList()
            ' Sorted, because the order in which Google lists the events is not tested; exactly
            ' these two summaries must be present.
            Assert.Equal({"aus Google", "Zahnarzt"}, ereignisse.OrderBy(Function(s) s))
            ' Single also proves the Google event was imported just once.
            Dim zurueck = haupt.TerminplanerDataSet.Termine.Rows.Cast(Of DataRow).Single(Function(r) Equals(r("Betreff"), "aus Google"))
            Assert.Equal(id, CInt(zurueck("Wer")))
            Assert.Equal(0, CInt(zurueck("TerminTyp")))
            ' The imported row is an appointment (TerminTyp 0), and the scheduler's filter stays
            ' on appointments.
            Assert.Equal("TerminTyp = 0", haupt.TermineBindingSource.Filter)
        Finally
            Beenden(haupt)
        End Try
    End Sub
End Class
