' Handles the appointment calendar events and the ribbon and backstage commands of the main form.
' Appointments get icons, multi-line text and flyout text from their custom fields, and a
' context-menu entry toggles their "Erledigt" flag. Backstage pages switch the database file and
' restart, show a print preview, import addresses, and show the archive and info pages. Holidays
' from the dataset are marked in day headers, and a search grid's selection is mirrored into the
' calendar. One task panel is built per visible resource and named by its resource id; the task
' buttons edit the selected row of the panel whose name equals ActiveAufgabe.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraScheduler.Reporting
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.Schedule
Imports DevExpress.Utils.Extensions
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraGrid

Partial Public Class MDIForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Check-mark icon scaled once to 16x16 on the first completed appointment, then reused for
    ''' every later one, so the resize does not run on each paint.
    ''' </summary>
    Private erledigtBild16 As Bitmap

    Private Sub SchedulerControl1_InitAppointmentImages(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.AppointmentImagesEventArgs) Handles SchedulerControl1.InitAppointmentImages
        ' A Nothing or empty description adds no info icon; the nested test keeps Length from
        ' being read on Nothing. The info icon is added before the check mark, so it comes first
        ' when both apply.
        If e.Appointment.Description IsNot Nothing Then
            If e.Appointment.Description.Length > 0 Then
                Dim ai As DevExpress.XtraScheduler.Drawing.AppointmentImageInfo = New DevExpress.XtraScheduler.Drawing.AppointmentImageInfo()
                ai.Image = My.Resources.Info16
                e.ImageInfoList.Add(ai)
            End If
        End If
        ' The custom field is compared late-bound, so an appointment whose "Erledigt" value is
        ' Nothing compares as False and gets no check mark.
        If e.Appointment.CustomFields("Erledigt") = True Then
            Dim ai As DevExpress.XtraScheduler.Drawing.AppointmentImageInfo = New DevExpress.XtraScheduler.Drawing.AppointmentImageInfo()
            If erledigtBild16 Is Nothing Then
                ' The Using block disposes the Graphics and the resource image after drawing; the
                ' new bitmap is kept in the field and not disposed.
                Dim bit = New Bitmap(16, 16)
                Using g As Graphics = Graphics.FromImage(bit), quelle As Image = My.Resources.apply1
                    g.InterpolationMode = InterpolationMode.HighQualityBicubic
                    g.DrawImage(quelle, 0, 0, 16, 16)
                End Using
                erledigtBild16 = bit
            End If
            ai.Image = erledigtBild16
            e.ImageInfoList.Add(ai)
        End If
    End Sub

    Private Sub SchedulerControl1_PopupMenuShowing(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PopupMenuShowingEventArgs) Handles SchedulerControl1.PopupMenuShowing
        ' For the menu with id 20, one toggle entry is added, and its text shows the opposite of
        ' the first selected appointment's current "Erledigt" state.
        If e.Menu.Id = CType(20, SchedulerMenuItemId) Then
            Dim apt As Appointment = SchedulerControl1.SelectedAppointments.Item(0)
            Dim MenuText As String = String.Empty
            If apt.CustomFields("Erledigt") = True Then
                MenuText = "Termin nicht erledigt"
            Else
                MenuText = "Termin erledigt"
            End If
            ' Clicking the entry calls MyClickHandler, which reads the selection again. BeginGroup
            ' puts a separator above the entry.
            Dim item = New SchedulerMenuItem(MenuText, AddressOf MyClickHandler)
            item.BeginGroup = True
            item.ImageOptions.Image = My.Resources.apply2
            ' The menu is cast to DXSubMenuItem to reach its Items collection.
            TryCast(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).Items.Add(item)
        End If
        ' For the menu with id 21, submenu 24 is hidden, item 5 is removed and item 6 stays
        ' visible but disabled.
        If e.Menu.Id = CType(21, SchedulerMenuItemId) Then
            Dim conversionToAppointmentMenu As DevExpress.XtraScheduler.SchedulerPopupMenu
            conversionToAppointmentMenu = e.Menu.GetPopupMenuById(CType(24, SchedulerMenuItemId))
            conversionToAppointmentMenu.Visible = False
            e.Menu.RemoveMenuItem(CType(5, SchedulerMenuItemId))

            e.Menu.DisableMenuItem(CType(6, SchedulerMenuItemId))
        End If
    End Sub
    ''' <summary>
    ''' Flips "Erledigt" on the first selected appointment; the images handler and the menu text
    ''' read the new value the next time they run.
    ''' </summary>
    Public Sub MyClickHandler(ByVal sender As Object, ByVal e As EventArgs)
        Dim apt As Appointment = SchedulerControl1.SelectedAppointments.Item(0)
        If apt.CustomFields("Erledigt") = True Then
            apt.CustomFields("Erledigt") = False
        Else
            apt.CustomFields("Erledigt") = True
        End If
    End Sub


    ''' <summary>
    ''' Applies only to vertical view layouts. Lines are Subject, Firma, Strasse, Location and
    ''' Telefon, and any that is Nothing is skipped. Example: Subject "A", Firma "B", Telefon "C"
    ''' gives "A", "B" and "C" on three lines. Telefon has no trailing line break.
    ''' </summary>
    Private Sub SchedulerControl1_InitAppointmentDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.AppointmentDisplayTextEventArgs) Handles SchedulerControl1.InitAppointmentDisplayText
        If TypeOf e.ViewInfo Is DevExpress.XtraScheduler.Drawing.VerticalAppointmentViewInfo Then
            e.Text = e.Appointment.Subject & vbCrLf
            If e.Appointment.CustomFields("Firma") IsNot Nothing Then e.Text += e.Appointment.CustomFields("Firma").ToString & vbCrLf
            If e.Appointment.CustomFields("Strasse") IsNot Nothing Then e.Text += e.Appointment.CustomFields("Strasse").ToString & vbCrLf
            If e.Appointment.Location IsNot Nothing Then e.Text += e.Appointment.Location.ToString & vbCrLf
            If e.Appointment.CustomFields("Telefon") IsNot Nothing Then e.Text += e.Appointment.CustomFields("Telefon").ToString
            ' Clearing the description keeps it from being drawn under the composed text.
            e.Description = ""
        End If
    End Sub

    Private Sub SchedulerControl1_CustomizeAppointmentFlyout(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.CustomizeAppointmentFlyoutEventArgs) Handles SchedulerControl1.CustomizeAppointmentFlyout
        ' The location is hidden in its own slot because it is appended to the subject below, in
        ' the same order as the in-view text.
        e.ShowLocation = False
        ' Two line breaks leave a blank line between the original subject and the detail lines.
        e.Subject = e.Subject & vbCrLf & vbCrLf
        If e.Appointment.CustomFields("Firma") IsNot Nothing Then e.Subject += e.Appointment.CustomFields("Firma").ToString & vbCrLf
        If e.Appointment.CustomFields("Strasse") IsNot Nothing Then e.Subject += e.Appointment.CustomFields("Strasse").ToString & vbCrLf
        If e.Location IsNot Nothing Then e.Subject += e.Location.ToString & vbCrLf
        If e.Appointment.CustomFields("Telefon") IsNot Nothing Then e.Subject += e.Appointment.CustomFields("Telefon").ToString
    End Sub

#Region "Imports/Exports"

    Private Sub BackstageViewButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles BackstageViewButtonItem2.ItemClick
        ' When Lizenz is False, only the resource message is shown and the handler returns without
        ' opening the file dialog.
        If Not Lizenz Then
            Dim resultado As DialogResult
            resultado = MessageBox.Show(My.Resources.Demo1, My.Resources.Demo2, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            DatenbankPfad = OpenFileDialog1.FileName
            Pfade_aktualisieren()
            Synchron("False")
            Dim mn As New Meldung
            mn.Label1.Text = "der Terminplaner wird neu gestartet!"
            mn.Show()
            mn.TopMost = True
            ' DoEvents lets the notice form paint before the three-second Sleep blocks the UI
            ' thread.
            Application.DoEvents()
            Threading.Thread.Sleep(3000)
            ' formschliessen is left False on this restart path, while the Ende button sets it
            ' True before Close, so code that reads it can tell the two exits apart.
            formschliessen = False
            Application.Restart()
        End If
    End Sub

#End Region
#Region "Drucken"

    Private Sub BackstageViewTabDrucken_ItemPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles BackstageViewTabDrucken.ItemPressed
        ' The existing previews are copied with ToList before disposal, because disposing a
        ' control removes it from the collection being enumerated. Controls.Clear alone would
        ' remove them without disposing them.
        For Each alt As Kalender.Drucken.MyDrucken In BackstageViewDrucken.Controls.OfType(Of Kalender.Drucken.MyDrucken)().ToList()
            alt.Dispose()
        Next
        ' A new print adapter is bound to the calendar each time the tab opens, so the preview
        ' reflects its current state.
        Dim myadapter = New SchedulerControlPrintAdapter(SchedulerControl1)
        Dim MyDruckVorschau As New Kalender.Drucken.MyDrucken(myadapter)
        MyDruckVorschau.Dock = System.Windows.Forms.DockStyle.Fill
        BackstageViewDrucken.Controls.Clear()
        BackstageViewDrucken.Controls.Add(MyDruckVorschau)
    End Sub

#End Region
#Region "Feiertage"

    Private Sub BarCheckFeiertage_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckFeiertage.CheckedChanged
        If BarCheckFeiertage.Checked Then
            ' Each holiday row becomes a Holiday entry in the calendar's work days. Round-tripping
            ' the date through ToLongDateString and CDate drops the time part, so FindHoliday can
            ' match it against header dates at midnight.
            FeiertageTableAdapter.Fill(TerminplanerDataSet.Feiertage)
            For Each DatRow As TerminplanerDataSet.FeiertageRow In TerminplanerDataSet.Feiertage.Rows
                Dim hol As Holiday = New Holiday(CDate(DatRow.Datum.ToLongDateString), DatRow.Feiertag)
                SchedulerControl1.WorkDays.Add(hol)
            Next
        Else
            ' Unchecking resets the work days to the stored weekday setting and drops every
            ' Holiday. The clear and re-add run inside BeginUpdate and EndUpdate so the calendar
            ' redraws once.
            WorkDays = EinstellungenRow.weekdays
            SchedulerControl1.WorkDays.BeginUpdate()
            SchedulerControl1.WorkDays.Clear()
            SchedulerControl1.WorkDays.Add(WorkDays)
            SchedulerControl1.WorkDays.EndUpdate()
        End If
    End Sub

    ''' <summary>
    ''' Headers whose start date is a holiday get the caption "Name (short date)" in red. Default
    ''' drawing is not suppressed, so it draws the changed caption.
    ''' </summary>
    Private Sub schedulerControl1_CustomDrawDayHeader(ByVal sender As System.Object, ByVal e As DevExpress.XtraScheduler.CustomDrawObjectEventArgs) Handles SchedulerControl1.CustomDrawDayHeader
        Dim header As SchedulerHeader = TryCast(e.ObjectInfo, SchedulerHeader)
        If header IsNot Nothing Then
            Dim holiday As Holiday = FindHoliday(header.Interval.Start.Date)
            If holiday IsNot Nothing Then
                header.Caption = String.Format("{0} ({1})", holiday.DisplayName, holiday.Date.ToShortDateString)
                header.Appearance.HeaderCaption.ForeColor = Color.Red
            End If
        End If
    End Sub

    ''' <summary>
    ''' Linear scan that returns the first Holiday with an exactly equal date, or Nothing. The
    ''' caller passes a midnight date, so holidays stored with a time of day would never match.
    ''' </summary>
    Private Function FindHoliday(ByVal [date] As Date) As Holiday
        For Each item As WorkDay In SchedulerControl1.WorkDays
            If TypeOf item Is Holiday Then
                Dim holiday As Holiday = CType(item, Holiday)
                If holiday.Date = [date] Then Return holiday
            End If
        Next item
        Return Nothing
    End Function

#End Region
#Region "SQL"

    Private Sub BarButtonSQL_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonSQL.ItemClick
        Dim sq As New frmSQL
        ' Dispose runs explicitly because a form shown with ShowDialog is not disposed when it
        ' closes.
        sq.ShowDialog()
        sq.Dispose()
    End Sub
#End Region

    Private Sub BackstageViewTabItem3_ItemPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles BackstageViewTabItem3.ItemPressed
        ' Address import is only offered when SQLJa is False. Old import controls are disposed
        ' before a new one is added, so at most one stays on the page.
        If SQLJa = False Then
            For Each alt As AdressImport In BackstageViewClientAdrImport.Controls.OfType(Of AdressImport)().ToList()
                alt.Dispose()
            Next
            Dim MyImport As New AdressImport()
            BackstageViewClientAdrImport.Controls.Add(MyImport)
        Else
            Dim info As String = "Sie haben Ihre Adressen mit einer SQL-Datenbank verbunden!" & vbCrLf & "Daher steht diese Option nicht zur Verfügung!"
            Dim dg As New DialogMeldung("NICHT MÖGLICH!", "ACHTUNG! Dies ist wichtig!!", SystemIcons.Warning, info, "", "OK", "OK")
            dg.ShowDialog()
        End If
    End Sub

    Private Sub BackstageViewButtonEnde_ItemPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles BackstageViewButtonEnde.ItemPressed
        formschliessen = True
        Close()
    End Sub

    ''' <summary>
    ''' Each call adds a new archive control and a new info control to their backstage pages.
    ''' </summary>
    Private Sub Aufbau_Startseite()
        Dim navbar As New Archivieren
        BackstageViewClientArchiv.Controls.Add(navbar)
        Dim info As New MyInfo
        BackstageViewInfo.Controls.Add(info)
    End Sub

    Private Sub BarCheckSuchen_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckSuchen.CheckedChanged
        If BarCheckSuchen.Checked = True Then
            gridsuch.Visible = True
        Else
            gridsuch.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the search grid's selection into the calendar: grid rows are turned into
    ''' appointments, which are then selected.
    ''' </summary>
    Private Sub GridViewsuch_SelectionChanged(sender As System.Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GridViewsuch.SelectionChanged
        Dim rows() As DataRow = GetGridSelectedRows()
        Dim appointments As AppointmentBaseCollection = PrepareAppointmentsToSelect(rows)
        UpdateSchedulerSelection(appointments)
    End Sub
    Private Function GetGridSelectedRows() As DataRow()

        Dim selectedIndexes As Integer() = GridViewsuch.GetSelectedRows()
        ' The array is sized to the selection count; with no selection, rows(-1) gives an empty
        ' array and the loop does not run.
        Dim rows(selectedIndexes.Length - 1) As DataRow
        For i As Integer = 0 To selectedIndexes.Length - 1
            rows(i) = GridViewsuch.GetDataRow(selectedIndexes(i))
        Next
        Return rows
    End Function
    Private Function PrepareAppointmentsToSelect(ByVal rows As DataRow()) As AppointmentBaseCollection
        Dim list As AppointmentBaseCollection = New AppointmentBaseCollection()
        For i As Integer = 0 To rows.Length - 1
            ' The row's "Nummer" value is used as the appointment id. Rows with no matching
            ' appointment are skipped, so the result can be shorter than the input.
            Dim appointment As Appointment = SchedulerDataStorage1.Appointments.GetAppointmentById(rows(i)("Nummer"))
            If appointment IsNot Nothing Then
                list.Add(appointment)
            End If
        Next
        Return list
    End Function
    Private Sub UpdateSchedulerSelection(ByVal appointments As AppointmentBaseCollection)
        ' An empty list leaves the current calendar selection unchanged.
        If appointments.Count > 0 Then
            Dim view As SchedulerViewBase = SchedulerControl1.ActiveView
            ' Select the first appointment and make it visible 
            view.SelectAppointment(appointments.Item(0))

            ' Begin control update to prevent interface flashing 
            SchedulerControl1.BeginUpdate()
            Try
                ' Add all other appointments to the selection. 
                Dim i As Integer
                ' Starts at 1 because SelectAppointment already selected item 0 and replaced the
                ' previous selection.
                For i = 1 To appointments.Count - 1
                    view.AddAppointmentSelection(appointments.Item(i))
                Next i
            Finally

                ' End control update 
                SchedulerControl1.EndUpdate()
            End Try
        End If
    End Sub

    Private Sub BarCheckItem1_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem1.CheckedChanged
        If BarCheckItem1.Checked = True Then
            ' Checked loads every task. Unchecked clears the table first so rows from the full
            ' fill do not linger next to the FillBySelect result.
            AufgabenTableAdapter.Fill(TerminplanerDataSet.Aufgaben)
        Else
            TerminplanerDataSet.Aufgaben.Clear()
            Me.AufgabenTableAdapter.FillBySelect(TerminplanerDataSet.Aufgaben)
        End If
    End Sub

#Region "Aufgaben"
    ''' <summary>
    ''' Creates one task panel per visible resource. The filter "wer=" &amp; id (for example id 3
    ''' gives "wer=3") limits each panel to that resource's tasks, and naming the panel by the id
    ''' lets the task buttons find it through ActiveAufgabe.
    ''' </summary>
    Private Sub AufgabenEintragen()
        StackPanelAufgaben.Controls.Clear()
        RibbonPageGroupAufgaben.Enabled = False
        RibbonPageGroupAufgL.Enabled = False
        For i As Integer = 0 To SchedulerDataStorage1.Resources.Count - 1
            Dim res As DevExpress.XtraScheduler.Resource = SchedulerDataStorage1.Resources(i)
            If res.Visible = True Then
                Dim Aufgaben As New MyAufgaben
                Aufgaben.Height = StackPanelAufgaben.Height - 30
                Aufgaben.AufgabenBindingSource.DataSource = TerminplanerDataSet
                Aufgaben.AufgabenBindingSource.Filter = "wer=" & res.Id
                Aufgaben.GridAufgaben.Appearance.ViewCaption.BackColor = res.GetColor()
                Aufgaben.GridAufgaben.ViewCaption = res.Caption
                Aufgaben.Name = res.Id
                StackPanelAufgaben.AddControl(Aufgaben)
            End If
        Next
    End Sub

    Private Sub BarButtonAufgabenStand_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonAufgabenStand.ItemClick
        Try
            ' Controls.Find searches only direct children for the name in ActiveAufgabe. If no
            ' panel or row is found, the exception is caught and the click has no effect;
            ' otherwise the selected task's AufgabenTyp is set to 0.
            Dim ctl As Control = StackPanelAufgaben.Controls.Find(ActiveAufgabe, False).FirstOrDefault
            Dim meine As MyAufgaben = ctl
            Dim drw As DataRow = meine.GridAufgaben.GetDataRow(meine.GridAufgaben.GetSelectedRows(0))
            drw.Item("AufgabenTyp") = 0
        Catch ex As Exception
        End Try

    End Sub
    Private Sub BarButtonAufgabenWichtig_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonAufgabenWichtig.ItemClick
        ' Same lookup as above; this sets AufgabenTyp to 1.
        Try
            Dim ctl As Control = StackPanelAufgaben.Controls.Find(ActiveAufgabe, False).FirstOrDefault
            Dim meine As MyAufgaben = ctl
            Dim drw As DataRow = meine.GridAufgaben.GetDataRow(meine.GridAufgaben.GetSelectedRows(0))
            drw.Item("AufgabenTyp") = 1
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BarButtonAufgabenArbeit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonAufgabenArbeit.ItemClick
        ' Same lookup as above; this sets AufgabenTyp to 2.
        Try
            Dim ctl As Control = StackPanelAufgaben.Controls.Find(ActiveAufgabe, False).FirstOrDefault
            Dim meine As MyAufgaben = ctl
            Dim drw As DataRow = meine.GridAufgaben.GetDataRow(meine.GridAufgaben.GetSelectedRows(0))
            drw.Item("AufgabenTyp") = 2
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BarButtonAufgabenNeu_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonAufgabenNeu.ItemClick
        Try
            ' Synchron("False") runs before the edit, and Synchron("True") runs on both the
            ' success path and in the Catch, so any failure still ends with Synchron("True").
            Synchron("False")
            Dim ctl As Control = StackPanelAufgaben.Controls.Find(ActiveAufgabe, False).FirstOrDefault
            Dim meine As MyAufgaben = ctl
            ' After AddNewRow, the first selected row is the new row, which is then filled in.
            meine.GridAufgaben.AddNewRow()
            Dim drw As DataRow = meine.GridAufgaben.GetDataRow(meine.GridAufgaben.GetSelectedRows(0))
            drw.Item("Datum") = Date.Now.ToShortDateString
            drw.Item("Erledigt") = False
            ' Wer is set to the panel's id so the new row passes that panel's "wer=" filter and
            ' stays visible in it.
            drw.Item("Wer") = CInt(ActiveAufgabe)
            drw.Item("Notiz") = "neue Aufgabe"
            drw.Item("AufgabenTyp") = 0
            meine.GridAufgaben.RefreshData()
            AufgabenBindingSource.EndEdit()
            Synchron("True")
        Catch ex As Exception
            Synchron("True")
        End Try
    End Sub
    Private Sub BarButtonAufgabeLoesch_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonAufgabeLoesch.ItemClick
        Try
            Dim ctl As Control = StackPanelAufgaben.Controls.Find(ActiveAufgabe, False).FirstOrDefault
            Dim meine As MyAufgaben = ctl
            Dim drw As DataRow = meine.GridAufgaben.GetDataRow(meine.GridAufgaben.GetSelectedRows(0))
            ' The row is deleted only after the user answers Yes; Delete marks the row as deleted
            ' in the dataset.
            If MessageBox.Show(My.Resources.AufgabeloeschenFrage, My.Resources.Aufgabeloeschen, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                drw.Delete()
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
