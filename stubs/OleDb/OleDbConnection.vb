' Stand-in for System.Data.OleDb (the Jet/ACE providers are Windows DLLs, not to be had here): compiled into the program.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' A Jet/ACE database file is opened as SQLite, a Jet/ACE connection with "Extended Properties=Excel"
    ''' reads the workbook with ExcelDataReader; any other provider (SQLOLEDB) is not available.
    ''' </summary>
    Public Class OleDbConnection
        Inherits DbConnection

        Private _connectionString As String = ""
        Private _state As ConnectionState = ConnectionState.Closed
        Friend Sqlite As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            _connectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                _connectionString = If(value, "")
            End Set
        End Property

        ''' <summary>One key of the connection string ("provider", "data source", "extended properties"), "" if absent.</summary>
        Friend Function Teil(schluessel As String) As String
            For Each stueck In _connectionString.Split(";"c)
                Dim i = stueck.IndexOf("="c)
                If i > 0 AndAlso String.Equals(stueck.Substring(0, i).Trim(), schluessel, StringComparison.OrdinalIgnoreCase) Then
                    Return stueck.Substring(i + 1).Trim()
                End If
            Next
            Return ""
        End Function

        ''' <summary>The file of "Data Source", with the code's backslashes turned into this system's separator.</summary>
        Friend ReadOnly Property Datei As String
            Get
                Return Teil("data source").Replace("\"c, Path.DirectorySeparatorChar)
            End Get
        End Property

        Friend ReadOnly Property IstExcel As Boolean
            Get
                Return Teil("extended properties").IndexOf("Excel", StringComparison.OrdinalIgnoreCase) >= 0
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return Teil("data source")
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return _state
            End Get
        End Property

        Public Overrides Sub Open()
            ' Opening an open connection returns quietly, unlike the library, which throws
            ' InvalidOperationException.
            If _state = ConnectionState.Open Then Return
            Dim provider = Teil("provider")
            If provider.IndexOf("Jet.OLEDB", StringComparison.OrdinalIgnoreCase) < 0 AndAlso provider.IndexOf("ACE.OLEDB", StringComparison.OrdinalIgnoreCase) < 0 Then
                Throw New InvalidOperationException("Der Provider '" & provider & "' ist auf diesem Computer nicht verfügbar.")
            End If
            If Not File.Exists(Datei) Then Throw New OleDbException("Die Datei '" & Datei & "' konnte nicht gefunden werden.", Nothing)
            If Not IstExcel Then
                Sqlite = New SqliteConnection("Data Source=" & Datei)
                Sqlite.Open()
            End If
            _state = ConnectionState.Open
        End Sub

        Public Overrides Sub Close()
            If Sqlite IsNot Nothing Then
                Sqlite.Dispose()
                Sqlite = Nothing
            End If
            _state = ConnectionState.Closed
        End Sub

        ''' <summary>Only OleDbSchemaGuid.Tables: the tables of the database file, or the sheets of the workbook ("Name$").</summary>
        Public Function GetOleDbSchemaTable(schema As Guid, restrictions As Object()) As DataTable
            ' The schema Guid and restrictions are ignored, so any schema gives this list; it has
            ' two columns where the provider gives more, such as TABLE_CATALOG and DATE_CREATED,
            ' and the provider also lists views and system tables.
            Dim ergebnis As New DataTable("Tables")
            ergebnis.Columns.Add("TABLE_NAME", GetType(String))
            ergebnis.Columns.Add("TABLE_TYPE", GetType(String))
            If IstExcel Then
                For Each blatt As DataTable In ExcelLeser.Lesen(Datei).Tables
                    ergebnis.Rows.Add(blatt.TableName & "$", "TABLE")
                Next
            Else
                Using cmd As New SqliteCommand("SELECT name FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite_%' ORDER BY name", Sqlite)
                    Using leser = cmd.ExecuteReader()
                        While leser.Read()
                            ergebnis.Rows.Add(leser.GetString(0), "TABLE")
                        End While
                    End Using
                End Using
            End If
            Return ergebnis
        End Function

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            ' Transactions are refused, where the library gives an OleDbTransaction.
            Throw New NotSupportedException()
        End Function

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub
    End Class

    Public NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Tables As New Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d")
    End Class

    ''' <summary>An error of the data source, with OLE DB's E_FAIL as its code.</summary>
    Public Class OleDbException
        Inherits Runtime.InteropServices.ExternalException

        Public Sub New(message As String, inner As Exception)
            MyBase.New(message, inner)
            HResult = &H80004005
        End Sub
    End Class
End Namespace
