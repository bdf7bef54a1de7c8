' Runs the main form's participant tree, appointment dialogs, reminders, sync status and address
' editing. Personen_laden builds the tree from the Kategorie and Personen tables, applies a saved
' person order and reads the alarm list that RemindersFormShowing later uses. The check handlers
' then show or hide the scheduler resources whose IDs equal the person IDs in the tree. Editing or
' deleting an appointment passes the same login gate, and the modal dialogs pause the sync timers
' through Synchron and restart them afterwards. Side panels on TabTermine are swapped through
' Controls_Anzeigen, which runs before any new panel is added.
Imports System.IO
Imports System.Resources
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes

Partial Public Class MDIForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    ''' <summary>
    ''' Rebuilds the participant tree, sets the display order of persons and loads the alarm list.
    ''' Each category becomes a root node and each visible person in it becomes a child node.
    ''' </summary>
    Friend Sub Personen_laden()
        TreeListTeilnehmer.ClearNodes()
        ' Category nodes get IDs from 1000 upward, so the handlers below treat any ID above 999 as
        ' a category. The third category, for example, gets 1002 and i = 2.
        Dim zaehler As Integer = 1000
        Dim i As Integer = 0
        For Each drmaster2 As TerminplanerDataSet.KategorieRow In Me.TerminplanerDataSet.Kategorie.Rows
            Dim parentID As TreeListNode = Nothing
            Dim nodeMaster2 As TreeListNode = TreeListTeilnehmer.AppendNode(New Object() {drmaster2.Kategorie, zaehler, i}, parentID)
            nodeMaster2.Expanded = True
            nodeMaster2.CheckState = CheckState.Checked
            nodeMaster2.ChildrenCheckBoxStyle = DevExpress.XtraTreeList.NodeCheckBoxStyle.Check
            ' Every person row is scanned once per category, and only rows whose Kategorie equals
            ' this category's ID are attached under it.
            For Each drDetail As TerminplanerDataSet.PersonenRow In Me.TerminplanerDataSet.Personen.Rows
                If drDetail.sichtbar And Not drDetail.IsNull("Kategorie") Then ' a person saved without a group has no node
                    If drDetail.Kategorie = drmaster2.ID Then
                        Dim neuerunterKnoten As TreeListNode = TreeListTeilnehmer.AppendNode(New Object() {drDetail.Person, drDetail.ID, i}, nodeMaster2)
                        neuerunterKnoten.CheckState = CheckState.Checked
                    End If
                End If
            Next
            zaehler = zaehler + 1
            i += 1
        Next
        TreeListTeilnehmer.ExpandAll()

        ' Each person starts at order value 1000, so a person missing from the order file sorts
        ' after the ranked ones.
        For Each drDetail As TerminplanerDataSet.PersonenRow In Me.TerminplanerDataSet.Personen.Rows
            drDetail.UserID = 1000
        Next

        Try
            ' Keys "1" to "6" rank the person whose ID is stored as the value. Key "2" holding ID
            ' 7 gives person 7 UserID 2, which places it second under the UserID ASC sort. Any
            ' other key is ignored.
            If getDatenpfad(appData & "Reihenfolge_" & KalenderTitel & ".res") = True Then
                Using rr As New ResourceReader(appData & "Reihenfolge_" & KalenderTitel & ".res")
                    Dim d As IDictionaryEnumerator = rr.GetEnumerator()
                    While d.MoveNext
                        Select Case d.Key
                            Case "1"
                                ' If no person has the stored ID, FindByID returns Nothing and the
                                ' assignment throws. The Catch then deletes the whole order file.
                                Me.TerminplanerDataSet.Personen.FindByID(d.Value).UserID = 1
                            Case "2"
                                Me.TerminplanerDataSet.Personen.FindByID(d.Value).UserID = 2
                            Case "3"
                                Me.TerminplanerDataSet.Personen.FindByID(d.Value).UserID = 3
                            Case "4"
                                Me.TerminplanerDataSet.Personen.FindByID(d.Value).UserID = 4
                            Case "5"
                                Me.TerminplanerDataSet.Personen.FindByID(d.Value).UserID = 5
                            Case "6"
                                Me.TerminplanerDataSet.Personen.FindByID(d.Value).UserID = 6
                        End Select
                    End While
                    rr.Close()
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show("in Ihrer Teilnehmer Reihenfolge Datei ist ein Fehler aufgetreten und muss gelöscht werden." & vbCrLf & "Legen Sie die Reihenfolge in den Einstellungen neu an!", "Fehler in Datei", MessageBoxButtons.OK, MessageBoxIcon.Error)
            File.Delete(appData & "Reihenfolge_" & KalenderTitel & ".res")
        End Try
        ' Sort and filter are set only after the UserID values are final, so the bound views use
        ' the new order.
        PersonenBindingSource.Sort = "UserID ASC"

        PersonenBindingSource.Filter = "sichtbar = true"

        Try
            ' Only the entry with key "Alarm" is used. Its text is a comma-separated list of
            ' person IDs that is parsed in RemindersFormShowing.
            If getDatenpfad(appData & "Alarm_" & KalenderTitel & ".res") = True Then
                Using rr As New ResourceReader(appData & "Alarm_" & KalenderTitel & ".res")
                    Dim d As IDictionaryEnumerator = rr.GetEnumerator()
                    While d.MoveNext
                        Select Case d.Key
                            Case "Alarm"
                                Alarm = d.Value
                        End Select
                    End While
                    rr.Close()
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show("in Ihrer Alarmeinstellungs-Datei ist ein Fehler aufgetreten und muss gelöscht werden." & vbCrLf & "Legen Sie den Alarm in den Einstellungen neu an!", "Fehler in Datei", MessageBoxButtons.OK, MessageBoxIcon.Error)
            File.Delete(appData & "Alarm_" & KalenderTitel & ".res")
        End Try
    End Sub

    ''' <summary>
    ''' Pushes the new state down to the node's children with CheckAll or UncheckAll. It then walks
    ''' up each ancestor, which ends up checked when at least one direct child is checked and
    ''' unchecked otherwise.
    ''' </summary>
    Private Sub TreeListTeilnehmer_BeforeCheckNode(sender As Object, e As CheckNodeEventArgs) Handles TreeListTeilnehmer.BeforeCheckNode
        Dim selNode As TreeListNode = e.Node
        If selNode.Checked Then selNode.UncheckAll() Else selNode.CheckAll()
        While selNode.ParentNode IsNot Nothing
            selNode = selNode.ParentNode
            If OneOfChildsIsChecked(selNode) = True Then selNode.CheckState = CheckState.Checked Else selNode.CheckState = CheckState.Unchecked
        End While
    End Sub

    ''' <summary>
    ''' Looks only at direct children. Indeterminate children do not count, and a node without
    ''' children returns False.
    ''' </summary>
    Public Function OneOfChildsIsChecked(node As TreeListNode) As Boolean
        Dim result As Boolean = False
        For Each childNode As TreeListNode In node.Nodes
            If childNode.CheckState = CheckState.Checked Then result = True
        Next
        Return result
    End Function

    ''' <summary>
    ''' Category nodes (ID above 999) are painted cyan. Person nodes take the color of the scheduler
    ''' resource with the same ID, so each person needs a matching resource.
    ''' </summary>
    Private Sub TreeListTeilnehmer_NodeCellStyle(sender As Object, e As GetCustomNodeCellStyleEventArgs) Handles TreeListTeilnehmer.NodeCellStyle
        If e.Node.GetValue("ID") > 999 Then
            e.Appearance.BackColor = Color.Cyan
        Else
            Dim MyId As Integer = e.Node.GetValue("ID")
            Dim r As Resource = SchedulerDataStorage1.Resources.GetResourceById(MyId)
            Dim MyColor As Color = r.GetColor
            e.Appearance.BackColor = MyColor
        End If
    End Sub

    ''' <summary>
    ''' A category node sets the visibility of every child's resource, while a person node sets only
    ''' its own. CheckState converts to Boolean, so Unchecked gives False and Checked or
    ''' Indeterminate gives True.
    ''' </summary>
    Private Sub TreeListTeilnehmer_AfterCheckNode(sender As Object, e As NodeEventArgs) Handles TreeListTeilnehmer.AfterCheckNode
        Dim MyId As Integer = e.Node.GetValue("ID")
        If MyId > 999 Then
            For Each Kinder As TreeListNode In e.Node.Nodes
                Dim KindID As Integer = Kinder.GetValue("ID")
                Dim r As Resource = SchedulerDataStorage1.Resources.GetResourceById(KindID)
                ' The category's own state is applied to each child, whatever that child's own
                ' check state is.
                r.Visible = e.Node.CheckState
            Next
        Else
            Dim r As Resource = SchedulerDataStorage1.Resources.GetResourceById(MyId)
            r.Visible = e.Node.CheckState
        End If
    End Sub

    Private Sub SchedulerControl1_EditAppointmentFormShowing(sender As Object, e As AppointmentFormEventArgs) Handles SchedulerControl1.EditAppointmentFormShowing
        ' Sync timers stop while the dialog is open. They restart when the handler ends.
        Synchron("False")
        ' The dialog is built before the login check, so it exists even when access is refused.
        ' The Finally block disposes it in every case.
        Dim currentAppointmentForm As OutlookAppointmentForm
        Dim MyControl As DevExpress.XtraScheduler.SchedulerControl = CType(sender, DevExpress.XtraScheduler.SchedulerControl)
        ' For one occurrence of a series, the user chooses: Yes opens the whole series and No
        ' opens only that occurrence.
        If e.Appointment.IsRecurring And (Not e.OpenRecurrenceForm) Then
            If MessageBox.Show("Dies ist ein Serien-Termin!" & vbCrLf & "möchten Sie die Serie öffnen (Ja) oder nur diesen Termin? (Nein)", "Serientermin", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                currentAppointmentForm = New OutlookAppointmentForm(MyControl, e.Appointment, True)
            Else
                currentAppointmentForm = New OutlookAppointmentForm(MyControl, e.Appointment, e.OpenRecurrenceForm)
            End If
        Else
            currentAppointmentForm = New OutlookAppointmentForm(MyControl, e.Appointment, e.OpenRecurrenceForm)
        End If
        Try
            ' Setting Handled to True without showing a dialog suppresses the built-in form, so
            ' nothing opens. Exit Sub still runs the Finally block, which restarts sync and
            ' disposes the form.
            If (Anmeldung = True And _ichbinAngemeldet = False) Then
                MessageBox.Show("Sie sind nicht angemeldet!", "Anmeldung erforderlich", MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Handled = True
                Exit Sub
            ElseIf (_ichbinAngemeldet = False And RibbonControl.SelectedPage.Name = "RibbonUrlaub") Or (_ichbinAngemeldet = False And RibbonControl.SelectedPage.Name = "RibbonDatei") Or (_ichbinAngemeldet = False And RibbonControl.SelectedPage.Name = "RibbonAnmeldung") Or (_ichbinAngemeldet = False And RibbonControl.SelectedPage.Name = "RibbonSuchen") Or (_ichbinAngemeldet = False And RibbonControl.SelectedPage.Name = "RibbonInfo") Then
                MessageBox.Show("Sie sind nicht angemeldet!", "Anmeldung erforderlich", MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Handled = True
                Exit Sub
            Else
                ' On the RibbonUrlaub page the address panel is hidden before the dialog is shown.
                If RibbonControl.SelectedPage.Name = "RibbonUrlaub" Then currentAppointmentForm.PanelAdresse.Visible = False
                e.DialogResult = currentAppointmentForm.ShowDialog()
                e.Handled = True 'always use custome dialog
            End If
        Finally
            Synchron("True")
            currentAppointmentForm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same login gate as the edit dialog. If it passes, the deletion goes ahead only when
    ''' the user confirms.
    ''' </summary>
    Private Sub SchedulerDataStorage1_AppointmentDeleting(sender As Object, e As PersistentObjectCancelEventArgs) Handles SchedulerDataStorage1.AppointmentDeleting
        If (Anmeldung = True And _ichbinAngemeldet = False) Then
            MessageBox.Show("Sie sind nicht angemeldet!", "Anmeldung erforderlich", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
            Exit Sub
        ElseIf (_ichbinAngemeldet = False And RibbonControl.SelectedPage.Name = "RibbonUrlaub") Or (_ichbinAngemeldet = False And RibbonControl.SelectedPage.Name = "RibbonDatei") Or (_ichbinAngemeldet = False And RibbonControl.SelectedPage.Name = "RibbonAnmeldung") Or (_ichbinAngemeldet = False And RibbonControl.SelectedPage.Name = "RibbonSuchen") Or (_ichbinAngemeldet = False And RibbonControl.SelectedPage.Name = "RibbonInfo") Then
            MessageBox.Show("Sie sind nicht angemeldet!", "Anmeldung erforderlich", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
            Exit Sub
        Else
            If MessageBox.Show(My.Resources.DeleteSelectedDay, "Termin löschen?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then e.Cancel = False Else e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Removes any open side panel, then docks a new calendar panel on the left. The scheduler is
    ''' narrowed by the panel's width so both fit in the tab.
    ''' </summary>
    Private Sub BarButtonKalender_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonKalender.ItemClick
        Controls_Anzeigen()
        UserK = New UserKalender
        TabTermine.Controls.Add(UserK)
        UserK.Dock = DockStyle.Left
        SchedulerControl1.Width = TabTermine.Width - UserK.Width
    End Sub

    Private Sub BarButtonTerminarten_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonTerminarten.ItemClick
        ' The Boolean False converts to the string "False", so this takes the same branch of
        ' Synchron as the string form.
        Synchron(False)
        Controls_Anzeigen()
        Dim myTerminarten As New frmTerminart
        myTerminarten.ShowDialog()
        myTerminarten.Dispose()
        Synchron(True)
    End Sub

    Private Sub BarButtonKategorie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonKategorie.ItemClick
        Synchron(False)
        Controls_Anzeigen()
        Dim myKategorie As New Kategorien
        myKategorie.ShowDialog()
        myKategorie.Dispose()
        Synchron(True)
    End Sub

    Private Sub BarButtonAnzeigenAls_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonAnzeigenAls.ItemClick
        Synchron(False)
        Controls_Anzeigen()
        Dim myGebucht As New frmgebucht
        myGebucht.ShowDialog()
        myGebucht.Dispose()
        Synchron(True)
    End Sub

    Private Sub Goo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Goo.ItemClick
        Controls_Anzeigen()
        myGoogle = New frmGoogle
        myGoogle.ShowDialog()
        myGoogle.Dispose()
    End Sub

    ''' <summary>
    ''' Clears the filter that Controls_Anzeigen has just set, so this panel lists hidden persons as
    ''' well.
    ''' </summary>
    Private Sub BarButtonTeilnehmer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonTeilnehmer.ItemClick
        Controls_Anzeigen()
        UserT = New UserTeilnehmer
        TabTermine.Controls.Add(UserT)
        UserT.Dock = DockStyle.Left
        SchedulerControl1.Width = TabTermine.Width - UserT.Width
        PersonenBindingSource.Filter = Nothing
    End Sub
    ''' <summary>
    ''' Takes all four side panel fields off the tab and disposes any that were ever created. It
    ''' also restores the visible-only filter on persons.
    ''' </summary>
    Private Sub Controls_Anzeigen()
        TabTermine.Controls.Remove(UserK)
        TabTermine.Controls.Remove(UserT)
        TabTermine.Controls.Remove(UserD)
        TabTermine.Controls.Remove(UserA)
        If UserK IsNot Nothing Then UserK.Dispose()
        If UserT IsNot Nothing Then UserT.Dispose()
        If UserD IsNot Nothing Then UserD.Dispose()
        If UserA IsNot Nothing Then UserA.Dispose()
        PersonenBindingSource.Filter = "sichtbar = true"
    End Sub

    Private Sub BarButtonFeiertageNeu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonFeiertageNeu.ItemClick
        Controls_Anzeigen()
        Dim FeiertageForm As New frmFeiertage
        FeiertageForm.ShowDialog()
        FeiertageForm.Dispose()
    End Sub

    Private Sub BarButtonDesign_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonDesign.ItemClick
        Controls_Anzeigen()
        UserD = New UserDesign
        TabTermine.Controls.Add(UserD)
        UserD.Dock = DockStyle.Left
        SchedulerControl1.Width = TabTermine.Width - UserD.Width
    End Sub

    Private Sub BarButtonAlarm_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonAlarm.ItemClick
        Controls_Anzeigen()
        UserA = New UserAlarm
        TabTermine.Controls.Add(UserA)
        UserA.Dock = DockStyle.Left
        SchedulerControl1.Width = TabTermine.Width - UserA.Width
    End Sub

    Private Sub BarButtonPasswort_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPasswort.ItemClick
        Controls_Anzeigen()
        Dim mySicherheit As New frmSicherheit
        mySicherheit.ShowDialog()
        mySicherheit.Dispose()
    End Sub

    ''' <summary>
    ''' "(Alle)" removes the resource filter. Any other caption is matched exactly, with single
    ''' quotes doubled for the filter syntax, so O'Neil becomes Caption='O''Neil'.
    ''' </summary>
    Private Sub AppointmentResourceSuchen_EditValueChanged(sender As Object, e As EventArgs) Handles AppointmentResourceSuchen.EditValueChanged
        Dim imageComboBoxEdit As AppointmentResourceEdit = CType(sender, AppointmentResourceEdit)
        Dim AuswahlText As String = imageComboBoxEdit.SelectedItem.ToString()
        If AuswahlText = "(Alle)" Then SchedulerDataStorage1.Resources.Filter = Nothing Else SchedulerDataStorage1.Resources.Filter = "Caption='" & AuswahlText.Replace("'", "''") & "'"
    End Sub

    Private Sub SchedulerControl1_RemindersFormShowing(sender As Object, e As RemindersFormEventArgs) Handles SchedulerControl1.RemindersFormShowing
        ' Without an alarm list, no reminder window appears at all.
        If Alarm Is Nothing Then
            e.Handled = True
        Else
            Dim arr As String() = Nothing
            ' Drops the last character, which is a trailing comma. For example, "3,7," becomes
            ' "3,7" and splits into "3" and "7".
            Dim s As String = Alarm.Substring(0, Alarm.Length - 1)
            arr = s.Split(","c)
            Dim g As ReminderAlertNotificationCollection = e.AlertNotifications
            ' Each listed person gets its own reminder window that holds only the notifications
            ' for appointments on that person's resource. Notifications for people not in the list
            ' are never shown.
            For p As Integer = 0 To arr.Length - 1
                Dim drPerson As TerminplanerDataSet.PersonenRow = Me.TerminplanerDataSet.Personen.FindByID(arr(p))
                Dim GesandterR As New ReminderAlertNotificationCollection
                For Each r As ReminderAlertNotification In g
                    If r.ActualAppointment.ResourceId = arr(p) Then GesandterR.Add(r)
                Next
                If GesandterR.Count > 0 Then
                    Dim RemForm As New DevExpress.XtraScheduler.Forms.RemindersForm(CType(sender, DevExpress.XtraScheduler.SchedulerControl))
                    Dim alarmControl As New ualarm
                    alarmControl.Dock = DockStyle.Top
                    ' The header uses the singular "Termin" for one notification and the plural
                    ' "Termine" for more.
                    If GesandterR.Count > 1 Then alarmControl.LabelTeilnehmer.Text = "Termine von " & drPerson.Person Else alarmControl.LabelTeilnehmer.Text = "Termin von " & drPerson.Person
                    alarmControl.LabelTeilnehmer.BackColor = SchedulerDataStorage1.Resources.GetResourceById(drPerson.ID).GetColor ' Farbe holds ARGB text
                    RemForm.Controls.Add(alarmControl)
                    Dim args As ReminderEventArgs = New ReminderEventArgs(GesandterR)
                    RemForm.OnReminderAlert(args)
                End If
            Next
            ' The sound plays once after all windows are raised, even when no notification
            ' matched. WaitToComplete blocks the UI thread until the sound ends.
            My.Computer.Audio.Play(My.Resources.alarm, AudioPlayMode.WaitToComplete)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Names shorter than 3 characters return False without reading the row. Otherwise the result
    ''' tells whether the column holds a value other than DBNull.
    ''' </summary>
    Public Function FieldValue(ByVal row As DataRow, ByVal fieldName As String) As Boolean
        If fieldName.Length < 3 Then
            Return False
        ElseIf Not DBNull.Value.Equals(row(fieldName)) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Sets the status bar state from a text code. "True" and "Fehler" restart both timers, reset
    ''' SZaehler and flush memory. "False" and "synch" stop the timers and clear the Synch panel.
    ''' Any other text changes nothing.
    ''' </summary>
    Public Sub Synchron(wie As String)
        If wie = "True" Then
            StatusBar1.Panels("Meldung").Icon = icoActiv
            StatusBar1.Panels("Meldung").Text = My.Resources.Meldung1
            ' The counter is set to SynTime divided by 1000, so 30000 gives 30.
            SZaehler = SynTime / 1000
            SynchTim.Enabled = True
            Tim.Enabled = True
            FlushMemory()
        ElseIf wie = "False" Then
            StatusBar1.Panels("Meldung").Icon = icoinActiv
            StatusBar1.Panels("Meldung").Text = My.Resources.Meldung2
            StatusBar1.Panels("Synch").Text = ""
            SynchTim.Enabled = False
            Tim.Enabled = False
        ElseIf wie = "synch" Then
            StatusBar1.Panels("Meldung").Icon = icoSyn
            StatusBar1.Panels("Meldung").Text = My.Resources.Meldung3
            StatusBar1.Panels("Synch").Text = ""
            SynchTim.Enabled = False
            Tim.Enabled = False
        ElseIf wie = "Fehler" Then
            StatusBar1.Panels("Meldung").Icon = icoFehler
            StatusBar1.Panels("Meldung").Text = My.Resources.Meldung4
            SZaehler = SynTime / 1000
            SynchTim.Enabled = True
            Tim.Enabled = True
            FlushMemory()
        End If

    End Sub
    ''' <summary>
    ''' Forces a full collection and runs pending finalizers before trimming. Passing -1 for both
    ''' sizes asks Windows to remove as many pages as possible from the process working set.
    ''' </summary>
    Public Sub FlushMemory()
        GC.Collect()
        GC.WaitForPendingFinalizers()
        '   folgedes nur, wenn Windows >=NT läuft
        If (Environment.OSVersion.Platform = PlatformID.Win32NT) Then SetProcessWorkingSetSize(Process.GetCurrentProcess.Handle, -1, -1)
    End Sub

    ''' <summary>
    ''' Logs in only when the password check passes and the user name matches exactly. A failed
    ''' attempt changes nothing and shows no message.
    ''' </summary>
    Private Sub BarButtonAnmelden_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonAnmelden.ItemClick
        If PasswortPasst(TextPasswort.EditValue, _Passwort) And _Benutzer = TextBenutzer.EditValue Then
            _ichbinAngemeldet = True
            BarNoAnmeldung.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarAngemeldet.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonAnmelden.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonAbmelden.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
    End Sub

    ''' <summary>
    ''' Logging out resets the ribbon items and clears both input boxes, so the next login starts
    ''' empty.
    ''' </summary>
    Private Sub BarButtonAbmelden_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonAbmelden.ItemClick
        _ichbinAngemeldet = False
        BarNoAnmeldung.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        BarAngemeldet.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonAnmelden.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        BarButtonAbmelden.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        TextBenutzer.EditValue = ""
        TextPasswort.EditValue = ""
    End Sub

    ''' <summary>
    ''' Serves both link boxes. Clicking the button switches the box to normal text editing so the
    ''' address can be changed.
    ''' </summary>
    Private Sub Linkwww_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles Linkwww.ButtonClick, LinkMail.ButtonClick
        Dim neuelink As HyperLinkEdit = CType(sender, HyperLinkEdit)
        neuelink.Cursor = Cursors.IBeam
        neuelink.Properties.TextEditStyle = TextEditStyles.Standard
    End Sub

    ''' <summary>
    ''' On leaving the box it goes back to a read-only link with a hand cursor.
    ''' </summary>
    Private Sub Linkwww_LostFocus(sender As Object, e As EventArgs) Handles Linkwww.LostFocus, LinkMail.LostFocus
        Dim neuelink As HyperLinkEdit = CType(sender, HyperLinkEdit)
        neuelink.Properties.TextEditStyle = TextEditStyles.DisableTextEditor
        neuelink.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Only the mail box is wired here. The MailTo: prefix turns the stored address into a mail
    ''' link for the shell to open.
    ''' </summary>
    Private Sub Linkwww_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles LinkMail.OpenLink
        e.EditValue = "MailTo:" & e.EditValue
    End Sub

    Private Sub AdressenBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs) Handles AdressenBindingNavigatorSaveItem.Click
        Adressen_speichern()
    End Sub

    Private Sub AdressenBindingNavigator_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles AdressenBindingNavigator.ItemClicked
        For Each b As Binding In Me.AdressenBindingSource.CurrencyManager.Bindings : b.WriteValue() : Next ' before the navigator adds or moves: Mono's EndCurrentEdit leaves this out
        ' Other navigator buttons only write the bindings. Delete also asks first, then removes
        ' the current row and saves at once.
        If e.ClickedItem Is Me.BindingNavigatorDeleteItem Then
            If MessageBox.Show("Wollen Sie die aktuelle Adresse wirklich löschen?", "Adresse löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Me.AdressenBindingNavigator.BindingSource.RemoveCurrent()
                Adressen_speichern()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the bound boxes into the row, ends the pending edit and sends all changes in the
    ''' Adressen table to the database through the table adapter. Any error from Update reaches the
    ''' caller.
    ''' </summary>
    Private Sub Adressen_speichern()
        For Each b As Binding In Me.AdressenBindingSource.CurrencyManager.Bindings : b.WriteValue() : Next ' Mono's EndEdit leaves this out
        Me.AdressenBindingSource.EndEdit()
        Me.AdressenTableAdapter.Update(Me.TerminplanerDataSet.Adressen)
        MessageBox.Show("Ihre Adressen wurden gespeichert.", "Adressen speichern", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub GridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        ' A new row gets today's date as its creation date, and the focus moves to the ID box.
        AnlagedatumDateTimePicker.Text = Date.Now.ToShortDateString
        AnlagedatumDateTimePicker.DataBindings(0).WriteValue() ' at once: on Mono a move to another row writes only the boxes the user left
        TextBoxKDID.Focus()
    End Sub

    Private Sub AdressenAktualisieren_Click(sender As Object, e As EventArgs) Handles AdressenAktualisieren.Click
        ' Clearing the table before reloading avoids duplicate rows, but any unsaved edits are
        ' lost.
        Me.TerminplanerDataSet.Adressen.Clear()
        Adressen_Laden()
    End Sub
End Class
