' Stand-in for DevExpress.XtraScheduler.GoogleCalendar (DevExpress WinForms, not to be had here): syncs the storage's
' appointments (as the bound filter leaves them) with one calendar of a Google Calendar v3 CalendarService, both ways.
Imports System.ComponentModel
Imports System.Globalization
Imports Google.Apis.Calendar.v3
Imports GEvent = Google.Apis.Calendar.v3.Data.Event
Imports GEventDateTime = Google.Apis.Calendar.v3.Data.EventDateTime

Namespace DevExpress.XtraScheduler.GoogleCalendar

    Public Class ObjectValuesRequestedEventArgs
        Inherits EventArgs
        Public Sub New(apt As Appointment, ev As GEvent)
            Appointment = apt
            [Event] = ev
        End Sub
        Public ReadOnly Property Appointment As Appointment
        Public ReadOnly Property [Event] As GEvent
    End Class

    ''' <summary>Both sides changed: GoogleEventIsValid (True unless a handler says otherwise) decides which one wins.</summary>
    Public Class ConflictDetectedEventArgs
        Inherits EventArgs
        Public Sub New(apt As Appointment, ev As GEvent)
            Appointment = apt
            [Event] = ev
        End Sub
        Public ReadOnly Property Appointment As Appointment
        Public ReadOnly Property [Event] As GEvent
        Public Property GoogleEventIsValid As Boolean = True
    End Class

    Public Class DXGoogleCalendarSync
        Inherits Component
        Public Property Storage As SchedulerDataStorage
        Public Property CalendarService As CalendarService
        Public Property CalendarId As String
        ''' <summary>The custom field holding the Google event's id.</summary>
        Public Property CustomFieldIdPropertyName As String
        ''' <summary>The custom field holding the ETag of the event as last synced.</summary>
        Public Property CustomFieldETagPropertyName As String
        Public Event EventValuesRequested As EventHandler(Of ObjectValuesRequestedEventArgs)
        Public Event ConflictDetected As EventHandler(Of ConflictDetectedEventArgs)

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Private Function GetId(a As Appointment) As String
            Return Convert.ToString(a.CustomFields(CustomFieldIdPropertyName))
        End Function

        ''' <summary>New appointments become events, changed ones update their event (or take the event's values when only
        ''' Google changed; ConflictDetected when both did), appointments whose event is gone are removed, and new events
        ''' become appointments after EventValuesRequested.</summary>
        Public Sub Synchronize()
            If Storage Is Nothing OrElse CalendarService Is Nothing OrElse String.IsNullOrEmpty(CalendarId) Then Return
            Dim events = If(CalendarService.Events.List(CalendarId).Execute().Items, New List(Of GEvent))
            Dim byId As New Dictionary(Of String, GEvent)
            For Each ev In events
                If ev.Id IsNot Nothing AndAlso ev.Status <> "cancelled" Then byId(ev.Id) = ev
            Next
            Dim seen As New HashSet(Of String)
            For Each a In Storage.Appointments.AllAppointments().Where(Function(x) x.Type = AppointmentType.Normal OrElse x.Type = AppointmentType.Pattern).ToList()
                Dim gid = GetId(a)
                Dim ev As GEvent = Nothing
                If gid = "" Then
                    Dim created = CalendarService.Events.Insert(ToEvent(a, New GEvent()), CalendarId).Execute()
                    Remember(a, created)
                    seen.Add(created.Id)
                ElseIf byId.TryGetValue(gid, ev) Then
                    seen.Add(gid)
                    Dim googleChanged = ev.ETag <> Convert.ToString(a.CustomFields(CustomFieldETagPropertyName))
                    Dim localChanged = Differs(a, ev)
                    Dim takeGoogle = googleChanged
                    If googleChanged AndAlso localChanged Then
                        Dim c As New ConflictDetectedEventArgs(a, ev)
                        RaiseEvent ConflictDetected(Me, c)
                        takeGoogle = c.GoogleEventIsValid
                    End If
                    If takeGoogle Then
                        FromEvent(a, ev)
                        RaiseEvent EventValuesRequested(Me, New ObjectValuesRequestedEventArgs(a, ev))
                        Remember(a, ev)
                    ElseIf localChanged OrElse googleChanged Then
                        Remember(a, CalendarService.Events.Update(ToEvent(a, ev), CalendarId, gid).Execute())
                    End If
                Else
                    ' The event was deleted in Google: the appointment goes too.
                    Storage.Appointments.DeleteRow(a)
                End If
            Next
            Dim knownIds As New HashSet(Of String)(Storage.Appointments.AllRows().Select(Function(r) GetId(CType(Storage.Appointments.ObjectFor(r), Appointment))))
            For Each ev In byId.Values
                If seen.Contains(ev.Id) OrElse knownIds.Contains(ev.Id) Then Continue For
                Dim a = Storage.CreateAppointment(AppointmentType.Normal)
                FromEvent(a, ev)
                Remember(a, ev)
                RaiseEvent EventValuesRequested(Me, New ObjectValuesRequestedEventArgs(a, ev))
                Storage.Appointments.Add(a)
            Next
        End Sub

        Private Sub Remember(a As Appointment, ev As GEvent)
            a.CustomFields(CustomFieldIdPropertyName) = ev.Id
            a.CustomFields(CustomFieldETagPropertyName) = ev.ETag
        End Sub

        Private Shared Function Differs(a As Appointment, ev As GEvent) As Boolean
            Dim s As Date, e As Date, allDay As Boolean
            Times(ev, s, e, allDay)
            Return If(a.Subject, "") <> If(ev.Summary, "") OrElse If(a.Description, "") <> If(ev.Description, "") OrElse
                If(a.Location, "") <> If(ev.Location, "") OrElse a.AllDay <> allDay OrElse a.Start <> s OrElse a.End <> e
        End Function

        Private Shared Sub Times(ev As GEvent, ByRef start As Date, ByRef [end] As Date, ByRef allDay As Boolean)
            allDay = ev.Start IsNot Nothing AndAlso Not ev.Start.DateTime.HasValue AndAlso Not String.IsNullOrEmpty(ev.Start.Date)
            start = ReadTime(ev.Start)
            [end] = ReadTime(ev.End)
            If [end] < start Then [end] = start
        End Sub

        Private Shared Function ReadTime(t As GEventDateTime) As Date
            If t Is Nothing Then Return Date.Today
            If t.DateTime.HasValue Then Return t.DateTime.Value
            Dim d As Date
            If Date.TryParseExact(t.Date, "yyyy-MM-dd", CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
            Return Date.Today
        End Function

        Private Shared Sub FromEvent(a As Appointment, ev As GEvent)
            Dim s As Date, e As Date, allDay As Boolean
            Times(ev, s, e, allDay)
            a.Subject = ev.Summary
            a.Description = ev.Description
            a.Location = ev.Location
            a.AllDay = allDay
            a.Start = s
            a.End = e
        End Sub

        Private Shared Function ToEvent(a As Appointment, ev As GEvent) As GEvent
            ev.Summary = a.Subject
            ev.Description = a.Description
            ev.Location = a.Location
            If a.AllDay Then
                ev.Start = New GEventDateTime With {.Date = a.Start.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)}
                ev.End = New GEventDateTime With {.Date = a.End.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)}
            Else
                ev.Start = New GEventDateTime With {.DateTime = a.Start}
                ev.End = New GEventDateTime With {.DateTime = a.End}
            End If
            Dim r = a.RecurrenceInfo
            If a.Type = AppointmentType.Pattern AndAlso r IsNot Nothing Then
                ' The rule sent to Google carries only the frequency, interval and an end, and
                ' leaves out the pattern's weekdays, day number and week of month. A weekly
                ' pattern on several days therefore repeats in Google on the weekday of its start
                ' alone, as a WEEKLY rule without BYDAY does under RFC 5545, unlike the DevExpress
                ' component, which carries the full rule.
                Dim rule = "RRULE:FREQ=" & {"DAILY", "WEEKLY", "MONTHLY", "YEARLY", "MINUTELY", "HOURLY"}(CInt(r.Type)) & ";INTERVAL=" & r.Periodicity
                If r.Range = RecurrenceRange.OccurrenceCount Then rule &= ";COUNT=" & r.OccurrenceCount
                If r.Range = RecurrenceRange.EndByDate Then rule &= ";UNTIL=" & r.End.ToString("yyyyMMdd", CultureInfo.InvariantCulture)
                ev.Recurrence = New List(Of String) From {rule}
            Else
                ev.Recurrence = Nothing
            End If
            Return ev
        End Function
    End Class
End Namespace
