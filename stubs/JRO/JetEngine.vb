' Stand-in for JRO.JetEngine (Jet Replication Objects, COM, not to be had here): compacts the SQLite database file.
Imports System.IO
Imports Mono.Data.Sqlite

Public Class JetEngine

    ''' <summary>Writes a compacted copy of the source connection's database file to the destination connection's file, which must not exist yet.</summary>
    Public Sub CompactDatabase(SourceConnection As String, DestConnection As String)
        Dim quelle = Datei(SourceConnection)
        Dim ziel = Datei(DestConnection)
        If Not File.Exists(quelle) Then Throw New FileNotFoundException("Die Datenbank wurde nicht gefunden.", quelle)
        If File.Exists(ziel) Then Throw New IOException("Die Datenbank '" & ziel & "' existiert bereits.")
        Using con As New SqliteConnection("Data Source=" & quelle)
            con.Open()
            Using cmd As New SqliteCommand("VACUUM INTO ?", con)
                cmd.Parameters.Add(New SqliteParameter() With {.Value = ziel})
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>The "Data Source" of a connection string, with backslashes turned into this system's separator.</summary>
    Private Shared Function Datei(verbindung As String) As String
        For Each stueck In verbindung.Split(";"c)
            Dim i = stueck.IndexOf("="c)
            If i > 0 AndAlso String.Equals(stueck.Substring(0, i).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then
                Return stueck.Substring(i + 1).Trim().Replace("\"c, Path.DirectorySeparatorChar)
            End If
        Next
        Return ""
    End Function
End Class
