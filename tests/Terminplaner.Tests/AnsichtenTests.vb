Imports DevExpress.XtraScheduler
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports Termin_und_Aufgabenplaner
Imports Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters
Imports Xunit

' The ribbon pages and nav bar groups through Ansichten, the participant tree and the resource box.
Public Class AnsichtenTests

    <Fact>
    Public Sub SeitenUndNavBarGruppenSchaltenDieAnsicht()
        ' Beenden sits in Finally, so it runs on every outcome, including a failed Assert.
        Dim haupt = Starten()
        Try
            ' Each page switch is checked through four read-backs taken after it: the binding
            ' filter, the scheduler's view type name, the selected tab page's name and the active
            ' nav bar group's name.
            haupt.RibbonControl.SelectedPage = haupt.RibbonUrlaub
            Assert.Equal({"TerminTyp = 1", "Gantt", "TabTermine", "NavbarUrlaub"},
                         {haupt.TermineBindingSource.Filter, haupt.SchedulerControl1.ActiveViewType.ToString(), haupt.TabControlKalender.SelectedTabPage.Name, haupt.NavBarControl.ActiveGroup.Name})
            ' an entry made on this page (logged in: no password is set) is a vacation entry, shown here and not in the Terminplaner
            haupt.BarButtonAnmelden.PerformClick()
            ' The queued function plays the user in the appointment dialog that the next click
            ' opens. It types the subject, clicks OK and returns OK as the dialog's result.
            Antworten.Enqueue(Function(f)
                                  CType(f, OutlookAppointmentForm).TextBetreff.Text = "Urlaub"
                                  CType(f, OutlookAppointmentForm).ButtonOK.PerformClick()
                                  Return DialogResult.OK
                              End Function)
            haupt.NewAppointmentItem1.PerformClick()
            ' Rows(0) is taken to be the entry just made. TerminType 1 comes from the Urlaub page
            ' being active when it was created.
            Assert.Equal(1, haupt.TerminplanerDataSet.Termine.Rows(0)("TerminTyp"))
            ' The scheduler is still filtered on TerminTyp = 1, so this single subject is all it
            ' shows.
            Assert.Equal({"Urlaub"}, Betreffe(haupt))
            haupt.RibbonControl.SelectedPage = haupt.RibbonAufgaben
            Assert.Same(haupt.TabAufgaben, haupt.TabControlKalender.SelectedTabPage)
            haupt.RibbonControl.SelectedPage = haupt.RibbonAdressen
            Assert.Same(haupt.TabAdressen, haupt.TabControlKalender.SelectedTabPage)
            ' Unlike Aufgaben and Adressen, which get tabs of their own, Einstellung goes back to
            ' TabTermine.
            haupt.RibbonControl.SelectedPage = haupt.RibbonEinstellung
            Assert.Same(haupt.TabTermine, haupt.TabControlKalender.SelectedTabPage)
            ' On Einstellung, exactly one UserKalender is placed on TabTermine and the scheduler
            ' docks to the right.
            Assert.Single(haupt.TabTermine.Controls.OfType(Of UserKalender)())
            Assert.Equal(DockStyle.Right, haupt.SchedulerControl1.Dock)

            ' the nav bar's "Terminplaner" group, as the user clicks its header
            haupt.NavBarControl.Controls.OfType(Of Button)().Single(Function(b) b.Text = haupt.NavBarTerminplaner.Caption).PerformClick()
            ' Clicking the group header drives the ribbon back to the Termin page, the opposite
            ' direction from the page switches above.
            Assert.Same(haupt.RibbonTermin, haupt.RibbonControl.SelectedPage)
            ' The Termin page filters on TerminTyp = 0 with the Day view. The Urlaub entry (type
            ' 1) drops out, the UserKalender is removed and the scheduler fills the tab again.
            Assert.Equal({"TerminTyp = 0", "Day", "TabTermine"},
                         {haupt.TermineBindingSource.Filter, haupt.SchedulerControl1.ActiveViewType.ToString(), haupt.TabControlKalender.SelectedTabPage.Name})
            Assert.Empty(Betreffe(haupt))
            Assert.Empty(haupt.TabTermine.Controls.OfType(Of UserKalender)())
            Assert.Equal(DockStyle.Fill, haupt.SchedulerControl1.Dock)

            ' the date navigator shows and follows the scheduler's days: Vor, a view change, a picked day
            Dim navi = haupt.DateNavigator1
            ' Writing the selection as "start-end" lets one comparison cover both ends. Warten
            ' sits inside Assert.True, so it yields whether the condition came true.
            Dim gezeigt = Function() navi.SelectionStart & "-" & navi.SelectionEnd
            Assert.True(Warten(Function() gezeigt() = Date.Today & "-" & Date.Today))
            haupt.NavigateViewForwardItem1.PerformClick()
            ' In Day view, Vor moves both ends of the selection by exactly one day.
            Assert.True(Warten(Function() gezeigt() = Date.Today.AddDays(1) & "-" & Date.Today.AddDays(1)))
            haupt.RibbonControl.SelectedPage = haupt.RibbonUrlaub
            ' Back on Urlaub (Gantt), the navigator should span from the scheduler's Start to
            ' Start plus 30 days. The third argument prints the actual selection if this fails.
            Dim gantt = Function() haupt.SchedulerControl1.Start & "-" & haupt.SchedulerControl1.Start.AddDays(30)
            Assert.True(Warten(Function() gezeigt() = gantt()), gezeigt())
            ' The click aims at the navigator's centre. If that already hits Start's day, it moves
            ' one seventh of the width (one column of a seven-day row), so the final assert proves
            ' Start really changed.
            Dim punkt As New Point(navi.Width \ 2, navi.Height \ 2)
            If navi.HitTest(punkt).Time = haupt.SchedulerControl1.Start Then punkt.X += navi.Width \ 7
            Dim tag = navi.HitTest(punkt).Time
            ' The protected OnMouseDown and OnMouseUp are invoked by name at the same point,
            ' giving one full click.
            Eingeben(navi, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, punkt.X, punkt.Y, 0))
            Eingeben(navi, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, punkt.X, punkt.Y, 0))
            Assert.Equal(tag, haupt.SchedulerControl1.Start)
        Finally
            ' The flag is reached through the type, so it outlives this form. Clearing it keeps
            ' the login from carrying into other tests.
            Deklar._ichbinAngemeldet = False
            Beenden(haupt)
        End Try
    End Sub

    ''' <summary>The subjects of the appointments the scheduler shows.</summary>
    Private Shared Function Betreffe(haupt As MDIForm) As String()
        ' Refresh runs first so the inner grid reflects the current filter. Rows whose Tag is not
        ' an Appointment are skipped.
        haupt.SchedulerControl1.Refresh()
        Dim grid = haupt.SchedulerControl1.Controls.OfType(Of DataGridView)().Single()
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) TryCast(r.Tag, Appointment)).Where(Function(a) a IsNot Nothing).Select(Function(a) a.Subject).ToArray()
    End Function

    ''' <summary>Checks or unchecks a node as the user does with the space key.</summary>
    Private Shared Sub Umschalten(baum As TreeList, knoten As TreeListNode)
        ' The node is selected first because the Space key acts on the selected node, so the
        ' tree's own keyboard check handling runs.
        baum.SelectedNode = knoten
        Eingeben(baum, "OnKeyDown", New KeyEventArgs(Keys.Space))
    End Sub

    ' The program opens on today and a page change keeps the scheduler's day (the hidden search grid selects nothing).
    <Fact>
    Public Sub StartUndSeitenwechselBleibenAmTag()
        ' The two appointments lie ten days before and after today and are written to a separate
        ' file before startup, so neither falls on the day shown.
        Dim datei = Kopie()
        Dim ds As New TerminplanerDataSet
        NeuerTermin(ds, "vorher", Date.Today.AddDays(-10).AddHours(9))
        NeuerTermin(ds, "nachher", Date.Today.AddDays(10).AddHours(9))
        Adapter(Of TermineTableAdapter)(datei).Update(ds.Termine)
        Dim haupt = Starten(datei)
        Try
            Assert.Equal(Date.Today, haupt.SchedulerControl1.Start.Date)
            ' Forward, then away to Aufgaben and back: the scheduler must keep today plus one
            ' rather than reset to today.
            haupt.NavigateViewForwardItem1.PerformClick()
            haupt.RibbonControl.SelectedPage = haupt.RibbonAufgaben
            haupt.RibbonControl.SelectedPage = haupt.RibbonTermin
            Assert.Equal(Date.Today.AddDays(1), haupt.SchedulerControl1.Start.Date)
            Assert.Empty(haupt.SchedulerControl1.SelectedAppointments)
        Finally
            Beenden(haupt)
        End Try
    End Sub

    <Fact>
    Public Sub TeilnehmerbaumBlendetRessourcenAusUndEin()
        Dim haupt = Starten()
        Try
            Dim anna = TeilnehmerAnlegen(haupt, "Anna")
            Dim ben = TeilnehmerAnlegen(haupt, "Ben", "Blue")
            Dim baum = haupt.TreeListTeilnehmer
            Dim ressourcen = haupt.SchedulerDataStorage1.Resources
            ' Lists the ids of visible resources in the fixed order Anna, Ben, joined by commas.
            ' Only Ben visible gives Ben's id alone; none visible gives "".
            Dim sichtbar = Function() String.Join(",", {anna, ben}.Where(Function(id) ressourcen.GetResourceById(id).Visible))
            ' Nodes(0) is taken as the category holding both participants.
            Dim kategorie = CType(baum.Nodes(0), TreeListNode)
            Dim annaKnoten = baum.FindNodeByFieldValue("Person", "Anna")

            Umschalten(baum, annaKnoten)
            Assert.Equal(CStr(ben), sichtbar())
            Assert.Equal(CheckState.Checked, kategorie.CheckState) ' Ben is still checked
            ' Toggling the checked category unchecks every child; toggling it again checks both.
            Umschalten(baum, kategorie)
            Assert.Equal("", sichtbar())
            Assert.False(baum.FindNodeByFieldValue("Person", "Ben").Checked)
            Umschalten(baum, kategorie)
            Assert.Equal(anna & "," & ben, sichtbar())

            ' the node colours: a category is cyan, a participant has its resource's colour
            Dim farbe = Function(k As TreeListNode)
                            ' The style event is built by hand for column 0 and raised through
                            ' Ausloesen. The handler's back colour is then read from the args.
                            Dim e As New GetCustomNodeCellStyleEventArgs(k, baum.Columns(0))
                            Ausloesen(baum, "NodeCellStyle", e)
                            Return e.Appearance.BackColor
                        End Function
            Assert.Equal(Color.Cyan, farbe(kategorie))
            ' Ben's node takes his resource's colour, which is Blue from TeilnehmerAnlegen's third
            ' argument.
            Assert.Equal(ressourcen.GetResourceById(ben).GetColor().ToArgb(), farbe(baum.FindNodeByFieldValue("Person", "Ben")).ToArgb())
            Assert.Equal(Color.Blue.ToArgb(), ressourcen.GetResourceById(ben).GetColor().ToArgb())
        Finally
            Beenden(haupt)
        End Try
    End Sub

    <Fact>
    Public Sub RessourcenauswahlFiltertAufEinenTeilnehmerUndAlle()
        Dim haupt = Starten()
        Try
            TeilnehmerAnlegen(haupt, "Anna")
            TeilnehmerAnlegen(haupt, "Ben")
            ' The choice is made through an editor created from the bar item; its items hold the
            ' participant captions and "(Alle)".
            Dim box = haupt.AppointmentResourceSuchen.CreateEditor()
            box.SelectedItem = box.Properties.Items.Cast(Of Object)().Single(Function(i) i.ToString() = "Ben")
            Assert.Equal("Caption='Ben'", haupt.SchedulerDataStorage1.Resources.Filter)
            ' Picking "(Alle)" sets the resource filter back to Nothing, where picking Ben had set
            ' it to Caption='Ben'.
            box.SelectedItem = "(Alle)"
            Assert.Null(haupt.SchedulerDataStorage1.Resources.Filter)
        Finally
            Beenden(haupt)
        End Try
    End Sub
End Class
