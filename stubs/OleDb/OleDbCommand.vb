' Stand-in for System.Data.OleDb (the Jet/ACE providers are Windows DLLs, not to be had here): commands, parameters, adapter.
Imports System.Collections.Generic
Imports System.Data.Common
Imports System.IO
Imports System.Text.RegularExpressions
Imports ExcelDataReader
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>Runs its text on the connection's SQLite file, the "?" parameters bound in order; on a workbook it reads the sheet of "select * from [Name$]".</summary>
    Public Class OleDbCommand
        Inherits DbCommand

        Private ReadOnly _parameters As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(commandText As String, Optional connection As OleDbConnection = Nothing)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Overrides Property CommandText As String = ""
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both
        Public Shadows Property Connection As OleDbConnection

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return Connection
            End Get
            Set(value As DbConnection)
                Connection = CType(value, OleDbConnection)
            End Set
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides Property DbTransaction As DbTransaction

        Private Function SqliteBefehl() As SqliteCommand
            If Connection Is Nothing OrElse Connection.State <> ConnectionState.Open Then Throw New InvalidOperationException("Die Verbindung ist nicht geöffnet.")
            Dim cmd As New SqliteCommand(CommandText, Connection.Sqlite)
            For Each p As OleDbParameter In _parameters
                ' A parameter whose Value is Nothing is sent as NULL, where the Jet provider fails
                ' the command for a parameter with no value.
                cmd.Parameters.Add(New SqliteParameter() With {.Value = If(p.Value, DBNull.Value)})
            Next
            Return cmd
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            If Connection IsNot Nothing AndAlso Connection.IstExcel Then
                ' The whole sheet comes back whatever else the text says, so column lists and
                ' WHERE are not honoured as Jet would, and a range such as [Sheet1$A1:C10] does
                ' not fit this pattern and fails.
                Dim m = Regex.Match(CommandText, "\[(.+)\$\]")
                Dim blatt = If(m.Success, ExcelLeser.Lesen(Connection.Datei).Tables(m.Groups(1).Value), Nothing)
                If blatt Is Nothing Then Throw New OleDbException("'" & m.Groups(1).Value & "$' ist kein gültiger Name.", Nothing)
                Return blatt.CreateDataReader()
            End If
            Try
                Return SqliteBefehl().ExecuteReader(behavior)
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        ''' <summary>
        ''' On a workbook connection no SQLite connection is open, so ExecuteNonQuery and
        ''' ExecuteScalar fail there, whereas Jet can insert rows into a sheet.
        ''' </summary>
        Public Overrides Function ExecuteNonQuery() As Integer
            Try
                Using cmd = SqliteBefehl()
                    Return cmd.ExecuteNonQuery()
                End Using
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Try
                Using cmd = SqliteBefehl()
                    Return cmd.ExecuteScalar()
                End Using
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        ''' <summary>
        ''' Does nothing, where the provider tries to stop a running command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function
    End Class

    Public Class OleDbParameter
        Inherits DbParameter

        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        Public Overrides Property DbType As DbType = DbType.Object
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean = True
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        Public Overrides Sub ResetDbType()
            DbType = DbType.Object
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _liste As New List(Of OleDbParameter)()

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _liste.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return _liste
            End Get
        End Property

        Public Overloads Function Add(parameter As OleDbParameter) As OleDbParameter
            _liste.Add(parameter)
            Return parameter
        End Function

        Public Overrides Function Add(value As Object) As Integer
            _liste.Add(CType(value, OleDbParameter))
            Return _liste.Count - 1
        End Function

        Public Overrides Sub AddRange(values As Array)
            For Each v In values
                Add(v)
            Next
        End Sub

        Public Overrides Sub Clear()
            _liste.Clear()
        End Sub

        Public Overrides Function Contains(value As Object) As Boolean
            Return _liste.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(array As Array, index As Integer)
            CType(_liste, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _liste.GetEnumerator()
        End Function

        Public Overrides Function IndexOf(value As Object) As Integer
            Return _liste.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(parameterName As String) As Integer
            Return _liste.FindIndex(Function(p) p.ParameterName = parameterName)
        End Function

        Public Overrides Sub Insert(index As Integer, value As Object)
            _liste.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(value As Object)
            _liste.Remove(CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(index As Integer)
            _liste.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(parameterName As String)
            ' An unknown name gives index -1, so List throws ArgumentOutOfRangeException here and
            ' in the name overloads below, where the library throws IndexOutOfRangeException.
            RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Function GetParameter(index As Integer) As DbParameter
            Return _liste(index)
        End Function

        Protected Overrides Function GetParameter(parameterName As String) As DbParameter
            Return _liste(IndexOf(parameterName))
        End Function

        Protected Overrides Sub SetParameter(index As Integer, value As DbParameter)
            _liste(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            _liste(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub
    End Class

    ''' <summary>Reads a workbook (.xls or .xlsx) into one table per sheet, the columns named from the first row as Jet does.</summary>
    Friend Module ExcelLeser
        Public Function Lesen(datei As String) As DataSet
            Dim ergebnis As New DataSet()
            Using strom = File.Open(datei, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Using leser = ExcelReaderFactory.CreateReader(strom)
                    Do
                        Dim blatt As New DataTable(leser.Name)
                        ' The first row always becomes the header; HDR=No in the extended
                        ' properties is not read, unlike Jet, which then names the columns F1, F2
                        ' and so on.
                        Dim kopf = True
                        While leser.Read()
                            If kopf Then
                                For i = 0 To leser.FieldCount - 1
                                    Dim name = Convert.ToString(leser.GetValue(i))
                                    If name = "" OrElse blatt.Columns.Contains(name) Then name = "F" & (i + 1)
                                    ' Every column is typed Object, where Jet guesses a type from
                                    ' the first rows of the sheet.
                                    blatt.Columns.Add(name, GetType(Object))
                                Next
                                kopf = False
                            Else
                                Dim werte(blatt.Columns.Count - 1) As Object
                                For i = 0 To Math.Min(leser.FieldCount, werte.Length) - 1
                                    werte(i) = If(leser.GetValue(i), DBNull.Value)
                                Next
                                blatt.Rows.Add(werte)
                            End If
                        End While
                        ergebnis.Tables.Add(blatt)
                    Loop While leser.NextResult()
                End Using
            End Using
            Return ergebnis
        End Function
    End Module
End Namespace
