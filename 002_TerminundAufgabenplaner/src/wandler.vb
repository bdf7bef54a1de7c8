Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

''' <summary>
''' Helpers shared by the forms: whether a file exists, objects stored in binary database
''' columns (Einstellungen.login holds a serialized EinstellungenInfo), and the login password's hash.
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

    ''' <summary>The login password as it is stored: "PBKDF2:" with a random salt and the salted hash (Base64), "" for none.</summary>
    Public Function PasswortHash(ByVal passwort As String) As String
        If passwort = "" Then Return ""
        Dim salz(15) As Byte
        Using zufall As Security.Cryptography.RandomNumberGenerator = Security.Cryptography.RandomNumberGenerator.Create()
            zufall.GetBytes(salz)
        End Using
        Return "PBKDF2:" & Convert.ToBase64String(salz) & ":" & Ableitung(passwort, salz)
    End Function

    ''' <summary>True when the entered password fits the stored one; one stored before hashing is compared as it stands.</summary>
    Public Function PasswortPasst(ByVal eingabe As String, ByVal gespeichert As String) As Boolean
        If gespeichert Is Nothing OrElse Not gespeichert.StartsWith("PBKDF2:") Then Return eingabe = gespeichert
        Dim teile As String() = gespeichert.Split(":"c)
        Return Ableitung(If(eingabe, ""), Convert.FromBase64String(teile(1))) = teile(2)
    End Function

    ''' <summary>The salted PBKDF2 hash (SHA-256) of a password, in Base64: the one place that sets its rounds and length.</summary>
    Private Function Ableitung(ByVal passwort As String, ByVal salz As Byte()) As String
        Using pbkdf2 As New Security.Cryptography.Rfc2898DeriveBytes(passwort, salz, 100000, Security.Cryptography.HashAlgorithmName.SHA256)
            Return Convert.ToBase64String(pbkdf2.GetBytes(32))
        End Using
    End Function

    Public Function ByteArrayToObject(ByVal bytes As Byte()) As Object
        Using ms As New MemoryStream(bytes)
            Dim bf As New BinaryFormatter()
            Return bf.Deserialize(ms)
        End Using
    End Function

End Module
