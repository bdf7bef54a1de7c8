''' <summary>
''' The login settings (user, password, whether login is required), stored serialized in
''' Einstellungen.login. The strings start empty so the password's Length can be read.
''' </summary>
<Serializable()>
Public Class EinstellungenInfo
    Public Property Benutzer As String = ""
    Public Property Passwort As String = ""
    Public Property Anmeldung As Boolean = False
End Class
