Imports System.Reflection
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.Schedule
Imports Termin_und_Aufgabenplaner
Imports Xunit

' Jobs 13 and 14: types, categories and statuses edited in their dialogs, and the holidays.
Public Class ArtenUndFeiertageTests

    ' Runs aktion inside an open dialog; the message boxes it opens get the answers in turn (the harness's watcher waits meanwhile).
    Private Shared Sub ImDialog(dialog As Form, aktion As Action, ParamArray antworten As DialogResult())
        Dim rest As New Queue(Of DialogResult)(antworten)
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot dialog AndAlso x.Modal AndAlso x.Visible).ToList()
                                       Meldungen.Add(f.Text) : f.DialogResult = If(rest.Count > 0, rest.Dequeue(), DialogResult.OK)
                                   Next
                               End Sub
            t.Start()
            aktion()
        End Using
    End Sub

    Private Const Geschuetzt = BindingFlags.Instance Or BindingFlags.NonPublic

    ' Fills the grid's new-item row as the user does: a click into it, each value typed into its cell's editor
    ' ("Color": a double-click into the cell, which also clicks the row, and the colour dialog's OK), Enter.
    Private Shared Sub Neu(v As GridView, ParamArray werte As String())
        Dim g = v.GridControl.Controls.OfType(Of DataGridView)().Single()
        v.GridControl.Controls.OfType(Of Button)().Single().PerformClick()
        For i = 0 To werte.Length - 1 Step 2
            Dim spalte = g.Columns.Cast(Of DataGridViewColumn)().Single(Function(c) c.DataPropertyName = werte(i))
            If werte(i) = "Color" Then
                GetType(DataGridView).GetMethod("OnCellMouseClick", Geschuetzt).Invoke(g, {New DataGridViewCellMouseEventArgs(spalte.Index, g.CurrentRow.Index, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
                GetType(DataGridView).GetMethod("OnCellDoubleClick", Geschuetzt).Invoke(g, {New DataGridViewCellEventArgs(spalte.Index, g.CurrentRow.Index)})
                Continue For
            End If
            g.CurrentCell = g.CurrentRow.Cells(spalte.Index)
            g.BeginEdit(True)
            g.EditingControl.Text = werte(i + 1)
        Next
        GetType(DataGridView).GetMethod("ProcessDialogKey", Geschuetzt).Invoke(g, {Keys.Enter})
    End Sub

    ' The Delete key in the grid, as the user presses it on the row of that type.
    Private Shared Sub Entf(v As GridView, art As String)
        Dim g = v.GridControl.Controls.OfType(Of DataGridView)().Single()
        g.CurrentCell = g.Rows.Cast(Of DataGridViewRow)().First(Function(r) Equals(CType(r.DataBoundItem, DataRowView)("Art"), art)).Cells(0)
        GetType(DataGridView).GetMethod("OnKeyDown", Geschuetzt).Invoke(g, {New KeyEventArgs(Keys.Delete)})
    End Sub

    ' Job 13: a new type is saved and becomes a label; Delete asks, No keeps the row, Yes removes it.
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

    ' Job 13: a status is saved and reaches the scheduler's statuses.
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
            Assert.Empty(Fehler)
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ' Job 13: the last category can't be deleted; with two, No keeps the row and Yes deletes it.
    <Fact>
    Public Sub KategorieLoeschenFragtUndLetzteBleibt()
        Dim haupt = Starten()
        Try
            Dim zahlen As New List(Of Integer)
            Antworten.Enqueue(Function(f)
                                  Dim k = CType(f, Kategorien)
                                  Dim tabelle = haupt.TerminplanerDataSet.Kategorie
                                  Dim loeschen = Sub()
                                                     Dim g = k.DataGridView1
                                                     Dim e As New DataGridViewRowCancelEventArgs(g.Rows(tabelle.Count - 1))
                                                     GetType(DataGridView).GetMethod("OnUserDeletingRow", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, {e})
                                                     If Not e.Cancel Then CType(e.Row.DataBoundItem, DataRowView).Delete()
                                                     zahlen.Add(tabelle.Count)
                                                 End Sub
                                  ImDialog(f, Sub()
                                                  loeschen()
                                                  Dim neu = tabelle.NewRow() : neu("Kategorie") = "Privat" : tabelle.Rows.Add(neu)
                                                  loeschen()
                                                  loeschen()
                                              End Sub, DialogResult.OK, DialogResult.No, DialogResult.Yes)
                                  k.OK_Button.PerformClick()
                                  Return DialogResult.OK
                              End Function)
            haupt.BarButtonKategorie.PerformClick()
            Assert.Equal({1, 2, 1}, zahlen.ToArray())
            Assert.Equal({"Löschen nicht möglich", Termin_und_Aufgabenplaner.My.Resources.Kateloeschen1, Termin_und_Aufgabenplaner.My.Resources.Kateloeschen1}, Meldungen.Skip(1).ToArray())
            haupt.KategorieTableAdapter.Fill(haupt.TerminplanerDataSet.Kategorie)
            Assert.Equal("Allgemein", Assert.Single(haupt.TerminplanerDataSet.Kategorie.Rows.Cast(Of TerminplanerDataSet.KategorieRow)()).Kategorie)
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

    ' Job 14: a saved holiday is added to the work days and heads its day in red; unchecking keeps the weekdays only.
    <Fact>
    Public Sub FeiertageSpeichernUndImKalenderZeigen()
        Dim haupt = Starten()
        Try
            Dim tag = New Date(2026, 12, 25)
            Antworten.Enqueue(Function(f)
                                  Dim ff = CType(f, frmFeiertage)
                                  Neu(ff.GridView1, "Datum", tag.ToShortDateString(), "Feiertag", "Weihnachten")
                                  ff.BarSpeichern.PerformClick()
                                  Return DialogResult.OK
                              End Function)
            haupt.BarButtonFeiertageNeu.PerformClick()
            haupt.BarCheckFeiertage.Checked = True
            Dim fest = Assert.Single(haupt.SchedulerControl1.WorkDays.OfType(Of Holiday)())
            Assert.Equal(tag, fest.Date)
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
