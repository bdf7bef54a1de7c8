Imports System.IO
Imports Termin_und_Aufgabenplaner
Imports Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters
Imports Xunit
Imports Res = Termin_und_Aufgabenplaner.My.Resources

' The sync timer (Prüfer): the countdown, and behind the licence its tick (run at once by a short interval).
Public Class PrueferTests

    ''' <summary>
    ''' Reads the number from the "Synch" panel. "nächste Synchronisierung in 42 …" split on spaces
    ''' has "42" as its fourth word. Any other text gives -1, so Warten keeps waiting.
    ''' </summary>
    Private Shared Function Sekunden(haupt As MDIForm) As Integer
        Dim text = haupt.StatusBar1.Panels("Synch").Text
        Return If(text.StartsWith("nächste Synchronisierung in "), CInt(text.Split(" "c)(3)), -1)
    End Function

    <Fact>
    Public Sub StatusZaehltJedeSekundeHerunter()
        Dim haupt = Starten()
        Try
            ' Waits for the first countdown text.
            Assert.True(Warten(Function() Sekunden(haupt) > 0))
            Dim erste = Sekunden(haupt)
            ' The next value must appear within three seconds, showing one step of one second.
            Assert.True(Warten(Function() Sekunden(haupt) = erste - 1, 3))
            haupt.Synprüfer.Tim.Interval = 100 ' each sync interval starts the countdown again (the demo's tick saves nothing)
            ' Only pumps messages for three seconds, so several sync ticks can run.
            Warten(Function() False, 3)
            ' After each sync the counter restarts at SynTime in seconds. For SynTime 60000 that
            ' is 60, or 59 if one countdown second has passed; InRange allows both.
            Assert.InRange(haupt.Synprüfer.SZaehler, Deklar.SynTime \ 1000 - 1, Deklar.SynTime \ 1000)
            Assert.Equal(Res.Meldung1, haupt.StatusBar1.Panels("Meldung").Text)
        Finally
            Beenden(haupt)
        End Try
    End Sub

    <Fact>
    Public Sub TickSpeichertFuehrtZusammenUndLaedtNeuWennDieDatenbankWenigerHat()
        ' A copy the test can also open with its own adapter, as another planner would.
        Dim datei = Kopie()
        Dim haupt = Starten(datei)
        Try
            ' With the licence on, the tick saves instead of only counting down.
            Deklar.Lizenz = True
            Dim ds = haupt.TerminplanerDataSet
            NeuerTermin(ds, "Zahnarzt", Date.Today.AddHours(9))
            NeueAufgabe(ds, "Bericht", Date.Today)
            haupt.Synprüfer.Tim.Interval = 100
            ' Waits until the tick has saved everything. A Nummer and an ID above zero show that
            ' the database gave the rows their keys.
            Assert.True(Warten(Function() Not ds.HasChanges() AndAlso ds.Termine.Rows.Count = 1))
            Assert.True(CInt(ds.Termine.Rows(0)("Nummer")) > 0)
            Assert.Equal(1, Adapter(Of TermineTableAdapter)(datei).Anzahl())
            Assert.True(CInt(ds.Aufgaben.Rows(0)("ID")) > 0)

            ' Another planner writes an appointment: the next tick merges it.
            Dim fremd As New TerminplanerDataSet
            NeuerTermin(fremd, "vom Kollegen", Date.Today.AddDays(1).AddHours(8))
            Adapter(Of TermineTableAdapter)(datei).Update(fremd.Termine)
            ' The external row is merged into the loaded set.
            Assert.True(Warten(Function() ds.Termine.Rows.Count = 2))

            ' The database now holds fewer appointments than the scheduler: all are reloaded.
            fremd.Termine.Rows(0).Delete()
            Adapter(Of TermineTableAdapter)(datei).Update(fremd.Termine)
            ' The file now holds one appointment against two in the scheduler, so everything is
            ' reloaded and the external row disappears.
            Assert.True(Warten(Function() ds.Termine.Rows.Count = 1))
            Assert.Equal("Zahnarzt", ds.Termine.Rows(0)("Betreff"))
        Finally
            Beenden(haupt)
        End Try
    End Sub

    <Fact>
    Public Sub TickOhneDateiMeldetUndEinFehlerGehtNachFehlerTxt()
        Dim datei = Kopie()
        Dim haupt = Starten(datei)
        Try
            Deklar.Lizenz = True
            Dim gesichert = datei & ".weg"
            ' With the database moved away, the next tick shows the "cannot" message.
            File.Move(datei, gesichert)
            haupt.Synprüfer.Tim.Interval = 100
            Assert.True(Warten(Function() Meldungen.Count > 0))
            ' The resource text has a placeholder filled with a line break.
            Assert.Equal(Res.kannnicht1 & ": " & String.Format(Res.kannnicht, vbCrLf), Meldungen(0))

            ' A file that is not a database makes the tick fail. The error is written to
            ' Fehler.txt beside the database path, with the machine name, and the status shows
            ' Meldung4.
            File.WriteAllText(datei, "keine Datenbank")
            Dim fehler = Path.Combine(Path.GetDirectoryName(datei), "Fehler.txt")
            Assert.True(Warten(Function() File.Exists(fehler)))
            Assert.Equal(Res.Meldung4, haupt.StatusBar1.Panels("Meldung").Text)
            Assert.Contains(Environment.MachineName, File.ReadAllText(fehler))
        Finally
            Beenden(haupt)
        End Try
    End Sub
End Class
