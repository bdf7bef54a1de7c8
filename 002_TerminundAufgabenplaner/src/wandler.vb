Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

''' <summary>
''' Helpers shared by the forms: whether a file exists, and objects stored in binary database
''' columns (Einstellungen.login holds a serialized EinstellungenInfo).
''' </summary>
Module wandler

    ''' <summary>True when the file exists; False for Nothing or an empty path.</summary>
    Public Function getDatenpfad(ByVal pfad As String) As Boolean
        Return File.Exists(pfad)
    End Function

    Public Function ObjectToByteArray(ByVal obj As Object) As Byte()
        Using ms As New MemoryStream()
            Dim bf As New BinaryFormatter()
            bf.Serialize(ms, obj)
            Return ms.ToArray()
        End Using
    End Function

    Public Function ByteArrayToObject(ByVal bytes As Byte()) As Object
        Using ms As New MemoryStream(bytes)
            Dim bf As New BinaryFormatter()
            Return bf.Deserialize(ms)
        End Using
    End Function

End Module
