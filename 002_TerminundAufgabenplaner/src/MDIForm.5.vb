' Restores and saves the window size and each participant's visibility through .res resource files
' in appData, applies the scheduler's time settings, switches between the appointment, task,
' address, vacation and settings views, and connects appointments to Google Calendar.
' Fensterstatus reads exactly the keys that MDIForm_FormClosing writes: "Fenster" for the window,
' and one person name per participant check box. Google_Verbindung creates the shared service,
' which GoogleSync, GetResID and Google_Teilnehmer_anlegen call, so it has to run before them.
' GoogleSync narrows TermineBindingSource to one person at a time and lets DxGoogleCalendarSync1
' synchronize that subset. Both the ribbon handler and the navbar handler route through Ansichten.
Imports System.IO
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraTreeList.Nodes
Imports System.Resources
Imports DevExpress.XtraScheduler.UI
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Services
Imports System.Threading
Imports DevExpress.XtraScheduler.GoogleCalendar
Imports DevExpress.XtraBars.Ribbon

Partial Public Class MDIForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    '----------------------Hilfsroutinen um Taskträger zu entspannen----------------------------------
    Private Sub Fensterstatus()
        ' The two reads sit in separate Try blocks, so a broken participant file does not stop the
        ' window from being restored. On any read or cast error the file is deleted, so the next
        ' start uses the defaults until closing writes a new file.
        Try
            ' The file name contains KalenderTitel, so each calendar keeps its own participant
            ' check states.
            If getDatenpfad(appData + "Teilnehmer_" + KalenderTitel + ".res") Then
                Using reader As New ResourceReader(appData + "Teilnehmer_" + KalenderTitel + ".res")

                    Dim Eintrag As IDictionaryEnumerator = reader.GetEnumerator
                    While Eintrag.MoveNext
                        ' Keys are person names. A name that no longer exists in the tree finds no
                        ' node and is skipped.
                        Dim _Node As TreeListNode = TreeListTeilnehmer.FindNodeByFieldValue("Person", Eintrag.Key)
                        If _Node IsNot Nothing Then
                            _Node.Checked = CBool(Eintrag.Value)
                            ' The scheduler resource follows the check box. Example: the entry
                            ' "Meier" = False unchecks that node and hides the resource with the
                            ' node's ID.
                            SchedulerDataStorage1.Resources.GetResourceById(CInt(_Node.GetValue("ID"))).Visible = _Node.Checked
                        End If
                    End While
                End Using
            End If
        Catch ex As Exception
            File.Delete(appData + "Teilnehmer_" + KalenderTitel + ".res")
        End Try
        Try
            If getDatenpfad(appData + "Ansicht.res") Then
                Using reader As New ResourceReader(appData + "Ansicht.res")
                    Dim Eintrag As IDictionaryEnumerator = reader.GetEnumerator
                    While Eintrag.MoveNext
                        Select Case Eintrag.Key
                            Case "Fenster"
                                ' A maximized window was stored as the FormWindowState value,
                                ' whose ToString is "Maximized". Otherwise the value is a Point
                                ' holding width and height, which is converted back into a Size
                                ' here.
                                If Eintrag.Value.ToString = "Maximized" Then
                                    Me.WindowState = FormWindowState.Maximized
                                Else
                                    Me.Size = CType(Eintrag.Value, Point)
                                End If
                        End Select
                    End While
                End Using
            Else
                ' With no saved view file the form opens in normal state at its designer size.
                Me.WindowState = FormWindowState.Normal
            End If
        Catch ex As Exception
            File.Delete(appData + "Ansicht.res")
        End Try
    End Sub

    ''' <summary>
    ''' Applies the settings row identically to the Day and WorkWeek views. Only the hour and minute
    ''' of each stored time are used, so seconds are dropped. Example: Intervall 15 gives a 0:15:00
    ''' time scale.
    ''' </summary>
    Friend Sub EinstellenForm()
        Dim WorkDayIntervall As TimeSpan = New TimeSpan(0, Intervall, 0)
        SchedulerControl1.DayView.TimeScale = WorkDayIntervall
        SchedulerControl1.DayView.VisibleTime.Start = New TimeSpan(EinstellungenRow.AnzeigeStart.Hour, EinstellungenRow.AnzeigeStart.Minute, 0)
        SchedulerControl1.DayView.VisibleTime.End = New TimeSpan(EinstellungenRow.AnzeigeEnde.Hour, EinstellungenRow.AnzeigeEnde.Minute, 0)
        SchedulerControl1.DayView.WorkTime.Start = New TimeSpan(EinstellungenRow.Arbeitstart.Hour, EinstellungenRow.Arbeitstart.Minute, 0)
        SchedulerControl1.DayView.WorkTime.End = New TimeSpan(EinstellungenRow.Arbeitende.Hour, EinstellungenRow.Arbeitende.Minute, 0)

        SchedulerControl1.WorkWeekView.TimeScale = WorkDayIntervall
        SchedulerControl1.WorkWeekView.VisibleTime.Start = New TimeSpan(EinstellungenRow.AnzeigeStart.Hour, EinstellungenRow.AnzeigeStart.Minute, 0)
        SchedulerControl1.WorkWeekView.VisibleTime.End = New TimeSpan(EinstellungenRow.AnzeigeEnde.Hour, EinstellungenRow.AnzeigeEnde.Minute, 0)
        SchedulerControl1.WorkWeekView.WorkTime.Start = New TimeSpan(EinstellungenRow.Arbeitstart.Hour, EinstellungenRow.Arbeitstart.Minute, 0)
        SchedulerControl1.WorkWeekView.WorkTime.End = New TimeSpan(EinstellungenRow.Arbeitende.Hour, EinstellungenRow.Arbeitende.Minute, 0)
        SchedulerControl1.Start = DateTime.Now
        ' The weekdays column is cast to the WeekDays flag set. BeginUpdate/EndUpdate batch the
        ' Clear and Add into a single change of the control.
        WorkDays = CType(EinstellungenRow.weekdays, DevExpress.XtraScheduler.WeekDays)
        SchedulerControl1.WorkDays.BeginUpdate()
        SchedulerControl1.WorkDays.Clear()
        SchedulerControl1.WorkDays.Add(WorkDays)
        SchedulerControl1.WorkDays.EndUpdate()

        AppointmentResourceSuchen.SchedulerControl = SchedulerControl1
        AppointmentResourceSuchen.Storage = SchedulerDataStorage1

        ' The login ribbon page is shown only when login is required and the user has not logged
        ' in yet.
        If Anmeldung And Not _ichbinAngemeldet Then RibbonAnmeldung.Visible = True
        ' AcceptChanges marks every loaded row as unchanged, so the TableAdapter.Update calls on
        ' closing write only edits made after this point.
        TerminplanerDataSet.AcceptChanges()
        BarButtonAufgabenStand.ImageOptions.LargeImage = Bild(Color.White)
        BarButtonAufgabenWichtig.ImageOptions.LargeImage = Bild(Color.Red)
        BarButtonAufgabenArbeit.ImageOptions.LargeImage = Bild(Color.DarkGreen)
    End Sub

    '-------------------------GoogleKalenderSync----------------------------
    Public Sub GoogleSync()
        ' The calendar list is fetched once and matched to people by calendar Summary equal to the
        ' person name. If nothing matches, G_ID stays Nothing.
        Dim calendarList As IList(Of CalendarListEntry) = service.CalendarList.List().Execute().Items

        For Each PersonRow As TerminplanerDataSet.PersonenRow In TerminplanerDataSet.Personen.Rows
            Dim G_ID As String = Nothing
            If PersonRow.GoogleSyn Then
                For Each calendarListEntry As CalendarListEntry In calendarList
                    If calendarListEntry.Summary = PersonRow.Person Then
                        G_ID = calendarListEntry.Id
                        Exit For
                    End If
                Next
                ' Synchronizing runs only while the plain appointment filter is active, not the
                ' vacation filter "TerminTyp = 1". For person ID 3 the filter becomes "TerminTyp =
                ' 0 and Wer = 3", so the sync component sees only that person's rows.
                If TermineBindingSource.Filter = "TerminTyp = 0" Then
                    TermineBindingSource.Filter = "TerminTyp = 0 and Wer = " & PersonRow.ID
                    DxGoogleCalendarSync1.CalendarId = G_ID
                    DxGoogleCalendarSync1.Synchronize()
                    ' Putting the filter back to "TerminTyp = 0" keeps the check above true for
                    ' the next person in the loop.
                    TermineBindingSource.Filter = Nothing
                    TermineBindingSource.Filter = "TerminTyp = 0"
                    DxGoogleCalendarSync1.CalendarId = Nothing
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Builds an OAuth credential for the Calendar scope and stores it, together with the service,
    ''' in shared fields. Both .Result calls block the calling thread until Google answers. On
    ''' failure the message is shown and the status is set to disconnected.
    ''' </summary>
    Friend Sub Google_Verbindung()
        'Google user account
        'Global credential
        'Global service

        Dim clientSecrets As New ClientSecrets
        clientSecrets.ClientId = "<CLIENT_ID>"
        clientSecrets.ClientSecret = "<CLIENT_SECRET>"

        Dim Initializer As New Flows.AuthorizationCodeFlow.Initializer("https://accounts.google.com/o/oauth2/auth", "https://accounts.google.com/o/oauth2/token")
        Initializer.ClientSecrets = clientSecrets

        Dim flow As New Flows.AuthorizationCodeFlow(Initializer)

        ' This credential, built from the stored token for GoogleBenutzer, is replaced inside the
        ' Try when AuthorizeAsync succeeds.
        Dim token As Responses.TokenResponse = flow.LoadTokenAsync(GoogleBenutzer, CancellationToken.None).Result
        credential = New UserCredential(flow, GoogleBenutzer, token)
        Try

            MeldStart.Visible = False
            ' AuthorizeAsync may ask the user for consent in the browser. The Calendar scope
            ' allows reading and writing calendars.
            credential = GoogleWebAuthorizationBroker.AuthorizeAsync(clientSecrets, {CalendarService.Scope.Calendar}, "user", CancellationToken.None).Result
            Dim ser As New BaseClientService.Initializer
            ser.HttpClientInitializer = credential
            ser.ApplicationName = "Termin1"
            service = New CalendarService(ser)
            GoogleVerbunden(True)
        Catch ex As Exception
            MsgBox(ex.Message)
            GoogleVerbunden(False)
        End Try
    End Sub
    ''' <summary>
    ''' Marking the Google event invalid makes the local scheduler appointment the side that is kept
    ''' when both copies changed.
    ''' </summary>
    Private Sub DxGoogleCalendarSync1_ConflictDetected(sender As Object, e As DevExpress.XtraScheduler.GoogleCalendar.ConflictDetectedEventArgs) Handles DxGoogleCalendarSync1.ConflictDetected
        e.GoogleEventIsValid = False
    End Sub

    ''' <summary>
    ''' Sets mitGoogleverbunden and shows the connection state in status panel 4.
    ''' </summary>
    Private Sub GoogleVerbunden(JANEIN As Boolean)
        If JANEIN Then
            mitGoogleverbunden = JANEIN
            StatusBar1.Panels(4).Text = "Google-Kalender verbunden"
            StatusBar1.Panels(4).Icon = My.Resources.Net038
        Else
            mitGoogleverbunden = JANEIN
            StatusBar1.Panels(4).Text = "Google ist nicht verbunden"
            StatusBar1.Panels(4).Icon = My.Resources.Net039
        End If
    End Sub

    Private Sub DxGoogleCalendarSync1_EventValuesRequested(sender As Object, e As DevExpress.XtraScheduler.GoogleCalendar.ObjectValuesRequestedEventArgs) Handles DxGoogleCalendarSync1.EventValuesRequested
        ' An event coming from Google carries no resource, which is detected through the type name
        ' of the empty resource id. It gets the person whose name equals the organizer's display
        ' name, today's date as Datakey, and TerminTyp 0, so it shows up under the appointment
        ' filter.
        If e.Appointment.ResourceId.ToString = "DevExpress.XtraScheduler.EmptyResourceId" Then
            e.Appointment.ResourceId = GetResID(e.[Event].Organizer.DisplayName)
            DirectCast(e.Appointment, DevExpress.XtraScheduler.IPersistentObject).CustomFields("Datakey") = Date.Now.ToShortDateString
            DirectCast(e.Appointment, DevExpress.XtraScheduler.IPersistentObject).CustomFields("TerminTyp") = 0
        End If
    End Sub
    '----------------------------------------------------------------------
    Public Function GetResID(MyID As String) As String
        Dim calendarList As IList(Of CalendarListEntry) = service.CalendarList.List().Execute().Items
        Dim G_ID As String = Nothing, R_ID As String = ""
        ' Linear search by person name. It returns the first match's ID as a string, or an empty
        ' string when no person has that name.
        For Each PersonRow As TerminplanerDataSet.PersonenRow In TerminplanerDataSet.Personen.Rows
            If PersonRow.Person = MyID Then
                R_ID = PersonRow.ID
                Exit For
            End If
        Next
        Return R_ID
    End Function
    '---------------------------------------------------------------------
    Friend Sub Google_Teilnehmer_anlegen(_Name As String)
        ' The waiting window is closed in Finally even when a Google call throws. The exception
        ' itself still reaches the caller.
        Dim Wartefenster = New Meldung
        Wartefenster.Label1.Text = "Einen Moment noch..., ich lege den Kalender bei Google an!"
        Wartefenster.Show()
        Try
            Dim calendarList As IList(Of CalendarListEntry) = service.CalendarList.List().Execute().Items
            Dim G_ID As String = String.Empty

            ' The loop does not stop at the first match, so the last matching calendar wins.
            ' Either way, a calendar is created only when no calendar is named _Name, so repeated
            ' calls do not create duplicates.
            For Each calendarListEntry As CalendarListEntry In calendarList
                If calendarListEntry.Summary = _Name Then
                    G_ID = calendarListEntry.Id
                End If
            Next
            If G_ID = String.Empty Then

                Dim _calendar As New Calendar
                _calendar.Summary = _Name
                _calendar.Location = "Teilnehmer"
                ' Google expects an IANA time zone name here.
                _calendar.TimeZone = "Europe/Berlin"
                Dim created As Calendar = service.Calendars.Insert(_calendar).Execute()
            End If
        Finally
            Wartefenster.Close()
        End Try

    End Sub

    '-----------Terminarten plus Setup aller neuen Reihe--------------
    Friend Sub Terminarten_laden()
        ' Clears the table and adds a placeholder row "keine Terminart" (ID 0, 15 minutes, White).
        ' Fill then appends the stored types after it. The string values are converted by the
        ' column types.
        TerminplanerDataSet.Terminarten.Clear()
        Dim Newrow As DataRow = TerminplanerDataSet.Terminarten.NewRow
        Newrow.Item("ID") = "0"
        Newrow.Item("Art") = "keine Terminart"
        Newrow.Item("Dauer") = "15"
        Newrow.Item("Color") = "White"
        TerminplanerDataSet.Terminarten.Rows.Add(Newrow)
        'Terminarten für die farbliche Unterlegung einlesen
        TerminartenTableAdapter.Fill(TerminplanerDataSet.Terminarten)

    End Sub

    Private Sub TreeListTerminarten_CustomDrawNodeCell(sender As Object, e As DevExpress.XtraTreeList.CustomDrawNodeCellEventArgs) Handles TreeListTerminarten.CustomDrawNodeCell

        ' The Color column holds an HTML color name or hex value, for example "White" or
        ' "#FF0000". The swatch image is drawn at the left of the cell and the text is drawn after
        ' it.
        Dim myColor As System.Drawing.Color = System.Drawing.ColorTranslator.FromHtml(CStr(e.Node.GetValue("Color")))
        Dim rect As System.Drawing.Rectangle = e.Bounds
        Dim img As Image = Bild(myColor)
        ' define rectangle for image
        rect.Inflate(-1, -1)
        ' The swatch rectangle is the cell shrunk by 1 px on every side, narrowed to the image
        ' width.
        rect.Width = img.Size.Width
        ' draw image
        e.Cache.DrawImage(img, rect)
        ' define rectangle for text
        Dim textRect As Rectangle = e.Bounds
        textRect.Inflate(0, -2)
        ' The text starts 6 px right of the swatch and is shrunk 2 px vertically. Handled = True
        ' below suppresses the default cell drawing.
        textRect.X = rect.Right + 6
        ' draw text
        e.Cache.DrawString(e.CellText, e.Appearance.GetFont,
            e.Appearance.GetForeBrush(e.Cache), textRect)
        e.Handled = True
    End Sub

    Private Sub MDIForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Nothing is saved unless formschliessen is set. Without Lizenz only the demo notice is
        ' shown, and neither the data nor the view files are written.
        If formschliessen Then
            Synchron("False")
            NotIcon.Visible = False
            If Lizenz Then
                If getDatenpfad(DatenbankPfad) Then
                    Dim Wartefenster = New Meldung
                    Wartefenster.Label1.Text = CStr(TermineBindingSource.Count) + " Termine abzuspeichern kann etwas dauern!" + vbCrLf +
                    "Bitte warten Sie...."
                    Wartefenster.Show()
                    ' DoEvents lets the waiting window paint before the blocking Update calls.
                    Application.DoEvents()
                    TermineTableAdapter.Update(TerminplanerDataSet.Termine)
                    AufgabenTableAdapter.Update(TerminplanerDataSet.Aufgaben)

                    'Write the Ansicht.res and others
                    If Not Directory.Exists(appData) Then Directory.CreateDirectory(appData)
                    Dim writer As New ResourceWriter(appData + "Ansicht.res")
                    ' A minimized window writes no "Fenster" key, so the next start leaves the
                    ' window unchanged.
                    If Me.WindowState = FormWindowState.Maximized Then
                        writer.AddResource("Fenster", Me.WindowState)
                    ElseIf Me.WindowState = FormWindowState.Normal Then
                        Dim _Size As New Point(Me.Size.Width, Me.Size.Height)
                        writer.AddResource("Fenster", _Size)
                    End If
                    writer.Close()
                    ' The old participant file is removed before the new one is written.
                    If getDatenpfad(appData + "Teilnehmer_" + KalenderTitel + ".res") Then
                        File.Delete(appData + "Teilnehmer_" + KalenderTitel + ".res")
                    End If
                    Dim Rwriter As New ResourceWriter(appData + "Teilnehmer_" + KalenderTitel + ".res")

                    For Each node1 As TreeListNode In TreeListTeilnehmer.Nodes
                        ' The top-level node's RID is used as an index into Nodes, so each group's
                        ' RID must equal its position, for example RID 0 for the first group. Only
                        ' the second-level person nodes are stored.
                        For Each node2 As TreeListNode In TreeListTeilnehmer.Nodes.Item(CInt(node1.GetValue("RID"))).Nodes
                            Rwriter.AddResource(CStr(node2.GetValue("Person")), node2.Checked)
                        Next
                    Next
                    Rwriter.Close()
                End If
            Else
                MessageBox.Show(My.Resources.Demo,
                                My.Resources.DEMOVersion,
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
            End If

        End If
    End Sub

    Private Sub NotIcon_Click(sender As Object, e As EventArgs) Handles NotIcon.Click
        ' Clicking the tray icon brings the form back from minimized and gives it focus.
        Me.WindowState = FormWindowState.Normal
        Me.Activate()
    End Sub

    Private Sub RibbonControl_SelectedPageChanged(sender As Object, e As EventArgs) Handles RibbonControl.SelectedPageChanged
        Dim Ribbon As RibbonControl = CType(sender, RibbonControl)
        Call Ansichten(Ribbon.SelectedPage.Name)
    End Sub

    Private Sub NavBarControl_Click(sender As Object, e As EventArgs) Handles NavBarControl.Click
        Dim NavBar As NavBarControl = CType(sender, NavBarControl)
        ' A click on the navbar outside any group has no pressed group and is ignored.
        If NavBar.PressedGroup Is Nothing Then Return
        Call Ansichten(NavBar.PressedGroup.Name)
    End Sub

    ''' <summary>
    ''' Every call first removes the embedded user controls and lets the scheduler fill TabTermine
    ''' again, so views never stack. Ribbon page names and navbar group names both serve as keys. A
    ''' name with no case, such as "Info", gets only this reset.
    ''' </summary>
    Friend Sub Ansichten(Wer As String)
        TabTermine.Controls.Remove(UserK)
        TabTermine.Controls.Remove(UserT)
        TabTermine.Controls.Remove(UserD)
        TabTermine.Controls.Remove(UserA)

        SchedulerControl1.Dock = DockStyle.Fill
        ' The login ribbon page is shown whenever login is required, and always in the vacation
        ' view.
        If Anmeldung Then
            RibbonAnmeldung.Visible = True
        ElseIf Wer = "RibbonUrlaub" Or Wer = "NavbarUrlaub" Then
            'nur bei Urlaub einfügen
            RibbonAnmeldung.Visible = True
        End If
        Select Case Wer
            Case "RibbonTermin", "NavBarTerminplaner"
                'die RibbonNavigation ist bereits eingeschaltet
                RibbonControl.SelectedPage = RibbonTermin
                TabControlKalender.SelectedTabPage = TabTermine
                RibbonControl.Minimized = False
                NavBarControl.ActiveGroup = NavBarControl.Groups("NavBarTerminplaner")
                ' TerminTyp 0 selects ordinary appointments and TerminTyp 1 selects vacations.
                ' Clearing the resource filter shows every participant.
                TermineBindingSource.Filter = "TerminTyp = 0"
                SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Day
                SchedulerDataStorage1.Resources.Filter = Nothing
            Case "RibbonAufgaben", "NavbarAufgaben"
                RibbonControl.SelectedPage = RibbonAufgaben
                TabControlKalender.SelectedTabPage = TabAufgaben
                RibbonControl.Minimized = False
                NavBarControl.ActiveGroup = NavBarControl.Groups("NavbarAufgaben")
                AufgabenEintragen()
            Case "RibbonAdressen", "NavbarAdressen"
                RibbonControl.SelectedPage = RibbonAdressen
                TabControlKalender.SelectedTabPage = TabAdressen
                RibbonControl.Minimized = False
                NavBarControl.ActiveGroup = NavBarControl.Groups("NavbarAdressen")
            Case "RibbonUrlaub", "NavbarUrlaub"
                'nur bei Urlaub einfügen
                RibbonAnmeldung.Visible = True
                ' Clearing the image mapping and refreshing the storage makes resources display
                ' without images in the Gantt view.
                SchedulerDataStorage1.Resources.Mappings.Image = ""
                SchedulerDataStorage1.RefreshData()
                SchedulerControl1.Refresh()
                RibbonControl.SelectedPage = RibbonUrlaub
                TabControlKalender.SelectedTabPage = TabTermine
                RibbonControl.Minimized = False
                NavBarControl.ActiveGroup = NavBarControl.Groups("NavbarUrlaub")
                TermineBindingSource.Filter = "TerminTyp = 1"
                SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Gantt
            Case "RibbonEinstellung"
                NavBarControl.ActiveGroup = NavBarControl.Groups("NavBarTerminplaner")
                TabControlKalender.SelectedTabPage = TabTermine
                RibbonControl.Minimized = False
                SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Day
                SchedulerControl1.Dock = DockStyle.Right
                ' Any earlier settings panel is disposed before a new one is added. The scheduler
                ' takes the remaining width: for a 1200 px tab and a 400 px panel it gets 800 px.
                If UserK IsNot Nothing Then UserK.Dispose()
                UserK = New UserKalender
                TabTermine.Controls.Add(UserK)
                UserK.Dock = DockStyle.Left
                SchedulerControl1.Width = TabTermine.Width - UserK.Width
            Case "Info"
            Case "RibbonAnmeldung"
                ' The login view shows the empty tab.
                TabControlKalender.SelectedTabPage = TabLeer
        End Select
    End Sub
End Class
