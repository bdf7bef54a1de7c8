Imports System.ComponentModel
Imports System.Data.OleDb

''' <summary>
''' The typed DataSet of the planner's database (*.ri11), in the shape the designer makes: one typed
''' table per database table, typed rows with the columns the code reads, and the table adapters below.
''' Relations between the tables are not enforced: the code clears and refills parents while children
''' still point at them.
''' </summary>
<Serializable(), DesignerCategory("code"), ToolboxItem(True)>
Partial Public Class TerminplanerDataSet
    Inherits DataSet

    ''' <summary>
    ''' Each table is registered under the name its constructor gives it, and the properties below
    ''' look it up by that same name, so the two must stay equal.
    ''' </summary>
    Public Sub New()
        DataSetName = "TerminplanerDataSet"
        Tables.Add(New TermineDataTable())
        Tables.Add(New Termine1DataTable())
        Tables.Add(New PersonenDataTable())
        Tables.Add(New KategorieDataTable())
        Tables.Add(New TerminartenDataTable())
        Tables.Add(New GebuchtalsDataTable())
        Tables.Add(New EinstellungenDataTable())
        Tables.Add(New FeiertageDataTable())
        Tables.Add(New AufgabenDataTable())
        Tables.Add(New AdressenDataTable())
        Tables.Add(New StatusDataTable())
    End Sub

    ''' <summary>
    ''' Casts the registered table to its typed class; if no table of that name is registered, the
    ''' result is Nothing.
    ''' </summary>
    Public ReadOnly Property Termine As TermineDataTable
        Get
            Return CType(Tables("Termine"), TermineDataTable)
        End Get
    End Property

    Public ReadOnly Property Termine1 As Termine1DataTable
        Get
            Return CType(Tables("Termine1"), Termine1DataTable)
        End Get
    End Property

    Public ReadOnly Property Personen As PersonenDataTable
        Get
            Return CType(Tables("Personen"), PersonenDataTable)
        End Get
    End Property

    Public ReadOnly Property Kategorie As KategorieDataTable
        Get
            Return CType(Tables("Kategorie"), KategorieDataTable)
        End Get
    End Property

    Public ReadOnly Property Terminarten As TerminartenDataTable
        Get
            Return CType(Tables("Terminarten"), TerminartenDataTable)
        End Get
    End Property

    Public ReadOnly Property Gebuchtals As GebuchtalsDataTable
        Get
            Return CType(Tables("Gebuchtals"), GebuchtalsDataTable)
        End Get
    End Property

    Public ReadOnly Property Einstellungen As EinstellungenDataTable
        Get
            Return CType(Tables("Einstellungen"), EinstellungenDataTable)
        End Get
    End Property

    Public ReadOnly Property Feiertage As FeiertageDataTable
        Get
            Return CType(Tables("Feiertage"), FeiertageDataTable)
        End Get
    End Property

    Public ReadOnly Property Aufgaben As AufgabenDataTable
        Get
            Return CType(Tables("Aufgaben"), AufgabenDataTable)
        End Get
    End Property

    Public ReadOnly Property Adressen As AdressenDataTable
        Get
            Return CType(Tables("Adressen"), AdressenDataTable)
        End Get
    End Property

    Public ReadOnly Property Status As StatusDataTable
        Get
            Return CType(Tables("Status"), StatusDataTable)
        End Get
    End Property

    ''' <summary>The columns of the appointment table after its key Nummer, shared by Termine and Termine1.</summary>
    Friend Shared ReadOnly TerminSpalten As String() = {"Uhrzeitvon:Date", "Uhrzeitbis:Date", "AlleTage:Boolean=False", "Betreff", "Info",
        "Ort", "Terminart:Integer", "TerminStatus:Integer", "Wer:Integer", "RecurrenceInfo", "ReminderInfo", "EventType:Integer=0", "Datakey",
        "Firma", "GoogleID", "ResourceIDs", "Strasse", "Telefon", "vonAngelegt", "TerminTyp:Integer=0", "Erledigt:Boolean=False", "ETag"}

    ''' <summary>A typed table: its key column counts down from -1 for new rows until the database gives the real number.</summary>
    Public MustInherit Class Tabelle(Of TRow As DataRow)
        Inherits DataTable

        ''' <summary>
        ''' Each table gets exactly one Integer key column, added first and marked as primary key.
        ''' </summary>
        Protected Sub New(name As String, schluessel As String)
            TableName = name
            ' AutoIncrement with seed -1 and step -1 numbers new rows -1, -2, -3 and so on. The
            ' adapter's insert later replaces these with the database's number.
            Dim id = Columns.Add(schluessel, GetType(Integer))
            id.AutoIncrement = True
            id.AutoIncrementSeed = -1
            id.AutoIncrementStep = -1
            ' The key lets Rows.Find locate a row. It also lets a Fill without clearing overwrite
            ' a row that is already there instead of adding it twice.
            PrimaryKey = {id}
        End Sub

        ''' <summary>Adds columns; a name "Name:Type" with Type Date, Boolean, Integer or Byte() (default String), "=value" a default.</summary>
        Protected Sub Spalten(ParamArray angaben As String())
            For Each angabe In angaben
                ' Splits on both separators. "sichtbar:Boolean=True" gives "sichtbar", "Boolean"
                ' and "True", while "Farbe" alone gives one part and a String column. A default
                ' needs a type part before it and must contain neither ":" nor "=", or it is cut.
                Dim teile = angabe.Split(":"c, "="c)
                Dim typ As Type = GetType(String)
                If teile.Length > 1 Then
                    ' Any other type name, such as the "String" in "Color:String=White", leaves
                    ' the column a String.
                    Select Case teile(1)
                        Case "Date" : typ = GetType(Date)
                        Case "Boolean" : typ = GetType(Boolean)
                        Case "Integer" : typ = GetType(Integer)
                        Case "Byte()" : typ = GetType(Byte())
                    End Select
                End If
                Dim spalte = Columns.Add(teile(0), typ)
                ' The default text is converted to the column's type, so "True" becomes Boolean
                ' True and "0" becomes Integer 0. Only rows created in memory get it; Fill writes
                ' every selected column from the database.
                If teile.Length > 2 Then spalte.DefaultValue = Convert.ChangeType(teile(2), typ)
            Next
        End Sub

        ''' <summary>
        ''' Row count of the table.
        ''' </summary>
        Public ReadOnly Property Count As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Tells the DataTable which row class it holds. Tables that also override
        ''' NewRowFromBuilder create rows of that class.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(TRow)
        End Function
    End Class

    ''' <summary>A typed row: reading a DBNull column through its property throws StrongTypingException.</summary>
    Public MustInherit Class Zeile
        Inherits DataRow

        Protected Sub New(rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        ''' <summary>
        ''' Reads a column as T. DBNull throws instead of returning a default, so for columns that
        ''' can be empty callers must test IsNull first, as Termine1Row does.
        ''' </summary>
        Protected Function Wert(Of T)(spalte As String) As T
            Dim v = Me(spalte)
            If v Is DBNull.Value Then Throw New StrongTypingException("Der Wert für Spalte " & spalte & " in Tabelle " & Table.TableName & " ist DBNull.", Nothing)
            Return CType(v, T)
        End Function
    End Class

    Public Class TermineDataTable
        Inherits Tabelle(Of TermineRow)

        Public Sub New()
            ' Nummer is the key of the appointment table; the other columns come from
            ' TerminSpalten.
            MyBase.New("Termine", "Nummer")
            Spalten(TerminSpalten)
        End Sub

        ''' <summary>
        ''' Rows made by NewRow or by Fill are TermineRow, so the typed properties can be used on
        ''' them.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return New TermineRow(builder)
        End Function
    End Class

    Public Class TermineRow
        Inherits Zeile

        Friend Sub New(rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        ''' <summary>
        ''' EventType defaults to 0 for new rows. A row loaded with NULL here throws on get.
        ''' </summary>
        Public Property EventType As Integer
            Get
                Return Wert(Of Integer)("EventType")
            End Get
            Set(value As Integer)
                Me("EventType") = value
            End Set
        End Property

        Public Property RecurrenceInfo As String
            Get
                ' Throws for a row whose RecurrenceInfo is NULL; Termine1Row tests for that first.
                Return Wert(Of String)("RecurrenceInfo")
            End Get
            Set(value As String)
                Me("RecurrenceInfo") = value
            End Set
        End Property
    End Class

    ''' <summary>A second view of the appointments (the same database table), read when faulty recurrences are repaired.</summary>
    Public Class Termine1DataTable
        Inherits Tabelle(Of Termine1Row)

        Public Sub New()
            ' Same column layout as Termine under its own table name; its adapter reads the same
            ' database table.
            MyBase.New("Termine1", "Nummer")
            Spalten(TerminSpalten)
        End Sub

        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return New Termine1Row(builder)
        End Function
    End Class

    Public Class Termine1Row
        Inherits Zeile

        Friend Sub New(rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property EventType As Integer
            Get
                Return Wert(Of Integer)("EventType")
            End Get
            Set(value As Integer)
                Me("EventType") = value
            End Set
        End Property

        ''' <summary>Empty for an appointment without a series (the column's null value is "(Empty)"), as the repair reads every row.</summary>
        Public Property RecurrenceInfo As String
            Get
                ' IsNull tests for DBNull, so an appointment without a series reads as "" instead
                ' of throwing.
                If IsNull("RecurrenceInfo") Then Return ""
                Return Wert(Of String)("RecurrenceInfo")
            End Get
            Set(value As String)
                Me("RecurrenceInfo") = value
            End Set
        End Property
    End Class

    Public Class PersonenDataTable
        Inherits Tabelle(Of PersonenRow)

        Public Sub New()
            MyBase.New("Personen", "ID")
            ' Foto is a Byte() column and, like Kategorie, Farbe and UserID, has no default, so it
            ' starts as DBNull on a new row.
            Spalten("Person", "Kategorie:Integer", "sichtbar:Boolean=True", "gesperrt:Boolean=False", "imurlaupsplaner:Boolean=False",
                    "GoogleSyn:Boolean=False", "Farbe", "Foto:Byte()", "UserID:Integer")
        End Sub

        Public Function FindByID(ByVal ID As Integer) As PersonenRow
            ' Rows.Find searches the primary key and returns Nothing when no row has that ID;
            ' CType passes Nothing through.
            Return CType(Rows.Find(New Object() {ID}), PersonenRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return New PersonenRow(builder)
        End Function
    End Class

    Public Class PersonenRow
        Inherits Zeile

        Friend Sub New(rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property ID As Integer
            Get
                ' For a row not yet saved this is the negative temporary key.
                Return Wert(Of Integer)("ID")
            End Get
            Set(value As Integer)
                Me("ID") = value
            End Set
        End Property

        Public Property Person As String
            Get
                Return Wert(Of String)("Person")
            End Get
            Set(value As String)
                Me("Person") = value
            End Set
        End Property

        Public Property Kategorie As Integer
            Get
                Return Wert(Of Integer)("Kategorie")
            End Get
            Set(value As Integer)
                Me("Kategorie") = value
            End Set
        End Property

        Public Property sichtbar As Boolean
            Get
                ' sichtbar defaults to True and the other Boolean flags to False, so new rows read
                ' without throwing. Values loaded as NULL still throw.
                Return Wert(Of Boolean)("sichtbar")
            End Get
            Set(value As Boolean)
                Me("sichtbar") = value
            End Set
        End Property

        Public Property GoogleSyn As Boolean
            Get
                Return Wert(Of Boolean)("GoogleSyn")
            End Get
            Set(value As Boolean)
                Me("GoogleSyn") = value
            End Set
        End Property

        Public Property Farbe As String
            Get
                Return Wert(Of String)("Farbe")
            End Get
            Set(value As String)
                Me("Farbe") = value
            End Set
        End Property

        Public Property UserID As Integer
            Get
                ' UserID has no default; reading it on a new row before it is set throws.
                Return Wert(Of Integer)("UserID")
            End Get
            Set(value As Integer)
                Me("UserID") = value
            End Set
        End Property
    End Class

    Public Class KategorieDataTable
        Inherits Tabelle(Of KategorieRow)

        Public Sub New()
            MyBase.New("Kategorie", "ID")
            ' Besides its key ID, the table has one String column named like the table.
            Spalten("Kategorie")
        End Sub

        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return New KategorieRow(builder)
        End Function
    End Class

    Public Class KategorieRow
        Inherits Zeile

        Friend Sub New(rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property ID As Integer
            Get
                Return Wert(Of Integer)("ID")
            End Get
            Set(value As Integer)
                Me("ID") = value
            End Set
        End Property

        Public Property Kategorie As String
            Get
                Return Wert(Of String)("Kategorie")
            End Get
            Set(value As String)
                Me("Kategorie") = value
            End Set
        End Property
    End Class

    Public Class TerminartenDataTable
        Inherits Tabelle(Of DataRow)

        Public Sub New()
            MyBase.New("Terminarten", "ID")
            ' "Color:String=White" stays a String column with the default "White". The table keeps
            ' plain DataRow rows, so its values are read by column name.
            Spalten("Art", "Dauer", "Color:String=White")
        End Sub
    End Class

    Public Class GebuchtalsDataTable
        Inherits Tabelle(Of DataRow)

        Public Sub New()
            MyBase.New("Gebuchtals", "ID")
            ' farbe is an Integer here, unlike the Farbe text of Personen.
            Spalten("gebucht", "farbe:Integer")
        End Sub
    End Class

    Public Class EinstellungenDataTable
        Inherits Tabelle(Of EinstellungenRow)

        Public Sub New()
            MyBase.New("Einstellungen", "ID")
            ' login is the Byte() column that carries the serialized EinstellungenInfo.
            Spalten("kalendername", "intervall:Integer", "synctime:Integer", "UserZahl:Integer", "bilderzeigen:Boolean=False", "weekdays:Integer",
                    "AnzeigeStart:Date", "AnzeigeEnde:Date", "Arbeitstart:Date", "Arbeitende:Date", "login:Byte()")
        End Sub

        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return New EinstellungenRow(builder)
        End Function
    End Class

    Public Class EinstellungenRow
        Inherits Zeile

        Friend Sub New(rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property kalendername As String
            Get
                Return Wert(Of String)("kalendername")
            End Get
            Set(value As String)
                Me("kalendername") = value
            End Set
        End Property

        Public Property intervall As Integer
            Get
                ' intervall, synctime, UserZahl and weekdays have no defaults; on a new row they
                ' throw until set.
                Return Wert(Of Integer)("intervall")
            End Get
            Set(value As Integer)
                Me("intervall") = value
            End Set
        End Property

        Public Property synctime As Integer
            Get
                Return Wert(Of Integer)("synctime")
            End Get
            Set(value As Integer)
                Me("synctime") = value
            End Set
        End Property

        Public Property UserZahl As Integer
            Get
                Return Wert(Of Integer)("UserZahl")
            End Get
            Set(value As Integer)
                Me("UserZahl") = value
            End Set
        End Property

        Public Property bilderzeigen As Boolean
            Get
                ' bilderzeigen defaults to False, so it reads on a new row without being set.
                Return Wert(Of Boolean)("bilderzeigen")
            End Get
            Set(value As Boolean)
                Me("bilderzeigen") = value
            End Set
        End Property

        Public Property weekdays As Integer
            Get
                Return Wert(Of Integer)("weekdays")
            End Get
            Set(value As Integer)
                Me("weekdays") = value
            End Set
        End Property

        Public Property AnzeigeStart As Date
            Get
                ' The four display and working times are Date columns without defaults.
                Return Wert(Of Date)("AnzeigeStart")
            End Get
            Set(value As Date)
                Me("AnzeigeStart") = value
            End Set
        End Property

        Public Property AnzeigeEnde As Date
            Get
                Return Wert(Of Date)("AnzeigeEnde")
            End Get
            Set(value As Date)
                Me("AnzeigeEnde") = value
            End Set
        End Property

        Public Property Arbeitstart As Date
            Get
                Return Wert(Of Date)("Arbeitstart")
            End Get
            Set(value As Date)
                Me("Arbeitstart") = value
            End Set
        End Property

        Public Property Arbeitende As Date
            Get
                Return Wert(Of Date)("Arbeitende")
            End Get
            Set(value As Date)
                Me("Arbeitende") = value
            End Set
        End Property

        Public Property login As Byte()
            Get
                ' Returns the stored bytes as they are. It throws on DBNull, so a row without
                ' saved login data must be tested with IsNull first.
                Return Wert(Of Byte())("login")
            End Get
            Set(value As Byte())
                Me("login") = value
            End Set
        End Property
    End Class

    Public Class FeiertageDataTable
        Inherits Tabelle(Of FeiertageRow)

        Public Sub New()
            MyBase.New("Feiertage", "ID")
            ' Datum is the only Date column; Feiertag holds the text.
            Spalten("Datum:Date", "Feiertag")
        End Sub

        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return New FeiertageRow(builder)
        End Function
    End Class

    Public Class FeiertageRow
        Inherits Zeile

        Friend Sub New(rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Datum As Date
            Get
                Return Wert(Of Date)("Datum")
            End Get
            Set(value As Date)
                Me("Datum") = value
            End Set
        End Property

        Public Property Feiertag As String
            Get
                Return Wert(Of String)("Feiertag")
            End Get
            Set(value As String)
                Me("Feiertag") = value
            End Set
        End Property
    End Class

    Public Class AufgabenDataTable
        Inherits Tabelle(Of DataRow)

        Public Sub New()
            MyBase.New("Aufgaben", "ID")
            ' Aufgaben rows are plain DataRow; Erledigt defaults to False and AufgabenTyp to 0.
            Spalten("Datum:Date", "Notiz", "Erledigt:Boolean=False", "AufgabenTyp:Integer=0", "Wer:Integer")
        End Sub
    End Class

    Public Class AdressenDataTable
        Inherits Tabelle(Of AdressenRow)

        Public Sub New()
            MyBase.New("Adressen", "ID")
            ' The adapter builds its SQL from these column names, so they must match the
            ' database's. The address picker in the appointment dialog reads several of them by
            ' name.
            Spalten("Bemerkung", "Anrede", "Firma", "Vorname", "Nachname", "Strasse", "PLZOrt", "Ort", "TelefonZentrale", "TelefonDurchwahl",
                    "Mobil", "EMail", "Kontonummer", "Bank", "Anlagedatum:Date", "WWWAdresse", "Rubrik", "KDNR")
        End Sub

        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return New AdressenRow(builder)
        End Function
    End Class

    Public Class AdressenRow
        Inherits Zeile

        Friend Sub New(rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Bemerkung As String
            Get
                ' None of the address texts has a default. On a row where a field is NULL the
                ' getter throws, so read with IsNull first.
                Return Wert(Of String)("Bemerkung")
            End Get
            Set(value As String)
                Me("Bemerkung") = value
            End Set
        End Property

        Public Property Anrede As String
            Get
                Return Wert(Of String)("Anrede")
            End Get
            Set(value As String)
                Me("Anrede") = value
            End Set
        End Property

        Public Property Firma As String
            Get
                Return Wert(Of String)("Firma")
            End Get
            Set(value As String)
                Me("Firma") = value
            End Set
        End Property

        Public Property Vorname As String
            Get
                Return Wert(Of String)("Vorname")
            End Get
            Set(value As String)
                Me("Vorname") = value
            End Set
        End Property

        Public Property Nachname As String
            Get
                Return Wert(Of String)("Nachname")
            End Get
            Set(value As String)
                Me("Nachname") = value
            End Set
        End Property

        Public Property Strasse As String
            Get
                Return Wert(Of String)("Strasse")
            End Get
            Set(value As String)
                Me("Strasse") = value
            End Set
        End Property

        Public Property PLZOrt As String
            Get
                Return Wert(Of String)("PLZOrt")
            End Get
            Set(value As String)
                Me("PLZOrt") = value
            End Set
        End Property

        Public Property Ort As String
            Get
                Return Wert(Of String)("Ort")
            End Get
            Set(value As String)
                Me("Ort") = value
            End Set
        End Property

        Public Property TelefonZentrale As String
            Get
                Return Wert(Of String)("TelefonZentrale")
            End Get
            Set(value As String)
                Me("TelefonZentrale") = value
            End Set
        End Property

        Public Property TelefonDurchwahl As String
            Get
                Return Wert(Of String)("TelefonDurchwahl")
            End Get
            Set(value As String)
                Me("TelefonDurchwahl") = value
            End Set
        End Property

        Public Property Mobil As String
            Get
                Return Wert(Of String)("Mobil")
            End Get
            Set(value As String)
                Me("Mobil") = value
            End Set
        End Property

        Public Property EMail As String
            Get
                Return Wert(Of String)("EMail")
            End Get
            Set(value As String)
                Me("EMail") = value
            End Set
        End Property

        Public Property Anlagedatum As Date
            Get
                ' The only Date column of the address table; it throws like the texts when empty.
                Return Wert(Of Date)("Anlagedatum")
            End Get
            Set(value As Date)
                Me("Anlagedatum") = value
            End Set
        End Property

        Public Property WWWAdresse As String
            Get
                Return Wert(Of String)("WWWAdresse")
            End Get
            Set(value As String)
                Me("WWWAdresse") = value
            End Set
        End Property

        Public Property Rubrik As String
            Get
                Return Wert(Of String)("Rubrik")
            End Get
            Set(value As String)
                Me("Rubrik") = value
            End Set
        End Property

        Public Property KDNR As String
            Get
                Return Wert(Of String)("KDNR")
            End Get
            Set(value As String)
                Me("KDNR") = value
            End Set
        End Property
    End Class

    ''' <summary>Only a BindingSource names it; nothing reads or fills it.</summary>
    Public Class StatusDataTable
        Inherits Tabelle(Of DataRow)

        Public Sub New()
            MyBase.New("Status", "ID")
            Spalten("Status")
        End Sub
    End Class
End Class

Namespace TerminplanerDataSetTableAdapters

    ''' <summary>
    ''' What every table adapter shares: the connection, ClearBeforeFill, Fill and Update over the columns
    ''' of its typed table. A new row gets the number the database gives it back at once.
    ''' </summary>
    <DesignerCategory("code")>
    Public MustInherit Class TabellenAdapter
        Inherits Component

        Private ReadOnly _adapter As New OleDbDataAdapter()
        Private _connection As OleDbConnection

        ''' <summary>
        ''' vorlage supplies only the key and column names. tabelle is the database table, which for
        ''' Termine1 is "Termine".
        ''' </summary>
        Protected Sub New(tabelle As String, vorlage As DataTable)
            ' The first key column is the one Tabelle creates.
            Dim schluessel = vorlage.PrimaryKey(0).ColumnName
            ' Takes the columns in the order they were added, without the key. The insert and
            ' update statements list them in this order, and the parameters below follow it.
            Dim spalten = (From c As DataColumn In vorlage.Columns Where c.ColumnName <> schluessel Select c.ColumnName).ToArray()
            ' Example for Kategorie: schluessel "ID", spalten {"Kategorie"}, alle "ID, Kategorie".
            ' This gives SELECT ID, Kategorie FROM Kategorie, then INSERT INTO Kategorie
            ' (Kategorie) VALUES (?) plus SELECT ID, Kategorie FROM Kategorie WHERE ID =
            ' last_insert_rowid(), then UPDATE Kategorie SET Kategorie = ? WHERE ID = ?, and
            ' finally DELETE FROM Kategorie WHERE ID = ?.
            Dim alle = schluessel & ", " & String.Join(", ", spalten)
            _adapter.SelectCommand = Befehl("SELECT " & alle & " FROM " & tabelle)
            ' The key is left out of the insert so the database assigns it. The trailing select
            ' reads the new row back through SQLite's last_insert_rowid(). The insert command
            ' keeps its default UpdatedRowSource, so the returned key replaces the negative one.
            _adapter.InsertCommand = Befehl("INSERT INTO " & tabelle & " (" & String.Join(", ", spalten) & ") VALUES (" &
                String.Join(", ", spalten.Select(Function(c) "?")) & "); SELECT " & alle & " FROM " & tabelle & " WHERE " & schluessel & " = last_insert_rowid()")
            _adapter.UpdateCommand = Befehl("UPDATE " & tabelle & " SET " & String.Join(", ", spalten.Select(Function(c) c & " = ?")) & " WHERE " & schluessel & " = ?")
            _adapter.DeleteCommand = Befehl("DELETE FROM " & tabelle & " WHERE " & schluessel & " = ?")
            ' OleDb parameters are positional, so they are added in the order of the "?" marks:
            ' one per column for insert and for update.
            For Each c In spalten
                _adapter.InsertCommand.Parameters.Add(New OleDbParameter() With {.SourceColumn = c})
                _adapter.UpdateCommand.Parameters.Add(New OleDbParameter() With {.SourceColumn = c})
            Next
            ' The key goes last, matching the update's WHERE. The Original version finds the
            ' record by the key the row had when it was read.
            _adapter.UpdateCommand.Parameters.Add(New OleDbParameter() With {.SourceColumn = schluessel, .SourceVersion = DataRowVersion.Original})
            _adapter.DeleteCommand.Parameters.Add(New OleDbParameter() With {.SourceColumn = schluessel, .SourceVersion = DataRowVersion.Original})
            ' Nothing is read back into the row after an update or delete.
            _adapter.UpdateCommand.UpdatedRowSource = UpdateRowSource.None
            _adapter.DeleteCommand.UpdatedRowSource = UpdateRowSource.None
            ClearBeforeFill = True
        End Sub

        Public Property Connection As OleDbConnection
            Get
                ' Made on first use from the connection string in the settings. After that, every
                ' command of this adapter shares it unless the setter replaces it.
                If _connection Is Nothing Then _connection = New OleDbConnection(My.Settings.TerminplanerConnectionString)
                Return _connection
            End Get
            Set(value As OleDbConnection)
                _connection = value
            End Set
        End Property

        ''' <summary>
        ''' When False, Fill keeps the rows already in the table and refreshes those with a matching
        ''' key.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean

        ''' <summary>A command on this adapter's connection; the values fill its "?" parameters in order.</summary>
        Protected Function Befehl(sql As String, ParamArray werte As Object()) As OleDbCommand
            ' Uses the field, which can still be Nothing while the constructor runs. Lesen, Update
            ' and Ausfuehren set the connection again before a command runs.
            Dim cmd As New OleDbCommand(sql, _connection)
            For Each w In werte
                ' Nothing becomes DBNull, so it reaches the database as NULL. A Date? without a
                ' value, as Insert may pass for Anlagedatum, is boxed as Nothing and ends the same
                ' way.
                cmd.Parameters.Add(New OleDbParameter() With {.Value = If(w, DBNull.Value)})
            Next
            Return cmd
        End Function

        Public Overridable Function Fill(dataTable As DataTable) As Integer
            ' Reads every row with the generated select, following the rules of Lesen.
            Return Lesen(dataTable, _adapter.SelectCommand)
        End Function

        ''' <summary>Fills with the given select, clearing the table first only when ClearBeforeFill is set; else rows merge on the key.</summary>
        Protected Function Lesen(dataTable As DataTable, cmd As OleDbCommand) As Integer
            ' A separate adapter reads with the given command; Fill opens a closed connection and
            ' closes it again by itself.
            cmd.Connection = Connection
            If ClearBeforeFill Then dataTable.Clear()
            ' Returns the number of rows added or refreshed in the table.
            Return New OleDbDataAdapter(cmd).Fill(dataTable)
        End Function

        Public Overridable Function Update(dataTable As DataTable) As Integer
            ' The connection is set again on each call, so a connection assigned after
            ' construction is the one used.
            For Each cmd As OleDbCommand In {_adapter.InsertCommand, _adapter.UpdateCommand, _adapter.DeleteCommand}
                cmd.Connection = Connection
            Next
            ' Added rows run the insert, Modified rows the update and Deleted rows the delete, and
            ' the count of changed records is returned. An update or delete that changes no record
            ' throws DBConcurrencyException.
            Return _adapter.Update(dataTable)
        End Function

        ''' <summary>Runs one statement; the connection is opened for it when closed, as the designer's queries do.</summary>
        Protected Function Ausfuehren(skalar As Boolean, cmd As OleDbCommand) As Object
            cmd.Connection = Connection
            ' A connection that was already open is left open afterwards; only one opened here is
            ' closed again.
            Dim warZu = Connection.State = ConnectionState.Closed
            If warZu Then Connection.Open()
            Try
                ' ExecuteScalar returns the first column of the first row and ExecuteNonQuery the
                ' number of records changed. Both come back boxed, and callers convert them with
                ' CInt.
                If skalar Then Return cmd.ExecuteScalar()
                Return cmd.ExecuteNonQuery()
            Finally
                If warZu Then Connection.Close()
            End Try
        End Function
    End Class

    Public Class TermineTableAdapter
        Inherits TabellenAdapter

        Public Sub New()
            MyBase.New("Termine", New TerminplanerDataSet.TermineDataTable())
        End Sub

        ''' <summary>Merges the appointments that end on or after the day (with ClearBeforeFill off the rows already there are updated, not doubled).</summary>
        Public Function FillByTime(dataTable As TerminplanerDataSet.TermineDataTable, Datum As Date) As Integer
            ' SELECT * brings every column, and they map to the table's columns by name. The date
            ' is the only positional parameter.
            Return Lesen(dataTable, Befehl("SELECT * FROM Termine WHERE Uhrzeitbis >= ?", Datum))
        End Function

        ''' <summary>Deletes the single appointments that ended before the day; series and their exceptions stay, their occurrences may lie later.</summary>
        Public Function DeletekleinerDatum(Datum As Date) As Integer
            ' Returns the number of deleted records. The rows in memory are not touched.
            Return CInt(Ausfuehren(False, Befehl("DELETE FROM Termine WHERE Uhrzeitbis < ? AND EventType = 0", Datum)))
        End Function

        ''' <summary>The number of appointments in the database.</summary>
        Public Function Anzahl() As Integer
            ' The provider decides the numeric type of COUNT(*); CInt converts it.
            Return CInt(Ausfuehren(True, Befehl("SELECT COUNT(*) FROM Termine")))
        End Function
    End Class

    Public Class Termine1TableAdapter
        Inherits TabellenAdapter

        Public Sub New()
            ' Reads and writes the same database table as TermineTableAdapter, but into the
            ' Termine1 layout.
            MyBase.New("Termine", New TerminplanerDataSet.Termine1DataTable())
        End Sub
    End Class

    Public Class PersonenTableAdapter
        Inherits TabellenAdapter

        Public Sub New()
            MyBase.New("Personen", New TerminplanerDataSet.PersonenDataTable())
        End Sub
    End Class

    Public Class KategorieTableAdapter
        Inherits TabellenAdapter

        Public Sub New()
            MyBase.New("Kategorie", New TerminplanerDataSet.KategorieDataTable())
        End Sub
    End Class

    Public Class TerminartenTableAdapter
        Inherits TabellenAdapter

        Public Sub New()
            MyBase.New("Terminarten", New TerminplanerDataSet.TerminartenDataTable())
        End Sub
    End Class

    Public Class GebuchtalsTableAdapter
        Inherits TabellenAdapter

        Public Sub New()
            MyBase.New("Gebuchtals", New TerminplanerDataSet.GebuchtalsDataTable())
        End Sub
    End Class

    Public Class EinstellungenTableAdapter
        Inherits TabellenAdapter

        Public Sub New()
            MyBase.New("Einstellungen", New TerminplanerDataSet.EinstellungenDataTable())
        End Sub
    End Class

    Public Class FeiertageTableAdapter
        Inherits TabellenAdapter

        Public Sub New()
            MyBase.New("Feiertage", New TerminplanerDataSet.FeiertageDataTable())
        End Sub
    End Class

    Public Class AufgabenTableAdapter
        Inherits TabellenAdapter

        Public Sub New()
            MyBase.New("Aufgaben", New TerminplanerDataSet.AufgabenDataTable())
        End Sub

        ''' <summary>The tasks not yet done.</summary>
        Public Function FillBySelect(dataTable As TerminplanerDataSet.AufgabenDataTable) As Integer
            ' With ClearBeforeFill on, tasks already marked done vanish from the table through the
            ' clear; with it off, they stay.
            Return Lesen(dataTable, Befehl("SELECT * FROM Aufgaben WHERE Erledigt = False"))
        End Function

        ''' <summary>Deletes the tasks dated before the day.</summary>
        Public Function DeleteAufgaben(Datum As Date) As Integer
            ' Works directly on the database; the task table in memory keeps its rows until
            ' refilled.
            Return CInt(Ausfuehren(False, Befehl("DELETE FROM Aufgaben WHERE Datum < ?", Datum)))
        End Function
    End Class

    Public Class AdressenTableAdapter
        Inherits TabellenAdapter

        Public Sub New()
            MyBase.New("Adressen", New TerminplanerDataSet.AdressenDataTable())
        End Sub

        Public Function Insert(Bemerkung As String, Anrede As String, Firma As String, Vorname As String, Nachname As String, Strasse As String,
                               PLZOrt As String, Ort As String, TelefonZentrale As String, TelefonDurchwahl As String, Mobil As String, EMail As String,
                               Kontonummer As String, Bank As String, Anlagedatum As Date?, WWWAdresse As String, Rubrik As String, KDNR As String) As Integer
            ' Writes straight to the database without any DataTable. The values fill the "?" marks
            ' in the listed column order, with Nothing becoming NULL, and the result is the number
            ' of inserted records.
            Return CInt(Ausfuehren(False, Befehl("INSERT INTO Adressen (Bemerkung, Anrede, Firma, Vorname, Nachname, Strasse, PLZOrt, Ort, " &
                "TelefonZentrale, TelefonDurchwahl, Mobil, EMail, Kontonummer, Bank, Anlagedatum, WWWAdresse, Rubrik, KDNR) " &
                "VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", Bemerkung, Anrede, Firma, Vorname, Nachname, Strasse, PLZOrt, Ort,
                TelefonZentrale, TelefonDurchwahl, Mobil, EMail, Kontonummer, Bank, Anlagedatum, WWWAdresse, Rubrik, KDNR)))
        End Function

        ''' <summary>Deletes all addresses.</summary>
        Public Function AdrDelete() As Integer
            ' Empties the database table, as there is no WHERE. The table in memory keeps its rows
            ' until refilled.
            Return CInt(Ausfuehren(False, Befehl("DELETE FROM Adressen")))
        End Function
    End Class

    ''' <summary>Only made and set up by the designer; nothing fills it.</summary>
    Public Class StatusTableAdapter
        Inherits TabellenAdapter

        Public Sub New()
            MyBase.New("Status", New TerminplanerDataSet.StatusDataTable())
        End Sub
    End Class

    ''' <summary>Holds the adapters as the designer sets them.</summary>
    <DesignerCategory("code")>
    Public Class TableAdapterManager
        Inherits Component

        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
            UpdateInsertDelete = 1
        End Enum

        Public Property UpdateOrder As UpdateOrderOption
        Public Property BackupDataSetBeforeUpdate As Boolean
        Public Property TermineTableAdapter As TermineTableAdapter
        Public Property Termine1TableAdapter As Termine1TableAdapter
        Public Property PersonenTableAdapter As PersonenTableAdapter
        Public Property KategorieTableAdapter As KategorieTableAdapter
        Public Property TerminartenTableAdapter As TerminartenTableAdapter
        Public Property GebuchtalsTableAdapter As GebuchtalsTableAdapter
        Public Property EinstellungenTableAdapter As EinstellungenTableAdapter
        Public Property FeiertageTableAdapter As FeiertageTableAdapter
        Public Property AufgabenTableAdapter As AufgabenTableAdapter
        Public Property AdressenTableAdapter As AdressenTableAdapter
    End Class
End Namespace
