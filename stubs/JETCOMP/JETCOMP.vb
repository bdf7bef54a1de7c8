' Stand-in for JETCOMP.exe, the Jet compact-and-repair tool that lay beside the program on Windows (not to be had here).
' "JETCOMP.exe -src:Quelle -dest:Ziel" writes what can still be read of the SQLite database file Quelle into the new file
' Ziel, through Debian's sqlite3: its .dump reads each table (past a damaged page it reads the table backwards) and the
' statements build Ziel. The other switches (-v4 Jet format, -L1, -y) are ignored.
Imports System.IO
Imports System.Text

Module JETCOMP

    Function Main(args As String()) As Integer
        Dim quelle = Schalter(args, "-src:"), ziel = Schalter(args, "-dest:")
        If quelle Is Nothing OrElse ziel Is Nothing Then Return Fehler("Aufruf: JETCOMP -src:Quelle -dest:Ziel")
        If Not File.Exists(quelle) Then Return Fehler("Die Datenbank '" & quelle & "' wurde nicht gefunden.")
        If File.Exists(ziel) Then Return Fehler("Die Datenbank '" & ziel & "' existiert bereits.")
        Dim sql = Sqlite3(quelle, ".dump", Nothing)
        If Not sql.Contains("CREATE TABLE") Then Return Fehler("Die Datenbank '" & quelle & "' kann nicht gelesen werden.")
        ' After a damage the dump ends in "ROLLBACK; -- due to errors": keep what was read.
        Sqlite3(ziel, "", sql.Replace("ROLLBACK; -- due to errors", "COMMIT;"))
        Return 0
    End Function

    ''' <summary>The path after a switch such as "-src:", with Windows backslashes turned into this system's separator.</summary>
    Private Function Schalter(args As String(), name As String) As String
        For Each a In args
            If a.StartsWith(name, StringComparison.OrdinalIgnoreCase) Then Return a.Substring(name.Length).Replace("\"c, Path.DirectorySeparatorChar)
        Next
        Return Nothing
    End Function

    ''' <summary>Runs sqlite3 on a database file with a command or with the statements given on its input; returns its output.</summary>
    Private Function Sqlite3(datei As String, befehl As String, eingabe As String) As String
        Dim info As New ProcessStartInfo("sqlite3", """" & datei & """ " & befehl) With {.UseShellExecute = False,
            .RedirectStandardOutput = True, .StandardOutputEncoding = New UTF8Encoding(False), .RedirectStandardInput = eingabe IsNot Nothing}
        Using p = Process.Start(info)
            If eingabe IsNot Nothing Then
                Using schreiber As New StreamWriter(p.StandardInput.BaseStream, New UTF8Encoding(False))
                    schreiber.Write(eingabe)
                End Using
            End If
            Dim ausgabe = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return ausgabe
        End Using
    End Function

    Private Function Fehler(text As String) As Integer
        Console.Error.WriteLine(text)
        Return 1
    End Function
End Module
