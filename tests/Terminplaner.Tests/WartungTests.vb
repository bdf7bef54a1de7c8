Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Threading
Imports Termin_und_Aufgabenplaner
Imports Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters
Imports Xunit

' The repair (the damaged database, the faulty recurrences of Bilder_anzeigen) and the update form.
' An exception that leaves an event handler goes to Application.ThreadException (without a handler Mono ends the
' test host's forms), so the tests that reach one catch it there.
Public Class WartungTests

    ' The test host runs as testhost.net48.exe from the dotnet SDK, so Application.StartupPath (argument 0) is not the program's
    ' folder, where JETCOMP.exe lies: the test sets argument 0 as "mono Terminplaner.exe" has it, through Mono's runtime.
    <DllImport("__Internal")>
    Private Shared Function mono_runtime_set_main_args(argc As Integer, argv As String()) As Integer
    End Function

    <Fact>
    Public Sub DefekteDatenbankWirdBeiseiteKopiertUndRepariert()
        Dim datei = Kopie(), ordner = Path.GetDirectoryName(datei) & " mit Leerzeichen" ' as under a user profile
        Directory.Move(Path.GetDirectoryName(datei), ordner)
        datei = Path.Combine(ordner, "Terminplaner.ri11")
        Dim ds As New TerminplanerDataSet
        For i = 1 To 60
            NeuerTermin(ds, "Termin " & i, Date.Today.AddHours(i))
        Next
        Adapter(Of TermineTableAdapter)(datei).Update(ds.Termine)
        Using f = File.OpenWrite(datei) ' the last page (appointments) gets a broken header
            f.Seek(-4096, SeekOrigin.End)
            f.Write(Enumerable.Repeat(CByte(255), 16).ToArray(), 0, 16)
        End Using
        Dim defekt = File.ReadAllBytes(datei)
        Dim fehler As Exception = Nothing
        Dim handler As ThreadExceptionEventHandler = Sub(o, e) fehler = e.Exception
        AddHandler Application.ThreadException, handler
        Dim argumente = Environment.GetCommandLineArgs()
        mono_runtime_set_main_args(1, {Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Terminplaner.exe")})
        Dim haupt = Starten(datei, False)
        Try
            Assert.True(Warten(Function() fehler IsNot Nothing, 60))
            Assert.Equal("Datenbank Fehler: Ihre Datenbank ist defekt und muss repariert werden!", Meldungen(0))
            Assert.IsType(Of NotSupportedException)(fehler) ' Application.Restart: the test host has no entry assembly
            Assert.Equal("die Datenbank wurde repariert! Terminplaner wird neu gestartet!", Application.OpenForms.OfType(Of Meldung).Single().Label1.Text)
            Assert.Equal(defekt, File.ReadAllBytes(Path.Combine(ordner, "Terminplaner_defekt.ri11")))
            Assert.False(File.Exists(Path.Combine(ordner, "Terminplaner_Temp.ri11")))
            Dim neu As New TerminplanerDataSet ' the repaired file reads: the appointments before the broken page are back
            Adapter(Of TermineTableAdapter)(datei).Fill(neu.Termine)
            Dim betreffe = neu.Termine.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Betreff"))).ToList()
            Assert.InRange(betreffe.Count, 1, 59)
            Assert.Equal(Enumerable.Range(1, betreffe.Count).Select(Function(i) "Termin " & i), betreffe)
        Finally
            mono_runtime_set_main_args(argumente.Length, argumente)
            RemoveHandler Application.ThreadException, handler
            If haupt.MeldStart IsNot Nothing Then haupt.MeldStart.Close()
            Beenden(haupt)
        End Try
    End Sub

    <Fact>
    Public Sub FehlerhafteWiederholungenWerdenKorrigiertUndDerPlanerStartetNeu()
        Dim datei = Kopie()
        Dim ds As New TerminplanerDataSet
        Dim g1 = Guid.NewGuid(), g2 = Guid.NewGuid()
        NeuerTermin(ds, "ohne Id", Date.Today.AddHours(7), art:=3).RecurrenceInfo = "<RecurrenceInfo Index=""0"" />" ' no series to look for
        Dim serie = NeuerTermin(ds, "Serie", Date.Today.AddHours(8), art:=1)
        serie.RecurrenceInfo = "<RecurrenceInfo Id=""" & g1.ToString() & """ Type=""0"" Range=""1"" OccurrenceCount=""5"" Periodicity=""1"" />"
        NeuerTermin(ds, "geändert", Date.Today.AddDays(1).AddHours(9), art:=3).RecurrenceInfo = "<RecurrenceInfo Id=""" & g1.ToString() & """ Index=""1"" />"
        NeuerTermin(ds, "verwaist", Date.Today.AddHours(9), art:=4).RecurrenceInfo = "<RecurrenceInfo Id=""" & g2.ToString() & """ Index=""2"" />"
        NeuerTermin(ds, "gespeichertes Vorkommen", Date.Today.AddDays(2).AddHours(8), art:=2).RecurrenceInfo = "<RecurrenceInfo Id=""" & g1.ToString() & """ Index=""2"" />"
        NeuerTermin(ds, "einzeln", Date.Today.AddHours(12)) ' a normal appointment: no RecurrenceInfo
        Adapter(Of TermineTableAdapter)(datei).Update(ds.Termine)

        ' Closing the notice (no OK) ends the branch: the start goes on with the rows as they are.
        Antworte(DialogResult.Cancel)
        Dim haupt = Starten(datei)
        Try
            Assert.Equal("Fehler in Termin-Datenbank: ", Meldungen(0).Substring(0, 28))
            Assert.True(haupt.Visible)
            Assert.Equal(6, Adapter(Of TermineTableAdapter)(datei).Anzahl())

            Assert.Null(Assembly.GetEntryAssembly()) ' so Application.Restart throws here and restarts nothing
            Antworte(DialogResult.OK)
            Assert.Throws(Of NotSupportedException)(Sub() haupt.Bilder_anzeigen())
            Dim neu As New TerminplanerDataSet
            Adapter(Of TermineTableAdapter)(datei).Fill(neu.Termine)
            Dim arten = neu.Termine.Rows.Cast(Of TerminplanerDataSet.TermineRow).ToDictionary(Function(r) CStr(r("Betreff")), Function(r) r.EventType)
            Assert.Equal(New Dictionary(Of String, Integer) From {{"ohne Id", 3}, {"Serie", 1}, {"geändert", 3}, {"gespeichertes Vorkommen", 3}, {"einzeln", 0}}, arten)
            Assert.False(Deklar.formschliessen)
        Finally
            Beenden(haupt)
        End Try
    End Sub

    <Fact>
    Public Sub UpdateFormLaedtOhneHostNichtsUndAbbrechenGibtCancel()
        Dim installer = Path.GetTempPath() & Deklar.UdateFile
        If File.Exists(installer) Then File.Delete(installer)
        Using form As New update
            form.Show()
            form.abbrechenButton.PerformClick()
            Assert.Equal(DialogResult.Cancel, form.DialogResult)
        End Using
        Using form As New update
            form.Show()
            form.Buttonstart.PerformClick()
            Assert.False(form.Buttonstart.Enabled)
            Assert.True(form.ProgressBar1.Visible)
            Assert.False(form.abbrechenButton.Visible)
            Wachen(True)
            Assert.True(Warten(Function() Meldungen.Count > 0, 30)) ' the download ends in error: told, nothing started, the form stays
            Wachen(False)
            Assert.Equal(": Der Download ist fehlgeschlagen.", Meldungen.Single())
            Assert.Equal(DialogResult.None, form.DialogResult)
            Assert.True(form.Buttonstart.Enabled)
            Assert.True(form.abbrechenButton.Visible)
            Assert.False(File.Exists(installer) AndAlso New FileInfo(installer).Length > 0)
        End Using
        Deklar.formschliessen = True
    End Sub
End Class
