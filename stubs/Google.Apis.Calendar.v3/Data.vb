' Stand-in for the data classes of the Google Calendar v3 client library (not to be had here): the members the code and the DevExpress sync stand-in use.
Namespace Google.Apis.Calendar.v3.Data

    ''' <summary>
    ''' Properties carry no JsonProperty attributes, so Newtonsoft writes them under these
    ''' PascalCase names, unlike the library's classes, which map each to the API's camelCase field
    ''' such as "summary".
    ''' </summary>
    Public Class Calendar
        Public Property Id As String
        Public Property Summary As String
        Public Property Location As String
        Public Property TimeZone As String
    End Class

    Public Class CalendarListEntry
        Public Property Id As String
        Public Property Summary As String
        Public Property Location As String
        Public Property TimeZone As String
    End Class

    Public Class CalendarList
        Public Property Items As IList(Of CalendarListEntry)
    End Class

    Public Class EventDateTime
        ''' <summary>Ganztägig: das Datum als "yyyy-MM-dd".</summary>
        Public Property [Date] As String
        Public Property [DateTime] As Nullable(Of System.DateTime)
        Public Property TimeZone As String
    End Class

    Public Class [Event]
        Public Property Id As String
        Public Property Summary As String
        Public Property Description As String
        Public Property Location As String
        Public Property Start As EventDateTime
        Public Property [End] As EventDateTime
        Public Property Updated As Nullable(Of System.DateTime)
        Public Property ETag As String
        Public Property Status As String
        Public Property Organizer As OrganizerData
        Public Property Recurrence As IList(Of String)
        Public Property ExtendedProperties As ExtendedPropertiesData

        Public Class OrganizerData
            Public Property DisplayName As String
            Public Property Email As String
        End Class

        Public Class ExtendedPropertiesData
            Public Property Private__ As IDictionary(Of String, String)
            Public Property Shared__ As IDictionary(Of String, String)
        End Class
    End Class

    Public Class Events
        Public Property Items As IList(Of [Event])
    End Class

End Namespace
