''' <summary>
''' Declares a public class whose body here is empty.
''' </summary>
Public Class Meldung

End Class
