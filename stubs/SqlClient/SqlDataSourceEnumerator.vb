' Stand-in for System.Data.Sql.SqlDataSourceEnumerator (Mono's throws NotImplementedException), compiled into the program:
' asks the SQL Server Browser of this machine (SSRP, UDP port 1434 on loopback; no other network is reached here).
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Namespace Global.System.Data.Sql

    Public NotInheritable Class SqlDataSourceEnumerator
        Public Shared ReadOnly Property Instance As New SqlDataSourceEnumerator()

        ''' <summary>One row per SQL Server instance that answers within two seconds: ServerName, InstanceName, IsClustered, Version.</summary>
        Public Function GetDataSources() As DataTable
            Dim tabelle As New DataTable("SqlDataSources")
            For Each spalte In {"ServerName", "InstanceName", "IsClustered", "Version"}
                tabelle.Columns.Add(spalte, GetType(String))
            Next
            Using udp As New UdpClient()
                udp.Client.ReceiveTimeout = 2000
                udp.Send({CByte(2)}, 1, New IPEndPoint(IPAddress.Loopback, 1434))
                Dim ende = Date.Now.AddSeconds(2)
                Do While Date.Now < ende
                    Dim von As IPEndPoint = Nothing
                    Dim antwort As Byte()
                    Try
                        antwort = udp.Receive(von)
                    Catch ex As SocketException
                        Exit Do
                    End Try
                    If antwort.Length < 4 OrElse antwort(0) <> 5 Then Continue Do
                    For Each instanz In Encoding.ASCII.GetString(antwort, 3, antwort.Length - 3).Split({";;"}, StringSplitOptions.RemoveEmptyEntries)
                        Dim teile = instanz.Split(";"c), werte As New Dictionary(Of String, String)
                        For i = 0 To teile.Length - 2 Step 2
                            werte(teile(i)) = teile(i + 1)
                        Next
                        tabelle.Rows.Add({"ServerName", "InstanceName", "IsClustered", "Version"}.Select(Function(k) If(werte.ContainsKey(k), werte(k), Nothing)).ToArray())
                    Next
                Loop
            End Using
            Return tabelle
        End Function
    End Class
End Namespace
