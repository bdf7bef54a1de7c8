Imports DevExpress.XtraGrid.Views.Base
Imports Termin_und_Aufgabenplaner
Imports Xunit

' The task lists of the Aufgaben page (AufgabenEintragen, MyAufgaben) and the task buttons of the ribbon.
Public Class AufgabenTests

    Private Shared Function Liste(haupt As MDIForm, id As Integer) As MyAufgaben
        ' Each participant's list is found in StackPanelAufgaben by its Name, the participant id
        ' as a string. An unknown id gives Nothing.
        Return CType(haupt.StackPanelAufgaben.Controls(CStr(id)), MyAufgaben)
    End Function

    ''' <summary>The grid the list shows its tasks in, with the tasks of notizen added to the table for that participant (today and on).</summary>
    Private Shared Function Raster(haupt As MDIForm, id As Integer, ParamArray notizen As String()) As DataGridView
        For i = 0 To notizen.Length - 1
            ' Row i gets today plus i days, so the notes lie in ascending dates: "heute",
            ' "morgen", "bald" get 0, 1, 2. The columns are key, Datum, Notiz, Erledigt False,
            ' AufgabenTyp 0, Wer.
            haupt.TerminplanerDataSet.Aufgaben.Rows.Add(Nothing, Date.Today.AddDays(i), notizen(i), False, 0, id)
        Next
        ' The rows are added before the page is selected.
        haupt.RibbonControl.SelectedPage = haupt.RibbonAufgaben
        Return Liste(haupt, id).AufgabenGridControl.Controls.OfType(Of DataGridView)().Single()
    End Function

    Private Shared Function Aufgaben(haupt As MDIForm) As DataRow()
        ' A snapshot of the table's rows in table order.
        Return haupt.TerminplanerDataSet.Aufgaben.Rows.Cast(Of DataRow)().ToArray()
    End Function

    <Fact>
    Public Sub NeueAufgabeTypenUndLoeschenInDerZuletztGeklicktenListe()
        Dim haupt = Starten()
        Try
            Dim anna = TeilnehmerAnlegen(haupt, "Anna")
            Dim ben = TeilnehmerAnlegen(haupt, "Ben")
            haupt.RibbonControl.SelectedPage = haupt.RibbonAufgaben
            ' One list per participant, named by its id, in the order the participants were
            ' created.
            Assert.Equal({CStr(anna), CStr(ben)}, haupt.StackPanelAufgaben.Controls.Cast(Of Control)().Select(Function(c) c.Name))
            ' The task group stays disabled until a list is clicked.
            Assert.False(haupt.RibbonPageGroupAufgaben.Enabled)
            ' the lists stand side by side, each the panel's height
            Assert.Equal(Liste(haupt, anna).Top, Liste(haupt, ben).Top)
            Assert.True(Liste(haupt, ben).Left >= Liste(haupt, anna).Right)

            ' Raising Click on Ben's grid makes Ben's list the target of the ribbon's task
            ' buttons.
            Ausloesen(Liste(haupt, ben).GridAufgaben, "Click", EventArgs.Empty)
            Assert.True(haupt.RibbonPageGroupAufgaben.Enabled And haupt.RibbonPageGroupAufgL.Enabled)
            haupt.BarButtonAufgabenNeu.PerformClick()
            Liste(haupt, ben).AufgabenBindingSource.EndEdit() ' the user leaves the new row
            ' Single holds because no other task exists yet.
            Dim neu = Aufgaben(haupt).Single()
            ' A new task's defaults: today, the clicked list's participant, "neue Aufgabe", type
            ' 0, not done.
            Assert.Equal({Date.Today, ben, "neue Aufgabe", 0, False}, {neu("Datum"), neu("Wer"), neu("Notiz"), neu("AufgabenTyp"), neu("Erledigt")})
            Assert.Equal(1, Liste(haupt, ben).AufgabenBindingSource.Count)
            Assert.Equal(0, Liste(haupt, anna).AufgabenBindingSource.Count)

            Dim typen As New List(Of Object)
            ' Wichtig, Arbeit and Stand act in turn on the same task, setting AufgabenTyp 1, 2, 0;
            ' the type is read after each click.
            For Each knopf In {haupt.BarButtonAufgabenWichtig, haupt.BarButtonAufgabenArbeit, haupt.BarButtonAufgabenStand}
                knopf.PerformClick()
                typen.Add(neu("AufgabenTyp"))
            Next
            Assert.Equal(New Object() {1, 2, 0}, typen)

            ' After No the row is still Added. After Yes it is deleted, and because a deleted
            ' Added row leaves the DataTable entirely, the table ends up empty.
            Antworte(DialogResult.No)
            haupt.BarButtonAufgabeLoesch.PerformClick()
            Assert.Equal(DataRowState.Added, neu.RowState)
            Antworte(DialogResult.Yes)
            haupt.BarButtonAufgabeLoesch.PerformClick()
            Assert.Empty(Aufgaben(haupt))
            ' The last recorded message is the title and the question joined by ": ".
            Assert.Equal(Termin_und_Aufgabenplaner.My.Resources.Aufgabeloeschen & ": " & Termin_und_Aufgabenplaner.My.Resources.AufgabeloeschenFrage, Meldungen.Last())
        Finally
            Beenden(haupt)
        End Try
    End Sub

    <Fact>
    Public Sub FarbeUndDurchstreichenNachTypDatumUndErledigt()
        Dim haupt = Starten()
        Try
            Dim anna = TeilnehmerAnlegen(haupt, "Anna")
            Dim morgen = Date.Today.AddDays(1)
            ' Each case is {date, type, done}. Expected: type 0 black, 1 red, 2 dark green; a done
            ' task is black and struck out, even with type 1; an overdue type 2 (yesterday) is
            ' red, so a past date outranks the type colour.
            Dim faelle = {({morgen, 0, False}), ({morgen, 1, False}), ({morgen, 2, False}), ({morgen, 1, True}), ({Date.Today.AddDays(-1), 2, False})}
            For Each f In faelle
                haupt.TerminplanerDataSet.Aufgaben.Rows.Add(Nothing, f(0), "Aufgabe", f(2), f(1), anna)
            Next
            haupt.RibbonControl.SelectedPage = haupt.RibbonAufgaben
            Dim grid = Liste(haupt, anna).GridAufgaben
            Dim gezeichnet As New List(Of String)
            For i = 0 To faelle.Length - 1
                ' The args carry row handle i and the Notiz column; the colour and FontStyleDelta
                ' the handler sets are read back from them.
                Dim e As New RowCellCustomDrawEventArgs(i, grid.Columns("Notiz"), "Aufgabe", "Aufgabe")
                Ausloesen(grid, "CustomDrawCell", e)
                gezeichnet.Add(e.Appearance.ForeColor.Name & If(e.Appearance.FontStyleDelta = FontStyle.Strikeout, " durch", ""))
            Next
            Assert.Equal({"Black", "Red", "DarkGreen", "Black durch", "Red"}, gezeichnet)
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ' A click on a task's "Erledigt" box ticks that task in its row at once, and the program's save at the end writes it.
    <Fact>
    Public Sub KlickAufErledigtHaktDieAufgabeAbUndSieWirdGespeichert()
        Dim datei = Kopie()
        ' The run uses its own file copy, so the saved state can be read back afterwards through a
        ' fresh adapter.
        Dim haupt = Starten(datei)
        Try
            Dim anna = TeilnehmerAnlegen(haupt, "Anna")
            Dim g = Raster(haupt, anna, "Bericht", "Angebot")
            Dim zeile = g.Rows.Cast(Of DataGridViewRow)().Single(Function(r) Equals(CType(r.DataBoundItem, DataRowView)("Notiz"), "Bericht"))
            ' A single click on the Erledigt cell of "Bericht" ticks it; "Angebot" stays unticked.
            Klicken(g, zeile, g.Columns("colErledigt").Index)
            Dim bericht = CType(zeile.DataBoundItem, DataRowView).Row
            Assert.Equal({True, False}, Aufgaben(haupt).Select(Function(r) r("Erledigt")))
            ' No Proposed version means the tick is already committed to the row, not pending in
            ' an open edit.
            Assert.False(bericht.HasVersion(DataRowVersion.Proposed))
            Deklar.Lizenz = True
            BackstageTests.Waehlen(haupt, haupt.BackstageViewButtonEnde)
            ' The file is read into a new table, independent of the form's dataset, after Ende ran
            ' with Deklar.Lizenz True.
            Dim gespeichert As New TerminplanerDataSet.AufgabenDataTable
            Adapter(Of TerminplanerDataSetTableAdapters.AufgabenTableAdapter)(datei).Fill(gespeichert)
            ' Sorting by Datum puts Bericht (today) before Angebot (tomorrow).
            Assert.Equal({"Bericht True", "Angebot False"}, gespeichert.Select("", "Datum").Select(Function(r) r("Notiz") & " " & r("Erledigt")))
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ' F2 on a task's note opens its editor and pauses the sync; Escape closes it unchanged and the sync runs again.
    <Fact>
    Public Sub EscapeImNotizEditorSetztDieSynchronisierungFort()
        Dim haupt = Starten()
        Try
            Dim anna = TeilnehmerAnlegen(haupt, "Anna")
            Dim g = Raster(haupt, anna, "Bericht", "Angebot")
            ' With the list's newest-first order, row 1 is "Bericht" and row 0 "Angebot".
            Klicken(g, g.Rows(1), g.Columns("colNotiz").Index)
            ArtenUndFeiertageTests.Taste(g, Keys.F2)
            Dim status = haupt.StatusBar1.Panels("Meldung")
            ' The Meldung panel shows Meldung2 while the editor is open and Meldung1 once Escape
            ' closes it.
            Assert.Equal(Termin_und_Aufgabenplaner.My.Resources.Meldung2, status.Text)
            ArtenUndFeiertageTests.Taste(g, Keys.Escape)
            Assert.False(g.IsCurrentCellInEditMode)
            Assert.Equal(Termin_und_Aufgabenplaner.My.Resources.Meldung1, status.Text)
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ' Each list shows its tasks newest first, also the ones that come in later ("auch erledigte" on and off); the clicked row reads black on light cyan.
    <Fact>
    Public Sub AuchErledigteZeigtAlleSonstNurOffeneAufgabenNeuesteZuerst()
        Dim haupt = Starten()
        Try
            Dim anna = TeilnehmerAnlegen(haupt, "Anna")
            Dim tabelle = haupt.TerminplanerDataSet.Aufgaben
            ' Each entry is {days from today, note, done}, added out of date order so that only
            ' the list's sort can order them. Update writes them to the file before the list is
            ' shown.
            For Each a In {({1, "morgen", False}), ({3, "fertig", True}), ({0, "heute", False}), ({2, "bald", False})}
                tabelle.Rows.Add(Nothing, Date.Today.AddDays(a(0)), a(1), a(2), 0, anna)
            Next
            haupt.AufgabenTableAdapter.Update(tabelle)
            Dim g = Raster(haupt, anna)
            Dim gezeigt = Function() g.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CType(r.DataBoundItem, DataRowView)("Notiz")).ToArray()
            Assert.Equal({"fertig", "bald", "morgen", "heute"}, gezeigt())
            ' The first click leaves all four shown; the second hides the done "fertig".
            haupt.BarCheckItem1.PerformClick()
            Assert.Equal({"fertig", "bald", "morgen", "heute"}, gezeigt())
            haupt.BarCheckItem1.PerformClick()
            Assert.Equal({"bald", "morgen", "heute"}, gezeigt())
            Klicken(g, g.Rows(1))
            ' The clicked row's selection style is black on (192, 255, 255).
            Assert.Equal({Color.Black, Color.FromArgb(192, 255, 255)}, {g.Rows(1).Cells(0).InheritedStyle.SelectionForeColor, g.Rows(1).Cells(0).InheritedStyle.SelectionBackColor})
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ' A date typed into a task that moves it in its sorted list (Enter, or a click on another row) changes that task alone; the selection goes with it.
    <Fact>
    Public Sub NeuesDatumVerschiebtNurDieseAufgabeUndDieAuswahlFolgt()
        Dim haupt = Starten()
        Try
            Dim anna = TeilnehmerAnlegen(haupt, "Anna")
            ' Dated 0, 1, 2 days ahead and shown newest first: bald, morgen, heute, so row 1 is
            ' "morgen".
            Dim g = Raster(haupt, anna, "heute", "morgen", "bald")
            Dim gezeigt = Function() g.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CType(r.DataBoundItem, DataRowView)("Notiz") & " " & CDate(CType(r.DataBoundItem, DataRowView)("Datum")).Subtract(Date.Today).Days).ToArray()
            Dim datum = g.Columns("colDatum").Index
            Klicken(g, g.Rows(1), datum)
            ArtenUndFeiertageTests.Taste(g, Keys.F2)
            ' Moving "morgen" to today plus 5 with Enter sends it to the top; the others keep
            ' their dates, and the selection follows to row 0.
            ArtenUndFeiertageTests.Tippen(g, Date.Today.AddDays(5).ToShortDateString())
            Assert.Equal({"morgen 5", "bald 2", "heute 0"}, gezeigt())
            Assert.Equal({0}, Liste(haupt, anna).GridAufgaben.GetSelectedRows())
            ' Row 1 is now "bald". Its new date of plus 9 is typed without Enter and taken by the
            ' click on row 0 ("morgen"). "bald" then moves to the top, and the selection follows
            ' "morgen" to row 1 in both the view and the inner grid.
            Klicken(g, g.Rows(1), datum)
            ArtenUndFeiertageTests.Tippen(g, Date.Today.AddDays(9).ToShortDateString(), Keys.None)
            Klicken(g, g.Rows(0), datum)
            Assert.Equal({"bald 9", "morgen 5", "heute 0"}, gezeigt())
            Assert.Equal({1, 1}, {Liste(haupt, anna).GridAufgaben.GetSelectedRows().Single(), g.CurrentCell.RowIndex})
        Finally
            Beenden(haupt)
        End Try
    End Sub
End Class
