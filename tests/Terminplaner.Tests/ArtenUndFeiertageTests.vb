Imports System.Reflection
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.Schedule
Imports Termin_und_Aufgabenplaner
Imports Xunit

' Types, categories and statuses edited in their dialogs, and the holidays.
Public Class ArtenUndFeiertageTests

    ' Fills the grid's new-item row as the user does: a click into it, each value typed into its cell's editor
    ' ("Color": a double-click into the cell, which also clicks the row, and the colour dialog's OK), Enter.
    Private Shared Sub Neu(v As GridView, ParamArray werte As String())
        Dim g = v.GridControl.Controls.OfType(Of DataGridView)().Single()
        v.GridControl.Controls.OfType(Of Button)().Single().PerformClick()
        For i = 0 To werte.Length - 1 Step 2
            Dim spalte = g.Columns.Cast(Of DataGridViewColumn)().Single(Function(c) c.DataPropertyName = werte(i))
            If werte(i) = "Color" Then
                Eingeben(g, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(spalte.Index, g.CurrentRow.Index, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
                Eingeben(g, "OnCellDoubleClick", New DataGridViewCellEventArgs(spalte.Index, g.CurrentRow.Index))
                Continue For
            End If
            g.CurrentCell = g.CurrentRow.Cells(spalte.Index)
            g.BeginEdit(True)
            g.EditingControl.Text = werte(i + 1)
        Next
        Eingeben(g, "ProcessDialogKey", Keys.Enter)
    End Sub

    ' The Delete key in the grid, as the user presses it on the row of that type.
    Private Shared Sub Entf(v As GridView, art As String, Optional spalte As String = "Art")
        Dim g = v.GridControl.Controls.OfType(Of DataGridView)().Single()
        g.CurrentCell = g.Rows.Cast(Of DataGridViewRow)().First(Function(r) Equals(CType(r.DataBoundItem, DataRowView)(spalte), art)).Cells(0)
        Eingeben(g, "OnKeyDown", New KeyEventArgs(Keys.Delete))
    End Sub

    ' A new type is saved and becomes a label; Delete asks, No keeps the row, Yes removes it.
    <Fact>
    Public Sub TerminartenBearbeitenLoeschenUndSpeichern()
        Dim haupt = Starten()
        Try
            Dim zahl As Integer, legende = ""
            Antworten.Enqueue(Function(f)
                                  Dim v = CType(f, frmTerminart).GridView1
                                  ImDialog(f, Sub()
                                                  Neu(v, "Art", "Massage", "Color", "", "Dauer", "60 Minuten")
                                                  legende = String.Join(",", haupt.TreeListTerminarten.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
                                                  Neu(v, "Art", "Fehlt", "Color", "")
                                                  Entf(v, "Fehlt")
                                                  zahl = haupt.TerminplanerDataSet.Terminarten.Count
                                                  Entf(v, "Fehlt")
                                              End Sub, DialogResult.OK, DialogResult.OK, DialogResult.No, DialogResult.Yes)
                                  CType(f, frmTerminart).OK_Button.PerformClick()
                                  Return DialogResult.OK
                              End Function)
            haupt.BarButtonTerminarten.PerformClick()
            Assert.Equal(2, zahl)
            Assert.Equal("Massage", legende) ' the legend follows the table the dialog refilled
            Assert.Equal(2, Meldungen.Where(Function(m) m = Termin_und_Aufgabenplaner.My.Resources.Terminloeschen1).Count())
            Dim arten = haupt.TerminplanerDataSet.Terminarten.Select().Select(Function(r) CStr(r("Art"))).ToArray()
            Assert.Equal({"keine Terminart", "Massage"}, arten)
            Assert.Equal("60 Minuten", haupt.TerminplanerDataSet.Terminarten.Select("Art = 'Massage'").Single()("Dauer"))
            Assert.Contains(haupt.SchedulerDataStorage1.Labels.Items.Cast(Of DevExpress.XtraScheduler.AppointmentLabel)(), Function(l) l.DisplayName = "Massage")
            Assert.Empty(Fehler)
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ' A status is saved and reaches the scheduler's statuses.
    <Fact>
    Public Sub StatusWirdGespeichert()
        Dim haupt = Starten()
        Try
            Antworten.Enqueue(Function(f)
                                  Dim v = CType(f, frmgebucht).GridView1
                                  Neu(v, "gebucht", "vorläufig")
                                  CType(f, frmgebucht).OK_Button.PerformClick()
                                  Return DialogResult.OK
                              End Function)
            haupt.BarButtonAnzeigenAls.PerformClick()
            haupt.GebuchtalsTableAdapter.Fill(haupt.TerminplanerDataSet.Gebuchtals)
            Assert.Equal("vorläufig", haupt.TerminplanerDataSet.Gebuchtals.Rows(0)("gebucht"))
            Assert.Contains(haupt.SchedulerDataStorage1.Statuses.Items.Cast(Of AppointmentStatus)(), Function(s) s.DisplayName = "vorläufig")
            Antworten.Enqueue(Function(f) ' deleted with the Delete key and Yes, then OK: gone from the file too
                                  ImDialog(f, Sub() Entf(CType(f, frmgebucht).GridView1, "vorläufig", "gebucht"), DialogResult.Yes)
                                  CType(f, frmgebucht).OK_Button.PerformClick()
                                  Return DialogResult.OK
                              End Function)
            haupt.BarButtonAnzeigenAls.PerformClick()
            haupt.GebuchtalsTableAdapter.Fill(haupt.TerminplanerDataSet.Gebuchtals)
            Assert.Equal(0, haupt.TerminplanerDataSet.Gebuchtals.Count)
            Assert.Empty(Fehler)
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ' A key as the message loop hands it to the focused control (the grid, or its editing control while a cell is
    ' edited): WM_KEYDOWN after PreProcessMessage, WM_CHAR for a character, WM_KEYUP.
    Friend Shared Sub Taste(g As DataGridView, taste As Keys, Optional zeichen As Char = Nothing)
        Dim fenster = GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim senden = Sub(nachricht As Integer, w As Integer)
                         Dim c = If(g.EditingControl, g)
                         Dim m = Message.Create(c.Handle, nachricht, New IntPtr(w), IntPtr.Zero)
                         If nachricht <> &H100 OrElse Not c.PreProcessMessage(m) Then fenster.Invoke(c, {m})
                     End Sub
        senden(&H100, taste)
        If zeichen <> Nothing Then senden(&H102, AscW(zeichen))
        senden(&H101, taste)
    End Sub

    Friend Shared Sub Tippen(g As DataGridView, text As String, Optional ende As Keys = Keys.Enter)
        For Each z In text
            Taste(g, CType(AscW(Char.ToUpper(z)), Keys), z)
        Next
        If ende <> Keys.None Then Taste(g, ende)
    End Sub

    ' The last category can't be deleted; a category typed into the grid's new-item row (a click on it, the
    ' text, Enter) is kept once, also with two present after a click on another row (Mono's grid then opens the row
    ' itself); the Delete key on a selected row asks (No keeps it, Yes deletes it); OK saves no blank row.
    <Fact>
    Public Sub KategorienEingebenUndLoeschen()
        Dim haupt = Starten()
        Try
            Dim zahlen As New List(Of Integer)
            Dim tabelle = haupt.TerminplanerDataSet.Kategorie
            Dim loeschen = Sub(g As DataGridView, name As String)
                               g.Focus()
                               g.ClearSelection()
                               g.Rows.Cast(Of DataGridViewRow)().Single(Function(z) Equals(z.Cells(1).Value, name)).Selected = True
                               Taste(g, Keys.Delete)
                               zahlen.Add(tabelle.Select().Length)
                           End Sub
            Antworten.Enqueue(Function(f)
                                  Dim k = CType(f, Kategorien)
                                  Dim g = k.DataGridView1
                                  ImDialog(f, Sub()
                                                  loeschen(g, "Allgemein")
                                                  Klicken(g, g.Rows(g.NewRowIndex), 1)
                                                  Tippen(g, "Vertrieb")
                                                  Klicken(g, g.Rows(0), 1)
                                                  Klicken(g, g.Rows(g.NewRowIndex), 1)
                                                  Tippen(g, "Einkauf")
                                                  zahlen.Add(tabelle.Select("Kategorie IS NOT NULL").Length)
                                                  loeschen(g, "Einkauf")
                                                  loeschen(g, "Vertrieb")
                                              End Sub, DialogResult.OK, DialogResult.No, DialogResult.Yes)
                                  k.OK_Button.PerformClick()
                                  Return DialogResult.OK
                              End Function)
            haupt.BarButtonKategorie.PerformClick()
            Assert.Equal({1, 3, 3, 2}, zahlen.ToArray())
            Dim frage = Termin_und_Aufgabenplaner.My.Resources.Kateloeschen1
            Assert.Equal({"Löschen nicht möglich", frage, frage}, Meldungen.Skip(1).ToArray())
            haupt.KategorieTableAdapter.Fill(haupt.TerminplanerDataSet.Kategorie)
            Assert.Equal({"Allgemein", "Einkauf"}, haupt.TerminplanerDataSet.Kategorie.Select().Select(Function(r) r("Kategorie").ToString()).ToArray())
            Antworten.Enqueue(Function(f) ' two saved ones: once one is deleted, the other is the last
                                  Dim g = CType(f, Kategorien).DataGridView1
                                  ImDialog(f, Sub()
                                                  loeschen(g, "Einkauf")
                                                  loeschen(g, "Allgemein")
                                              End Sub, DialogResult.Yes)
                                  CType(f, Kategorien).OK_Button.PerformClick()
                                  Return DialogResult.OK
                              End Function)
            haupt.BarButtonKategorie.PerformClick()
            Assert.Equal("Löschen nicht möglich", Meldungen.Last())
            haupt.KategorieTableAdapter.Fill(haupt.TerminplanerDataSet.Kategorie)
            Assert.Equal("Allgemein", tabelle.Select().Single()("Kategorie"))
            Assert.Empty(Fehler)
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ' The header of a day as the scheduler draws it.
    Private Shared Function Kopf(haupt As MDIForm, tag As Date) As SchedulerHeader
        Dim h As New SchedulerHeader(New TimeInterval(tag, tag.AddDays(1)), tag.ToShortDateString())
        Ausloesen(haupt.SchedulerControl1, "CustomDrawDayHeader", New CustomDrawObjectEventArgs(h, Rectangle.Empty))
        Return h
    End Function

    ' A saved holiday is added to the work days and heads its day in red; unchecking keeps the weekdays only.
    <Fact>
    Public Sub FeiertageSpeichernUndImKalenderZeigen()
        Dim haupt = Starten()
        Try
            Dim tag = New Date(2026, 12, 25)
            Antworten.Enqueue(Function(f)
                                  Dim ff = CType(f, frmFeiertage)
                                  Neu(ff.GridView1, "Datum", tag.ToShortDateString(), "Feiertag", "Weihnachten")
                                  ' a date the culture refuses stays in its cell; corrected, Tab takes it and goes on
                                  Dim g = ff.GridControl1.Controls.OfType(Of DataGridView)().Single()
                                  ff.GridControl1.Controls.OfType(Of Button)().Single().PerformClick()
                                  Tippen(g, "31.31.2026", Keys.Tab)
                                  Assert.Equal("31.31.2026", g.EditingControl.Text)
                                  g.EditingControl.Text = tag.AddDays(-1).ToShortDateString()
                                  Taste(g, Keys.Tab)
                                  Tippen(g, "Heiligabend", Keys.None)
                                  ' a click on another row before Enter ends the new row
                                  Klicken(g, g.Rows.Cast(Of DataGridViewRow)().First(Function(r) Equals(CType(r.DataBoundItem, DataRowView)("Feiertag"), "Weihnachten")))
                                  Assert.Equal("Weihnachten", CType(g.CurrentRow.DataBoundItem, DataRowView)("Feiertag"))
                                  ' a new-item row left untouched adds nothing: left with Up, or still open at the save
                                  ff.GridControl1.Controls.OfType(Of Button)().Single().PerformClick()
                                  Taste(g, Keys.Up)
                                  Assert.Equal(2, g.Rows.Count)
                                  ff.GridControl1.Controls.OfType(Of Button)().Single().PerformClick()
                                  ff.BarSpeichern.PerformClick()
                                  Return DialogResult.OK
                              End Function)
            haupt.BarButtonFeiertageNeu.PerformClick()
            haupt.BarCheckFeiertage.Checked = True
            Assert.Equal({tag.AddDays(-1), tag}, haupt.SchedulerControl1.WorkDays.OfType(Of Holiday)().Select(Function(f) f.Date).OrderBy(Function(d) d))
            Assert.Equal("Heiligabend (" & tag.AddDays(-1).ToShortDateString() & ")", Kopf(haupt, tag.AddDays(-1)).Caption)
            Dim h = Kopf(haupt, tag)
            Assert.Equal("Weihnachten (" & tag.ToShortDateString() & ")", h.Caption)
            Assert.Equal(Color.Red, h.Appearance.HeaderCaption.ForeColor)
            Assert.Equal(tag.AddDays(1).ToShortDateString(), Kopf(haupt, tag.AddDays(1)).Caption)

            haupt.BarCheckFeiertage.Checked = False
            Assert.Empty(haupt.SchedulerControl1.WorkDays.OfType(Of Holiday)())
            Dim woche = Assert.Single(haupt.SchedulerControl1.WorkDays.OfType(Of WeekDaysWorkDay)())
            Assert.Equal(WeekDays.WorkDays, woche.WeekDays)
            Assert.Empty(Fehler)
        Finally
            Beenden(haupt)
        End Try
    End Sub
End Class
