Imports System.IO
Imports System.Reflection
Imports System.Resources
Imports DevExpress.XtraBars.Ribbon
Imports Termin_und_Aufgabenplaner
Imports Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters
Imports Xunit
Imports Res = Termin_und_Aufgabenplaner.My.Resources

' The backstage view (archive, open another database, print, info, Ende) and the window's close.
Public Class BackstageTests

    ''' <summary>
    ''' Without a license (this test never sets Deklar.Lizenz), archiving, opening another database
    ''' and Ende each produce only the demo notice. Ende still disposes the window, but the unsaved
    ''' appointment, any archive file and the view settings file must not appear.
    ''' </summary>
    <Fact>
    Public Sub OhneLizenzZeigenArchivOeffnenUndEndeNurDenHinweis()
        ' Kopie puts the database in a folder of its own, so the later search for Archiv* files in
        ' that folder can only find what this test caused.
        Dim datei = Kopie()
        Dim haupt = Starten(datei)
        Try
            Waehlen(haupt, haupt.BackstageViewTabArchive)
            Archiv(haupt).OK_Button.PerformClick()
            ' This item is the one that opens another database, as the licensed test below shows
            ' through its file dialog.
            Waehlen(haupt, haupt.BackstageViewButtonItem2)
            Dim demo = Res.Demo2 & ": " & Res.Demo1
            ' The comparison is with the whole list, so exactly two messages may have been
            ' recorded: one from the archive OK and one from the open item, both the Demo2/Demo1
            ' pair joined by ': '.
            Assert.Equal({demo, demo}, Meldungen)
            ' The row exists only in the in-memory data set; the zero count read from the file
            ' afterwards shows that an unlicensed Ende does not save it.
            NeuerTermin(haupt.TerminplanerDataSet, "ungespeichert", Date.Today.AddHours(9))
            Waehlen(haupt, haupt.BackstageViewButtonEnde)
            Assert.True(haupt.IsDisposed)
            ' Ende reports a different resource pair (DEMOVersion and Demo) from the one used for
            ' archive and open.
            Assert.Equal(Res.DEMOVersion & ": " & Res.Demo, Meldungen.Last())
            Assert.Equal(0, Adapter(Of TermineTableAdapter)(datei).Anzahl())
            Assert.Empty(Directory.GetFiles(Path.GetDirectoryName(datei), "Archiv*"))
            ' Ansicht.res is where a licensed Ende stores the window size, as the last test reads
            ' it; here it must not have been written.
            Assert.False(File.Exists(Deklar.appData & "Ansicht.res"))
        Finally
            ' In Finally, so the window is cleaned up even when an assert above throws.
            Beenden(haupt)
        End Try
    End Sub

    ''' <summary>
    ''' Licensed archiving: an archive file already at the target name blocks the run and nothing is
    ''' deleted. Once the name is free, the database is copied to the archive and rows before the
    ''' cut-off are deleted from the live file. No tempdb.ri11 may be left, and the final restart
    ''' throws because there is no entry assembly.
    ''' </summary>
    <Fact>
    Public Sub ArchivierenMitLizenzKopiertLoeschtAltesVerdichtetUndStartetNeu()
        Dim datei = Kopie()
        Dim ds As New TerminplanerDataSet
        ' Each table gets one row dated 2020, before the cut-off below, and one dated today or
        ' later, so the cut-off splits both tables.
        NeuerTermin(ds, "alt", New Date(2020, 5, 4, 9, 0, 0))
        NeuerTermin(ds, "neu", Date.Today.AddDays(3).AddHours(9))
        NeueAufgabe(ds, "alte Aufgabe", New Date(2020, 5, 4))
        NeueAufgabe(ds, "neue Aufgabe", Date.Today)
        ' Written straight into the file through the adapters, before the window is started on it.
        Adapter(Of TermineTableAdapter)(datei).Update(ds.Termine)
        Adapter(Of AufgabenTableAdapter)(datei).Update(ds.Aufgaben)
        Dim haupt = Starten(datei)
        Try
            Deklar.Lizenz = True
            Assert.Null(Assembly.GetEntryAssembly()) ' so Application.Restart throws here and restarts nothing
            Dim stichtag = New Date(2023, 6, 15)
            ' The expected archive name carries the cut-off's month and year (6 and 2023 for the
            ' date set below) and lies beside the database.
            Dim archivdatei = Path.Combine(Path.GetDirectoryName(datei), "Archiv6_2023.ri11")
            Waehlen(haupt, haupt.BackstageViewTabArchive)
            Dim seite = Archiv(haupt)
            seite.DateTimePicker1.Value = stichtag
            ' With a file already at that name, archiving must stop: the notice repa11 is shown,
            ' the page stays open and the live file still has both appointments.
            File.WriteAllText(archivdatei, "schon da")
            seite.OK_Button.PerformClick()
            Assert.Equal("Archivieren: " & Res.repa11, Meldungen.Last())
            Assert.True(seite.Visible)
            Assert.Equal(2, Adapter(Of TermineTableAdapter)(datei).Anzahl())

            File.Delete(archivdatei)
            ' Now the name is free, so archiving runs through to the restart, which throws here;
            ' the asserts after it check what had been done before that point.
            Assert.Throws(Of NotSupportedException)(Sub() seite.OK_Button.PerformClick())
            Assert.Equal("Archivieren: " & Res.repa10, Meldungen.Last())
            ' The archive is taken before the deletion, so it holds both appointments, the 2020
            ' one and the future one.
            Assert.Equal(2, Adapter(Of TermineTableAdapter)(archivdatei).Anzahl())
            Dim live As New TerminplanerDataSet
            Adapter(Of TermineTableAdapter)(datei).Fill(live.Termine)
            Adapter(Of AufgabenTableAdapter)(datei).Fill(live.Aufgaben)
            ' Only the rows dated on or after the cut-off remain live: "neu" of the appointments
            ' and "neue Aufgabe" of the tasks.
            Assert.Equal("neu", Assert.Single(live.Termine.Rows.Cast(Of DataRow))("Betreff"))
            Assert.Equal("neue Aufgabe", Assert.Single(live.Aufgaben.Rows.Cast(Of DataRow))("Notiz"))
            ' After the compacting step named in the test title, no tempdb.ri11 may remain next to
            ' the database.
            Assert.False(File.Exists(Path.Combine(Path.GetDirectoryName(datei), "tempdb.ri11")))
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ''' <summary>
    ''' Licensed "open another database": the path chosen in the file dialog is written to
    ''' MyPfade.res under DatenbankPfad, and then a restart is attempted, which throws here.
    ''' </summary>
    <Fact>
    Public Sub AndereDatenbankMitLizenzSpeichertDenPfadUndStartetNeu()
        Dim haupt = Starten()
        Try
            Deklar.Lizenz = True
            Assert.Null(Assembly.GetEntryAssembly())
            Dim andere = Kopie()
            Antworten.Enqueue(Function(f) ' types the name into the file dialog and clicks its open button
                                  ' FileDialog keeps its name box and its open button in private
                                  ' fields, so reflection fetches them by field name from the
                                  ' window's OpenFileDialog1.
                                  Dim feld = Function(n As String) GetType(FileDialog).GetField(n, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(haupt.OpenFileDialog1)
                                  CType(feld("fileNameComboBox"), ComboBox).Text = andere
                                  CType(feld("openSaveButton"), Button).PerformClick()
                                  Return DialogResult.OK
                              End Function)
            ' The NotSupportedException comes from the restart that follows saving the path (there
            ' is no entry assembly in the test run).
            Assert.Throws(Of NotSupportedException)(Sub() Waehlen(haupt, haupt.BackstageViewButtonItem2))
            Assert.Equal(andere, Lesen(Deklar.appData & "MyPfade.res")("DatenbankPfad"))
            ' The failed restart leaves the window unflagged for closing, and the status bar shows
            ' Meldung2.
            Assert.False(Deklar.formschliessen)
            Assert.Equal(Res.Meldung2, haupt.StatusBar1.Panels("Meldung").Text)
        Finally
            Beenden(haupt)
        End Try
    End Sub

    <Fact>
    Public Sub DruckenZeigtDieVorschauUndInfoDieVersion()
        Dim haupt = Starten()
        Try
            NeuerTermin(haupt.TerminplanerDataSet, "Zahnarzt", Date.Today.AddHours(10))
            Waehlen(haupt, haupt.BackstageViewTabDrucken)
            ' Single requires exactly one preview control on the print page; because it still
            ' finds one after the second press, a new preview replaces the old one instead of
            ' being added beside it.
            Dim vorschau = haupt.BackstageViewDrucken.Controls.OfType(Of Kalender.Drucken.MyDrucken).Single()
            Assert.True(vorschau.Visible)
            Assert.Same(vorschau.PrintDocument1, vorschau.PrintPreviewControl1.Document)
            Dim erster = New Date(Date.Today.Year, Date.Today.Month, 1)
            ' The range is the current month, from its first day to the first day of the next
            ' month minus one day (for example 1 March to 31 March), followed by the number of
            ' appointments in it: today's Zahnarzt gives (1).
            Assert.Equal("Termine vom " & erster.ToShortDateString & " bis " & erster.AddMonths(1).AddDays(-1).ToShortDateString & " (1)", vorschau.LabelZeitraum.Text)
            ' the next press shows its own preview, with the appointment added meanwhile
            NeuerTermin(haupt.TerminplanerDataSet, "Friseur", Date.Today.AddHours(15))
            Waehlen(haupt, haupt.BackstageViewTabDrucken)
            Application.DoEvents() ' it paints: Mono's preview tells "No printers are installed." (answered)
            ' Friseur, added today, makes two appointments in the month.
            Assert.EndsWith(" (2)", haupt.BackstageViewDrucken.Controls.OfType(Of Kalender.Drucken.MyDrucken).Single().LabelZeitraum.Text)

            Waehlen(haupt, haupt.BackstageViewTabInfo)
            Dim info = haupt.BackstageViewInfo.Controls.OfType(Of MyInfo).Single()
            ' The label names the version of the assembly holding MDIForm and ends after "für: "
            ' with no name following.
            Assert.Equal("Lizenzierte Version " & GetType(MDIForm).Assembly.GetName().Version.ToString() & " für: ", info.Label1.Text)
            ' The logo shown is the one held in info.logo, and it has the size of the demo11
            ' resource.
            Assert.Same(info.logo, info.PictureBoxLogo.Image)
            Assert.Equal(Res.demo11.Size, info.logo.Size)
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ''' <summary>
    ''' Licensed Ende: it saves the in-memory appointment and task, writes the window size to
    ''' Ansicht.res and each participant's check state to Teilnehmer_Terminplaner.res. A second
    ''' start that reads copies of those files restores the size and the checks, and a click on the
    ''' tray icon brings a minimized window back to Normal.
    ''' </summary>
    <Fact>
    Public Sub EndeMitLizenzSpeichertUndDerNaechsteStartStelltFensterUndTeilnehmerWiederHer()
        Dim datei = Kopie()
        Dim haupt = Starten(datei)
        Dim zweiter As MDIForm = Nothing
        Try
            Deklar.Lizenz = True
            TeilnehmerAnlegen(haupt, "Anna")
            TeilnehmerAnlegen(haupt, "Ben")
            NeuerTermin(haupt.TerminplanerDataSet, "Zahnarzt", Date.Today.AddHours(10))
            NeueAufgabe(haupt.TerminplanerDataSet, "Bericht", Date.Today)
            ' Ben is unchecked in the tree; this is what must appear as False in the participant
            ' file and as a hidden resource after the next start.
            Knoten(haupt, "Ben").Checked = False
            ' The window is put in Normal state first, so that the 900×700 size below is the one
            ' in effect when Ende runs.
            haupt.WindowState = FormWindowState.Normal
            haupt.Size = New Size(900, 700)
            ' The folder is kept before Ende because the next start's Deklar.appData is a
            ' different folder, into which the files are copied below.
            Dim ordner = Deklar.appData
            Waehlen(haupt, haupt.BackstageViewButtonEnde)
            Assert.True(haupt.IsDisposed)
            ' The appointment and the task were only added in memory; finding them in the file
            ' shows that a licensed Ende saves.
            Assert.Equal(1, Adapter(Of TermineTableAdapter)(datei).Anzahl())
            Dim aufgaben As New TerminplanerDataSet.AufgabenDataTable
            Adapter(Of AufgabenTableAdapter)(datei).Fill(aufgaben)
            Assert.Equal(1, aufgaben.Rows.Count)
            ' The size is stored as a Point under "Fenster", with the width as X and the height as
            ' Y, and is read back as a Size.
            Assert.Equal(New Point(900, 700), Lesen(ordner & "Ansicht.res")("Fenster"))
            Dim teilnehmer = Lesen(ordner & "Teilnehmer_Terminplaner.res")
            Assert.Equal(True, teilnehmer("Anna"))
            Assert.Equal(False, teilnehmer("Ben"))
            Beenden(haupt)

            ' The next start reads both files from the settings folder (copied into the new start's folder).
            zweiter = Starten(datei)
            ' The new start's settings folder may not exist yet, and File.Copy needs it.
            Directory.CreateDirectory(Deklar.appData)
            For Each f In {"Ansicht.res", "Teilnehmer_Terminplaner.res"}
                File.Copy(ordner & f, Deklar.appData & f)
            Next
            ' Fensterstatus is private; it is called through reflection once the copied files are
            ' in place, so it reads them from the new folder.
            GetType(MDIForm).GetMethod("Fensterstatus", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(zweiter, Nothing)
            Assert.Equal(New Size(900, 700), zweiter.Size)
            Assert.True(Knoten(zweiter, "Anna").Checked)
            Assert.False(Knoten(zweiter, "Ben").Checked)
            Dim ben = zweiter.TerminplanerDataSet.Personen.Rows.Cast(Of TerminplanerDataSet.PersonenRow).Single(Function(p) p.Person = "Ben")
            ' Ben's unchecked state reaches the scheduler too: the resource with his Personen ID
            ' is hidden.
            Assert.False(zweiter.SchedulerDataStorage1.Resources.GetResourceById(ben.ID).Visible)

            zweiter.WindowState = FormWindowState.Minimized
            ' The tray icon is held only in the private field _NotIcon; its click is raised
            ' through Eingeben by method name, because a real mouse click cannot happen in the
            ' test run.
            Dim symbol = CType(GetType(MDIForm).GetField("_NotIcon", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(zweiter), NotifyIcon)
            Eingeben(symbol, "OnClick", EventArgs.Empty)
            Assert.Equal(FormWindowState.Normal, zweiter.WindowState)
        Finally
            ' The second window if it was started; otherwise the first, in case an assert failed
            ' before that window was ended above.
            Beenden(If(zweiter, haupt))
        End Try
    End Sub

    ''' <summary>Opens the backstage view as its "Datei" button does and clicks the item in its list.</summary>
    Friend Shared Sub Waehlen(haupt As MDIForm, item As BackstageViewItem)
        ' ShowBackstage is not public, so reflection opens the view as the "Datei" button would.
        Dim backstage = haupt.BackstageViewControl1
        GetType(BackstageViewControl).GetMethod("ShowBackstage", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(backstage, Nothing)
        ' The item list is taken to be the first Panel among the backstage's child controls.
        Dim liste = backstage.Controls.Cast(Of Control).First(Function(c) TypeOf c Is Panel)
        ' Each button in the list carries its item in Tag, so the button is matched by reference.
        ' Single throws if no button, or more than one, holds that item.
        liste.Controls.OfType(Of Button).Single(Function(b) b.Tag Is item).PerformClick()
    End Sub

    Private Shared Function Archiv(haupt As MDIForm) As Archivieren
        ' The archive page must hold exactly one Archivieren control; Single throws otherwise.
        Return haupt.BackstageViewClientArchiv.Controls.OfType(Of Archivieren).Single()
    End Function

    Private Shared Function Knoten(haupt As MDIForm, person As String) As DevExpress.XtraTreeList.Nodes.TreeListNode
        ' Finds the participant's node by the Person field; if there is no such node, the caller's
        ' .Checked fails.
        Return haupt.TreeListTeilnehmer.FindNodeByFieldValue("Person", person)
    End Function

    ''' <summary>
    ''' Reads every entry of a .resources file into a dictionary with each value in its stored type
    ''' (Point, Boolean and so on); a repeated key keeps the last value read.
    ''' </summary>
    Friend Shared Function Lesen(datei As String) As Dictionary(Of String, Object)
        Dim werte As New Dictionary(Of String, Object)
        Using r As New ResourceReader(datei)
            Dim e = r.GetEnumerator()
            While e.MoveNext()
                werte(CStr(e.Key)) = e.Value
            End While
        End Using
        Return werte
    End Function
End Class

''' <summary>Copies of the starter database in folders of their own, filled through the program's table adapters.</summary>
Friend Module Datenbank
    ''' <summary>
    ''' Every call gives a new folder named with a 32-digit GUID (format "N", no dashes), so tests
    ''' never share a database file or its neighbours such as archives.
    ''' </summary>
    Function Kopie() As String
        Dim ordner = Path.Combine(Path.GetTempPath(), "Datenbank_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(ordner)
        Dim datei = Path.Combine(ordner, "Terminplaner.ri11")
        ' The starter database is copied from the test's output folder and keeps the name
        ' Terminplaner.ri11.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Terminplaner.ri11"), datei)
        Return datei
    End Function

    ''' <summary>
    ''' Any generated adapter is pointed at a given file by joining Deklar.Provider and the path;
    ''' the New constraint lets the generic create the adapter.
    ''' </summary>
    Function Adapter(Of T As {TabellenAdapter, New})(datei As String) As T
        Dim a As New T()
        a.Connection.ConnectionString = Deklar.Provider & datei
        Return a
    End Function

    ''' <summary>
    ''' The end is always one hour after the start; Wer defaults to 1 and EventType to 0. The row is
    ''' only added to the table, and callers save it through Update or by letting the program save.
    ''' </summary>
    Function NeuerTermin(ds As TerminplanerDataSet, betreff As String, von As Date, Optional wer As Integer = 1, Optional art As Integer = 0) As TerminplanerDataSet.TermineRow
        Dim r = CType(ds.Termine.NewRow(), TerminplanerDataSet.TermineRow)
        r("Betreff") = betreff
        r("Uhrzeitvon") = von
        r("Uhrzeitbis") = von.AddHours(1)
        r.EventType = art
        r("Wer") = wer
        ds.Termine.Rows.Add(r)
        Return r
    End Function

    ''' <summary>
    ''' Wer is fixed at 1; as with NeuerTermin, the row is added to the table but not saved.
    ''' </summary>
    Function NeueAufgabe(ds As TerminplanerDataSet, notiz As String, datum As Date) As DataRow
        Dim r = ds.Aufgaben.NewRow()
        r("Notiz") = notiz
        r("Datum") = datum
        r("Wer") = 1
        ds.Aufgaben.Rows.Add(r)
        Return r
    End Function
End Module
