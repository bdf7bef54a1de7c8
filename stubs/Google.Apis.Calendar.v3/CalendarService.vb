' Stand-in for the Google Calendar v3 client (not to be had here): CalendarService keeps calendars and events as JSON files in a local folder instead of Google's service.
Imports System.IO
Imports Google.Apis.Services
Imports Newtonsoft.Json

Namespace Google.Apis.Calendar.v3

    Public Class CalendarService
        Inherits BaseClientService

        Public Sub New(initializer As BaseClientService.Initializer)
            MyBase.New(initializer)
            CalendarList = New CalendarListResource()
            Calendars = New CalendarsResource()
            Events = New EventsResource()
        End Sub

        Public Class Scope
            Public Const Calendar As String = "https://www.googleapis.com/auth/calendar"
        End Class

        Public ReadOnly Property CalendarList As CalendarListResource
        Public ReadOnly Property Calendars As CalendarsResource
        Public ReadOnly Property Events As EventsResource

        Public Overrides ReadOnly Property Name As String
            Get
                Return "calendar"
            End Get
        End Property

        ' Der Dienst ist der lokale Ordner.
        Public Overrides ReadOnly Property BaseUri As String
            Get
                ' Gives the storage folder as a file URI, where Google's client gives the HTTPS
                ' address of the Calendar v3 service.
                Return New Uri(Speicher.Ordner & Path.DirectorySeparatorChar).AbsoluteUri
            End Get
        End Property

        Public Overrides ReadOnly Property BasePath As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property Features As IList(Of String)
            Get
                Return New List(Of String)
            End Get
        End Property
    End Class

    Public Class CalendarListResource
        Public Function List() As ListRequest
            Return New ListRequest
        End Function

        Public Class ListRequest
            Public Function Execute() As Data.CalendarList
                Dim liste As New List(Of Data.CalendarListEntry)
                ' Only calendars created through Insert are listed, so a fresh folder gives an
                ' empty list, unlike Google's service, whose list always holds the account's
                ' primary calendar.
                For Each k In Speicher.Kalender()
                    liste.Add(New Data.CalendarListEntry With {.Id = k.Id, .Summary = k.Summary, .Location = k.Location, .TimeZone = k.TimeZone})
                Next
                Return New Data.CalendarList With {.Items = liste}
            End Function
        End Class
    End Class

    Public Class CalendarsResource
        Public Function Insert(body As Data.Calendar) As InsertRequest
            Return New InsertRequest With {.Body = body}
        End Function

        Public Class InsertRequest
            Friend Body As Data.Calendar

            Public Function Execute() As Data.Calendar
                Dim liste = Speicher.Kalender()
                ' Google's service makes its own id ending in "@group.calendar.google.com"; here
                ' the id is a random 32-digit hex GUID with a local suffix.
                Body.Id = Guid.NewGuid.ToString("N") & "@group.calendar.local"
                liste.Add(Body)
                Speicher.Schreiben(Speicher.KalenderDatei, liste)
                Speicher.Schreiben(Speicher.TermineDatei(Body.Id), New List(Of Data.Event))
                Return Body
            End Function
        End Class
    End Class

    Public Class EventsResource
        Public Function List(calendarId As String) As ListRequest
            Return New ListRequest With {.CalendarId = calendarId}
        End Function

        Public Function Insert(body As Data.Event, calendarId As String) As InsertRequest
            Return New InsertRequest With {.Body = body, .CalendarId = calendarId}
        End Function

        Public Function Update(body As Data.Event, calendarId As String, eventId As String) As UpdateRequest
            Return New UpdateRequest With {.Body = body, .CalendarId = calendarId, .EventId = eventId}
        End Function

        Public Function Delete(calendarId As String, eventId As String) As DeleteRequest
            Return New DeleteRequest With {.CalendarId = calendarId, .EventId = eventId}
        End Function

        Public Class ListRequest
            Public Property CalendarId As String

            Public Function Execute() As Data.Events
                ' Every event of the calendar comes back in one response with no page token,
                ' unlike Google's service, which pages the list.
                Return New Data.Events With {.Items = Speicher.Termine(CalendarId)}
            End Function
        End Class

        Public Class InsertRequest
            Friend Body As Data.Event
            Public Property CalendarId As String

            Public Function Execute() As Data.Event
                Dim k = Speicher.KalenderMitId(CalendarId)
                Dim liste = Speicher.Termine(CalendarId)
                ' An id given by the caller is taken as it is, while Google's service rejects ids
                ' outside its allowed characters and lengths.
                If String.IsNullOrEmpty(Body.Id) Then Body.Id = Guid.NewGuid.ToString("N")
                If liste.Exists(Function(t) t.Id = Body.Id) Then Throw New GoogleApiException("calendar", "The requested identifier already exists.") With {.HttpStatusCode = Net.HttpStatusCode.Conflict}
                ' Der Veranstalter eines Termins ist der Kalender, in dem er angelegt wird.
                Body.Organizer = New Data.Event.OrganizerData With {.DisplayName = k.Summary, .Email = k.Id}
                Speicher.Stempeln(Body)
                liste.Add(Body)
                Speicher.Schreiben(Speicher.TermineDatei(CalendarId), liste)
                Return Body
            End Function
        End Class

        Public Class UpdateRequest
            Friend Body As Data.Event
            Public Property CalendarId As String
            Public Property EventId As String

            Public Function Execute() As Data.Event
                Dim liste = Speicher.Termine(CalendarId)
                Dim i = Speicher.TerminIndex(liste, CalendarId, EventId)
                Body.Id = EventId
                Body.Organizer = liste(i).Organizer
                Speicher.Stempeln(Body)
                liste(i) = Body
                Speicher.Schreiben(Speicher.TermineDatei(CalendarId), liste)
                Return Body
            End Function
        End Class

        Public Class DeleteRequest
            Public Property CalendarId As String
            Public Property EventId As String

            Public Function Execute() As String
                Dim liste = Speicher.Termine(CalendarId)
                liste.RemoveAt(Speicher.TerminIndex(liste, CalendarId, EventId))
                Speicher.Schreiben(Speicher.TermineDatei(CalendarId), liste)
                Return String.Empty
            End Function
        End Class
    End Class

    ' Ablage: calendars.json mit den Kalendern, events/<Kalender-Id>.json mit den Terminen je Kalender.
    Friend Module Speicher
        Friend ReadOnly Ordner As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Google.Apis.Calendar.v3")

        Friend ReadOnly Property KalenderDatei As String
            Get
                Return Path.Combine(Ordner, "calendars.json")
            End Get
        End Property

        Friend Function TermineDatei(calendarId As String) As String
            Return Path.Combine(Ordner, "events", calendarId & ".json")
        End Function

        Friend Function Kalender() As List(Of Data.Calendar)
            Return Lesen(Of Data.Calendar)(KalenderDatei)
        End Function

        Friend Function KalenderMitId(calendarId As String) As Data.Calendar
            Dim k = Kalender().Find(Function(c) c.Id = calendarId)
            If k Is Nothing Then Throw New GoogleApiException("calendar", "Not Found: calendar " & calendarId) With {.HttpStatusCode = Net.HttpStatusCode.NotFound}
            Return k
        End Function

        Friend Function Termine(calendarId As String) As List(Of Data.Event)
            KalenderMitId(calendarId)
            Return Lesen(Of Data.Event)(TermineDatei(calendarId))
        End Function

        Friend Function TerminIndex(liste As List(Of Data.Event), calendarId As String, eventId As String) As Integer
            Dim i = liste.FindIndex(Function(t) t.Id = eventId)
            If i < 0 Then Throw New GoogleApiException("calendar", "Not Found: event " & eventId & " in " & calendarId) With {.HttpStatusCode = Net.HttpStatusCode.NotFound}
            Return i
        End Function

        Friend Sub Stempeln(ev As Data.Event)
            ev.Updated = Date.UtcNow
            ev.ETag = """" & Date.UtcNow.Ticks & """"
            If ev.Status Is Nothing Then ev.Status = "confirmed"
        End Sub

        Private Function Lesen(Of T)(datei As String) As List(Of T)
            If Not File.Exists(datei) Then Return New List(Of T)
            Return If(JsonConvert.DeserializeObject(Of List(Of T))(File.ReadAllText(datei)), New List(Of T))
        End Function

        Friend Sub Schreiben(Of T)(datei As String, liste As List(Of T))
            Directory.CreateDirectory(Path.GetDirectoryName(datei))
            File.WriteAllText(datei, JsonConvert.SerializeObject(liste, Formatting.Indented, New JsonSerializerSettings With {.NullValueHandling = NullValueHandling.Ignore}))
        End Sub
    End Module

End Namespace
