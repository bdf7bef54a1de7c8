' Stand-in for the DevExpress XtraScheduler storage (DevExpress WinForms, not to be had here): appointments,
' resources, labels and statuses read from and written to the bound rows through Mappings and CustomFieldMappings.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Globalization
Imports System.Xml.Linq

Namespace DevExpress.XtraScheduler

    Public Enum AppointmentType
        Normal = 0
        Pattern = 1
        Occurrence = 2
        ChangedOccurrence = 3
        DeletedOccurrence = 4
    End Enum

    <Flags>
    Public Enum WeekDays
        Sunday = 1
        Monday = 2
        Tuesday = 4
        Wednesday = 8
        Thursday = 16
        Friday = 32
        Saturday = 64
        WeekendDays = 65
        WorkDays = 62
        EveryDay = 127
    End Enum

    ''' <summary>How a colour is written to its column: OLE (BGR) integer, ARGB integer, ARGB integer as text, or HTML text.</summary>
    Public Enum DXColorSavingType
        OleColor = 0
        ArgbColor = 1
        ColorString = 2
        Icalendar = 3
    End Enum

    ''' <summary>The id of an appointment that has no resource.</summary>
    Public NotInheritable Class EmptyResourceId
        Public Shared ReadOnly Id As New EmptyResourceId()
        Private Sub New()
        End Sub
    End Class

    Public Interface IPersistentObject
        ReadOnly Property CustomFields As CustomFieldCollection
        ReadOnly Property Id As Object
        Sub Delete()
    End Interface

    Public Interface ISchedulerStorageBase
        Sub RefreshData()
    End Interface

    Public Class PersistentObjectCancelEventArgs
        Inherits CancelEventArgs
        Public Sub New(obj As IPersistentObject)
            [Object] = obj
        End Sub
        Public ReadOnly Property [Object] As IPersistentObject
    End Class

    Public Class CustomFieldMapping
        Public Sub New(name As String, member As String)
            Me.Name = name
            Me.Member = member
        End Sub
        Public Property Name As String
        Public Property Member As String
    End Class
    Public Class AppointmentCustomFieldMapping
        Inherits CustomFieldMapping
        Public Sub New(name As String, member As String)
            MyBase.New(name, member)
        End Sub
    End Class
    Public Class ResourceCustomFieldMapping
        Inherits CustomFieldMapping
        Public Sub New(name As String, member As String)
            MyBase.New(name, member)
        End Sub
    End Class
    Public Class AppointmentLabelCustomFieldMapping
        Inherits CustomFieldMapping
        Public Sub New(name As String, member As String)
            MyBase.New(name, member)
        End Sub
    End Class
    Public Class CustomFieldMappingCollection
        Inherits Collection(Of CustomFieldMapping)
        Public Function Find(name As String) As CustomFieldMapping
            For Each m In Me
                If String.Equals(m.Name, name, StringComparison.OrdinalIgnoreCase) Then Return m
            Next
            Return Nothing
        End Function
    End Class

    ''' <summary>Data member names of the mapped properties; a property without a member is kept on the object only.</summary>
    Public Class MappingInfo
        Friend Function GetMember(prop As String) As String
            Dim p = Me.GetType().GetProperty(prop)
            Return If(p Is Nothing, Nothing, CStr(p.GetValue(Me)))
        End Function
    End Class

    Public Class AppointmentMappingInfo
        Inherits MappingInfo
        Public Property AllDay As String
        Public Property AppointmentId As String
        Public Property Description As String
        Public Property [End] As String
        Public Property Label As String
        Public Property Location As String
        Public Property OriginalOccurrenceEnd As String
        Public Property OriginalOccurrenceStart As String
        Public Property RecurrenceInfo As String
        Public Property ReminderInfo As String
        Public Property ResourceId As String
        Public Property Start As String
        Public Property Status As String
        Public Property Subject As String
        Public Property Type As String
    End Class

    Public Class ResourceMappingInfo
        Inherits MappingInfo
        Public Property Caption As String
        Public Property Color As String
        Public Property Id As String
        Public Property Image As String
        Public Property ParentId As String
    End Class

    Public Class AppointmentLabelMappingInfo
        Inherits MappingInfo
        Public Property Color As String
        Public Property DisplayName As String
        Public Property Id As String
        Public Property MenuCaption As String
    End Class

    Public Class AppointmentStatusMappingInfo
        Inherits AppointmentLabelMappingInfo
        ''' <summary>The colour column of a status.</summary>
        Public Property Brush As String
            Get
                Return Color
            End Get
            Set(value As String)
                Color = value
            End Set
        End Property
    End Class

    ''' <summary>Custom field values of an object by name: read from and written to the mapped column.</summary>
    Public Class CustomFieldCollection
        Private ReadOnly _owner As BoundObject
        Friend Sub New(owner As BoundObject)
            _owner = owner
        End Sub
        Default Public Property Item(name As String) As Object
            Get
                Return _owner.GetValue("CF:" & name)
            End Get
            Set(value As Object)
                _owner.SetValue("CF:" & name, value)
            End Set
        End Property
    End Class

    ''' <summary>An object of a storage over a data row (or, before it is added, over its own values).</summary>
    Public MustInherit Class BoundObject
        Friend Row As DataRow
        Friend Owner As BoundStorage
        Friend ReadOnly Values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Private _customFields As CustomFieldCollection

        Public ReadOnly Property CustomFields As CustomFieldCollection
            Get
                If _customFields Is Nothing Then _customFields = New CustomFieldCollection(Me)
                Return _customFields
            End Get
        End Property

        ''' <summary>The column a property (or "CF:name" for a custom field) is mapped to, Nothing if unmapped.</summary>
        Friend Function ColumnOf(prop As String) As DataColumn
            If Row Is Nothing OrElse Owner Is Nothing Then Return Nothing
            Dim member As String
            If prop.StartsWith("CF:") Then
                Dim m = Owner.CustomFieldMappings.Find(prop.Substring(3))
                member = If(m Is Nothing, Nothing, m.Member)
            Else
                member = Owner.MappingInfoBase.GetMember(prop)
            End If
            If String.IsNullOrEmpty(member) OrElse Not Row.Table.Columns.Contains(member) Then Return Nothing
            Return Row.Table.Columns(member)
        End Function

        Friend Overridable Function GetValue(prop As String) As Object
            Dim col = ColumnOf(prop)
            If col Is Nothing Then
                Dim v As Object = Nothing
                Values.TryGetValue(prop, v)
                Return v
            End If
            If Row.RowState = DataRowState.Deleted OrElse Not Row.HasVersion(DataRowVersion.Default) Then Return Nothing ' deleted, or removed from its table
            Dim o = Row(col)
            Return If(TypeOf o Is DBNull, Nothing, o)
        End Function

        Friend Overridable Sub SetValue(prop As String, value As Object)
            Dim col = ColumnOf(prop)
            If col Is Nothing Then
                Values(prop) = value
                If Row IsNot Nothing AndAlso Owner IsNot Nothing Then Owner.OnObjectChanged()
                Return
            End If
            If Row.RowState = DataRowState.Deleted Then Return
            WriteField(Row, col, value)
        End Sub

        ''' <summary>Writes a value to a column, converted to the column's type; Nothing, "" or an empty resource id give DBNull.</summary>
        Friend Shared Sub WriteField(row As DataRow, col As DataColumn, value As Object)
            Dim v As Object = value
            If v Is Nothing OrElse TypeOf v Is EmptyResourceId OrElse (TypeOf v Is String AndAlso CStr(v) = "" AndAlso col.DataType IsNot GetType(String)) Then
                v = DBNull.Value
            ElseIf col.DataType Is GetType(String) AndAlso Not TypeOf v Is String Then
                v = Convert.ToString(v, CultureInfo.CurrentCulture)
            ElseIf TypeOf v Is [Enum] Then
                v = Convert.ChangeType(v, [Enum].GetUnderlyingType(v.GetType()))
                If col.DataType IsNot v.GetType() AndAlso col.DataType IsNot GetType(Object) Then v = Convert.ChangeType(v, col.DataType)
            ElseIf col.DataType IsNot GetType(Object) AndAlso col.DataType IsNot v.GetType() AndAlso TypeOf v Is IConvertible Then
                v = Convert.ChangeType(v, col.DataType, CultureInfo.CurrentCulture)
            End If
            If Equals(row(col), v) Then Return
            row(col) = v
        End Sub

        ''' <summary>Reads a colour from any stored form: Color, ARGB integer, its text, a name or an HTML colour.</summary>
        Friend Shared Function ToColor(o As Object) As Color
            If o Is Nothing OrElse TypeOf o Is DBNull Then Return Color.Empty
            If TypeOf o Is Color Then Return CType(o, Color)
            If TypeOf o Is Integer OrElse TypeOf o Is Long OrElse TypeOf o Is Short Then Return Color.FromArgb(CInt(o))
            Dim s = Convert.ToString(o, CultureInfo.InvariantCulture).Trim()
            If s = "" Then Return Color.Empty
            Dim n As Integer
            If Integer.TryParse(s, NumberStyles.Integer, CultureInfo.InvariantCulture, n) Then Return Color.FromArgb(n)
            Try
                Return ColorTranslator.FromHtml(s)
            Catch ex As Exception
                Return Color.FromName(s)
            End Try
        End Function

        Friend Shared Function FromColor(c As Color, saving As DXColorSavingType) As Object
            Select Case saving
                Case DXColorSavingType.OleColor : Return ColorTranslator.ToOle(c)
                Case DXColorSavingType.ArgbColor : Return c.ToArgb()
                Case DXColorSavingType.ColorString : Return c.ToArgb().ToString(CultureInfo.InvariantCulture)
                Case Else : Return ColorTranslator.ToHtml(c)
            End Select
        End Function
    End Class

    ''' <summary>A storage over a data source (BindingSource, DataView or DataTable): its items follow the source's list and filter.</summary>
    Public MustInherit Class BoundStorage
        Implements IEnumerable
        Private _dataSource As Object
        Private _table As DataTable
        Private ReadOnly _cache As New Dictionary(Of DataRow, BoundObject)
        Friend ReadOnly Unbound As New List(Of BoundObject)
        Friend OwnerStorage As SchedulerDataStorage
        Public ReadOnly Property CustomFieldMappings As New CustomFieldMappingCollection
        Public Property ColorSaving As DXColorSavingType = DXColorSavingType.OleColor
        Friend MustOverride ReadOnly Property MappingInfoBase As MappingInfo
        Friend MustOverride Function CreateObject() As BoundObject

        Protected Sub New()
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                Dim bsOld = TryCast(_dataSource, BindingSource)
                If bsOld IsNot Nothing Then RemoveHandler bsOld.ListChanged, AddressOf SourceListChanged
                _dataSource = value
                Dim bs = TryCast(value, BindingSource)
                If bs IsNot Nothing Then AddHandler bs.ListChanged, AddressOf SourceListChanged
                AttachTable()
                OnObjectChanged()
            End Set
        End Property

        Private Sub SourceListChanged(sender As Object, e As ListChangedEventArgs)
            AttachTable()
            OnObjectChanged()
        End Sub

        Private Sub AttachTable()
            Dim t As DataTable = Nothing
            Dim v = TryCast(SourceList(), DataView)
            If v IsNot Nothing Then t = v.Table
            If t Is Nothing Then t = TryCast(_dataSource, DataTable)
            If t Is _table Then Return
            If _table IsNot Nothing Then
                RemoveHandler _table.RowChanged, AddressOf TableRowChanged
                RemoveHandler _table.RowDeleted, AddressOf TableRowChanged
                RemoveHandler _table.TableCleared, AddressOf TableCleared
            End If
            _table = t
            _cache.Clear()
            If _table IsNot Nothing Then
                AddHandler _table.RowChanged, AddressOf TableRowChanged
                AddHandler _table.RowDeleted, AddressOf TableRowChanged
                AddHandler _table.TableCleared, AddressOf TableCleared
            End If
        End Sub

        Private Sub TableRowChanged(sender As Object, e As DataRowChangeEventArgs)
            OnObjectChanged()
        End Sub
        Private Sub TableCleared(sender As Object, e As DataTableClearEventArgs)
            _cache.Clear()
            OnObjectChanged()
        End Sub

        Friend Sub OnObjectChanged()
            If OwnerStorage IsNot Nothing Then OwnerStorage.OnDataChanged()
        End Sub

        Private Function SourceList() As IList
            Dim bs = TryCast(_dataSource, BindingSource)
            If bs IsNot Nothing Then
                Try
                    Return bs.List
                Catch ex As Exception
                    Return Nothing
                End Try
            End If
            If TypeOf _dataSource Is DataView Then Return CType(_dataSource, DataView)
            If TypeOf _dataSource Is DataTable Then Return CType(_dataSource, DataTable).DefaultView
            Return TryCast(_dataSource, IList)
        End Function

        ''' <summary>The table under the data source.</summary>
        Friend ReadOnly Property Table As DataTable
            Get
                AttachTable()
                Return _table
            End Get
        End Property

        Friend Function ObjectFor(row As DataRow) As BoundObject
            Dim o As BoundObject = Nothing
            If Not _cache.TryGetValue(row, o) Then
                o = CreateObject()
                o.Row = row
                o.Owner = Me
                _cache(row) = o
            End If
            Return o
        End Function

        ''' <summary>The rows the source's list shows now (its filter and sort applied), deleted rows left out.</summary>
        Friend Function ListRows() As List(Of DataRow)
            Dim rows As New List(Of DataRow)
            Dim l = SourceList()
            If l Is Nothing Then Return rows
            For Each o In l
                Dim drv = TryCast(o, DataRowView)
                Dim r As DataRow = If(drv IsNot Nothing, drv.Row, TryCast(o, DataRow))
                If r IsNot Nothing AndAlso r.RowState <> DataRowState.Deleted AndAlso r.RowState <> DataRowState.Detached Then rows.Add(r)
            Next
            Return rows
        End Function

        Friend Function ListObjects() As List(Of BoundObject)
            Dim l As New List(Of BoundObject)
            For Each r In ListRows()
                l.Add(ObjectFor(r))
            Next
            l.AddRange(Unbound)
            Return l
        End Function

        ''' <summary>All rows of the table that are not deleted, whatever the filter.</summary>
        Friend Function AllRows() As List(Of DataRow)
            Dim rows As New List(Of DataRow)
            Dim t = Table
            If t Is Nothing Then Return rows
            For Each r As DataRow In t.Rows
                If r.RowState <> DataRowState.Deleted Then rows.Add(r)
            Next
            Return rows
        End Function

        Friend Function FindById(id As Object) As BoundObject
            If id Is Nothing OrElse TypeOf id Is EmptyResourceId Then Return Nothing
            For Each o In ListObjects()
                If SameId(o.GetValue("Id"), id) Then Return o
            Next
            For Each r In AllRows()
                Dim o = ObjectFor(r)
                If SameId(o.GetValue("Id"), id) Then Return o
            Next
            Return Nothing
        End Function

        Friend Shared Function SameId(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing Then Return False
            If a.Equals(b) Then Return True
            Return String.Equals(Convert.ToString(a, CultureInfo.InvariantCulture), Convert.ToString(b, CultureInfo.InvariantCulture), StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>Adds a row for the object to the source's table and binds the object to it.</summary>
        Friend Sub AddRow(o As BoundObject)
            If o.Row IsNot Nothing Then Return
            Dim t = Table
            o.Owner = Me
            If t Is Nothing Then
                If Not Unbound.Contains(o) Then Unbound.Add(o)
                OnObjectChanged()
                Return
            End If
            Dim r = t.NewRow()
            o.Row = r
            For Each kv In o.Values.ToList()
                Dim col = o.ColumnOf(kv.Key)
                If col IsNot Nothing Then BoundObject.WriteField(r, col, kv.Value)
            Next
            For Each c As DataColumn In t.Columns
                If Not c.AllowDBNull AndAlso TypeOf r(c) Is DBNull AndAlso Not c.AutoIncrement Then
                    If c.DataType Is GetType(Boolean) Then r(c) = False Else If c.DataType.IsValueType Then r(c) = Activator.CreateInstance(c.DataType) Else If c.DataType Is GetType(String) Then r(c) = ""
                End If
            Next
            _cache(r) = o
            t.Rows.Add(r)
        End Sub

        Friend Sub DeleteRow(o As BoundObject)
            If o.Row Is Nothing Then
                Unbound.Remove(o)
            ElseIf o.Row.RowState <> DataRowState.Deleted AndAlso o.Row.RowState <> DataRowState.Detached Then
                o.Row.Delete()
            End If
            OnObjectChanged()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return ListObjects().GetEnumerator()
        End Function
    End Class

    '------------------------------------------------------------ appointments

    Public Class AppointmentStorage
        Inherits BoundStorage
        Public ReadOnly Property Mappings As New AppointmentMappingInfo
        Friend Overrides ReadOnly Property MappingInfoBase As MappingInfo
            Get
                Return Mappings
            End Get
        End Property
        Friend Overrides Function CreateObject() As BoundObject
            Return New Appointment(AppointmentType.Normal)
        End Function

        Friend Function AllAppointments() As List(Of Appointment)
            Return ListObjects().Cast(Of Appointment).ToList()
        End Function

        ''' <summary>The appointments of the source's list (filter followed), occurrences not expanded.</summary>
        Public ReadOnly Property Items As AppointmentBaseCollection
            Get
                Dim c As New AppointmentBaseCollection
                For Each a In AllAppointments()
                    c.Add(a)
                Next
                Return c
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return ListObjects().Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Appointment
            Get
                Return CType(ListObjects()(index), Appointment)
            End Get
        End Property

        Public Function Add(apt As Appointment) As Integer
            If apt.Type = AppointmentType.Occurrence Then Return -1
            AddRow(apt)
            Return Count - 1
        End Function

        Public Sub AddRange(apts As IEnumerable(Of Appointment))
            For Each a In apts
                Add(a)
            Next
        End Sub

        Public Function Contains(apt As Appointment) As Boolean
            Return ListObjects().Contains(apt)
        End Function

        ''' <summary>Deletes the appointment after AppointmentDeleting (e.Cancel honoured); a pattern takes its exceptions with it.</summary>
        Public Sub Remove(apt As Appointment)
            apt.Delete()
        End Sub

        Public Function GetAppointmentById(id As Object) As Appointment
            If id Is Nothing OrElse TypeOf id Is DBNull Then Return Nothing
            For Each a In AllAppointments()
                If SameId(a.Id, id) Then Return a
            Next
            Return Nothing
        End Function

        Public Function CreateAppointment(type As AppointmentType) As Appointment
            Dim a As New Appointment(type)
            a.Owner = Me
            Return a
        End Function

        Friend Function FindPattern(recurrenceId As Guid) As Appointment
            For Each a In AllAppointments()
                If a.Type = AppointmentType.Pattern AndAlso a.RecurrenceInfo IsNot Nothing AndAlso a.RecurrenceInfo.Id = recurrenceId Then Return a
            Next
            Return Nothing
        End Function

        Friend Function ExceptionsOf(pattern As Appointment) As List(Of Appointment)
            Dim l As New List(Of Appointment)
            If pattern.RecurrenceInfo Is Nothing Then Return l
            For Each a In AllAppointments()
                If (a.Type = AppointmentType.ChangedOccurrence OrElse a.Type = AppointmentType.DeletedOccurrence) AndAlso a.RecurrenceInfo IsNot Nothing AndAlso a.RecurrenceInfo.Id = pattern.RecurrenceInfo.Id Then l.Add(a)
            Next
            Return l
        End Function
    End Class

    Public Class AppointmentBaseCollection
        Inherits Collection(Of Appointment)
    End Class

    Public Class AppointmentCollection
        Inherits AppointmentBaseCollection
    End Class

    ''' <summary>An appointment: its properties read from and write to the mapped columns of its row.</summary>
    Public Class Appointment
        Inherits BoundObject
        Implements IPersistentObject
        Private _pattern As Appointment
        Private _index As Integer
        Private _recurrence As RecurrenceInfo
        Private _reminders As ReminderCollection

        Friend Sub New(type As AppointmentType)
            If type <> AppointmentType.Normal Then Values("Type") = CInt(type)
            If type = AppointmentType.Pattern Then
                _recurrence = New RecurrenceInfo(Me)
                _recurrence.SetStartSilently(Date.Today)
                Values("RecurrenceInfo") = _recurrence.ToXml()
            End If
            Values("Start") = Date.Today
            Values("End") = Date.Today.AddMinutes(30)
        End Sub

        ''' <summary>An occurrence of a pattern: a copy of the pattern's values at another time, without a row.</summary>
        Friend Shared Function CreateOccurrence(pattern As Appointment, index As Integer, start As Date) As Appointment
            Dim o As New Appointment(AppointmentType.Normal)
            o._pattern = pattern
            o._index = index
            o.Owner = pattern.Owner
            o.Values("Start") = start
            o.Values("End") = start + pattern.Duration
            o.Values("Type") = CInt(AppointmentType.Occurrence)
            Return o
        End Function

        Private ReadOnly Property Storage As AppointmentStorage
            Get
                Return TryCast(Owner, AppointmentStorage)
            End Get
        End Property

        Friend Overrides Function GetValue(prop As String) As Object
            If _pattern IsNot Nothing AndAlso Row Is Nothing AndAlso prop <> "Start" AndAlso prop <> "End" AndAlso prop <> "Type" Then Return _pattern.GetValue(prop)
            Return MyBase.GetValue(prop)
        End Function

        ''' <summary>Changing an occurrence makes it a changed occurrence with its own row.</summary>
        Friend Overrides Sub SetValue(prop As String, value As Object)
            If _pattern IsNot Nothing AndAlso Row Is Nothing AndAlso Type = AppointmentType.Occurrence Then MakeException(AppointmentType.ChangedOccurrence)
            MyBase.SetValue(prop, value)
        End Sub

        Private Sub MakeException(type As AppointmentType)
            Dim start As Date = Me.Start, [end] As Date = Me.End
            For Each k In _pattern.Values.Keys.ToList()
                If Not Values.ContainsKey(k) Then Values(k) = _pattern.Values(k)
            Next
            For Each p In New String() {"Subject", "Description", "Location", "AllDay", "Label", "Status", "ResourceId"}
                Values(p) = _pattern.GetValue(p)
            Next
            For Each m In _pattern.Owner.CustomFieldMappings
                Values("CF:" & m.Name) = _pattern.GetValue("CF:" & m.Name)
            Next
            Values("Start") = start
            Values("End") = [end]
            Values("Type") = CInt(type)
            _recurrence = New RecurrenceInfo(Me) With {.IdValue = _pattern.RecurrenceInfo.Id, .Index = _index}
            Values("RecurrenceInfo") = _recurrence.ToXml()
            Values("ReminderInfo") = Nothing
            Dim p0 = _pattern
            _pattern = Nothing
            p0.Owner.AddRow(Me)
            _pattern = p0
        End Sub

        Public ReadOnly Property Id As Object Implements IPersistentObject.Id
            Get
                Return GetValue("AppointmentId")
            End Get
        End Property

        Private ReadOnly Property IPersistentObject_CustomFields As CustomFieldCollection Implements IPersistentObject.CustomFields
            Get
                Return CustomFields
            End Get
        End Property

        Public Property Subject As String
            Get
                Return Convert.ToString(GetValue("Subject"))
            End Get
            Set(value As String)
                SetValue("Subject", value)
            End Set
        End Property

        Public Property Description As String
            Get
                Return Convert.ToString(GetValue("Description"))
            End Get
            Set(value As String)
                SetValue("Description", value)
            End Set
        End Property

        Public Property Location As String
            Get
                Return Convert.ToString(GetValue("Location"))
            End Get
            Set(value As String)
                SetValue("Location", value)
            End Set
        End Property

        Public Property Start As Date
            Get
                Dim v = GetValue("Start")
                Return If(v Is Nothing, Date.MinValue, CDate(v))
            End Get
            Set(value As Date)
                SetValue("Start", value)
                If Type = AppointmentType.Pattern AndAlso RecurrenceInfo IsNot Nothing AndAlso RecurrenceInfo.Start <> value Then RecurrenceInfo.Start = value
            End Set
        End Property

        Public Property [End] As Date
            Get
                Dim v = GetValue("End")
                Return If(v Is Nothing, Start, CDate(v))
            End Get
            Set(value As Date)
                SetValue("End", value)
            End Set
        End Property

        Public Property Duration As TimeSpan
            Get
                Return [End] - Start
            End Get
            Set(value As TimeSpan)
                [End] = Start + value
            End Set
        End Property

        Public Property AllDay As Boolean
            Get
                Dim v = GetValue("AllDay")
                Return v IsNot Nothing AndAlso CBool(v)
            End Get
            Set(value As Boolean)
                SetValue("AllDay", value)
            End Set
        End Property

        ''' <summary>The id of the label (appointment type).</summary>
        Public Property LabelKey As Object
            Get
                Dim v = GetValue("Label")
                Return If(v, 0)
            End Get
            Set(value As Object)
                SetValue("Label", value)
            End Set
        End Property

        Public Property LabelId As Integer
            Get
                Dim n As Integer
                Integer.TryParse(Convert.ToString(LabelKey, CultureInfo.InvariantCulture), n)
                Return n
            End Get
            Set(value As Integer)
                LabelKey = value
            End Set
        End Property

        Public Property StatusKey As Object
            Get
                Dim v = GetValue("Status")
                Return If(v, 0)
            End Get
            Set(value As Object)
                SetValue("Status", value)
            End Set
        End Property

        Public Property StatusId As Integer
            Get
                Dim n As Integer
                Integer.TryParse(Convert.ToString(StatusKey, CultureInfo.InvariantCulture), n)
                Return n
            End Get
            Set(value As Integer)
                StatusKey = value
            End Set
        End Property

        ''' <summary>The resource's id, or EmptyResourceId.Id when the appointment has none.</summary>
        Public Property ResourceId As Object
            Get
                Dim v = GetValue("ResourceId")
                If v Is Nothing OrElse (TypeOf v Is String AndAlso CStr(v) = "") Then Return EmptyResourceId.Id
                Return v
            End Get
            Set(value As Object)
                SetValue("ResourceId", value)
            End Set
        End Property

        Public Property Type As AppointmentType
            Get
                Dim v = GetValue("Type")
                Return If(v Is Nothing, AppointmentType.Normal, CType(CInt(v), AppointmentType))
            End Get
            Set(value As AppointmentType)
                If value = Type Then Return
                If value = AppointmentType.Pattern Then
                    _recurrence = New RecurrenceInfo(Me)
                    _recurrence.SetStartSilently(Start)
                    SetValue("Type", CInt(value))
                    SetValue("RecurrenceInfo", _recurrence.ToXml())
                ElseIf value = AppointmentType.Normal Then
                    If Storage IsNot Nothing AndAlso Me.Type = AppointmentType.Pattern Then
                        For Each ex In Storage.ExceptionsOf(Me)
                            Storage.DeleteRow(ex)
                        Next
                    End If
                    _recurrence = Nothing
                    SetValue("Type", CInt(value))
                    SetValue("RecurrenceInfo", Nothing)
                Else
                    SetValue("Type", CInt(value))
                End If
            End Set
        End Property

        Public ReadOnly Property IsRecurring As Boolean
            Get
                Return Type <> AppointmentType.Normal
            End Get
        End Property

        Public ReadOnly Property IsException As Boolean
            Get
                Return Type = AppointmentType.ChangedOccurrence OrElse Type = AppointmentType.DeletedOccurrence
            End Get
        End Property

        ''' <summary>The pattern of an occurrence or exception.</summary>
        Public ReadOnly Property RecurrencePattern As Appointment
            Get
                If _pattern IsNot Nothing Then Return _pattern
                If IsException AndAlso Storage IsNot Nothing AndAlso RecurrenceInfo IsNot Nothing Then Return Storage.FindPattern(RecurrenceInfo.Id)
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property RecurrenceIndex As Integer
            Get
                If _pattern IsNot Nothing Then Return _index
                If IsException AndAlso RecurrenceInfo IsNot Nothing Then Return RecurrenceInfo.Index
                Return -1
            End Get
        End Property

        ''' <summary>The rule of a pattern (Nothing for a plain appointment); its changes are written back at once.</summary>
        Public ReadOnly Property RecurrenceInfo As RecurrenceInfo
            Get
                If _pattern IsNot Nothing AndAlso Row Is Nothing Then Return _pattern.RecurrenceInfo
                Dim xml = Convert.ToString(GetValue("RecurrenceInfo"))
                If xml = "" Then
                    If Type = AppointmentType.Pattern Then
                        _recurrence = New RecurrenceInfo(Me)
                        _recurrence.SetStartSilently(Start)
                        Return _recurrence
                    End If
                    Return Nothing
                End If
                If _recurrence Is Nothing OrElse _recurrence.LastXml <> xml Then _recurrence = RecurrenceInfo.FromXml(Me, xml)
                Return _recurrence
            End Get
        End Property

        Friend Sub WriteRecurrence(r As RecurrenceInfo)
            SetValue("RecurrenceInfo", r.ToXml())
        End Sub

        ''' <summary>The reminders of the appointment (at most one is used).</summary>
        Public ReadOnly Property Reminders As ReminderCollection
            Get
                Dim xml = Convert.ToString(GetValue("ReminderInfo"))
                If _reminders Is Nothing OrElse _reminders.LastXml <> xml Then _reminders = ReminderCollection.FromXml(Me, xml)
                Return _reminders
            End Get
        End Property

        Public Property HasReminder As Boolean
            Get
                Return Reminders.Count > 0
            End Get
            Set(value As Boolean)
                If value = HasReminder Then Return
                If value Then
                    Dim r As New Reminder(Me) With {.TimeBeforeStartValue = TimeSpan.FromMinutes(15)}
                    r.AlertTimeValue = Start - r.TimeBeforeStartValue
                    Reminders.Add(r)
                Else
                    Reminders.Clear()
                End If
                WriteReminders()
            End Set
        End Property

        Public ReadOnly Property Reminder As Reminder
            Get
                Return If(Reminders.Count > 0, Reminders(0), Nothing)
            End Get
        End Property

        Friend Sub WriteReminders()
            Dim xml = _reminders.ToXml()
            _reminders.LastXml = If(xml, "")
            SetValue("ReminderInfo", xml)
        End Sub

        ''' <summary>The row (or other source object) the appointment is stored in.</summary>
        Public Function GetSourceObject(storage As SchedulerDataStorage) As Object
            Return Row
        End Function

        Public Function GetRow(storage As SchedulerDataStorage) As Object
            Return Row
        End Function

        Friend ReadOnly Property IsInStorage As Boolean
            Get
                Return Row IsNot Nothing OrElse (Owner IsNot Nothing AndAlso Owner.Unbound.Contains(Me))
            End Get
        End Property

        ''' <summary>Deletes the appointment after the storage's AppointmentDeleting; an occurrence, changed or not, becomes a deleted occurrence.</summary>
        Public Sub Delete() Implements IPersistentObject.Delete
            Dim st = Storage
            If st Is Nothing Then Return
            If st.OwnerStorage IsNot Nothing AndAlso Not st.OwnerStorage.RaiseAppointmentDeleting(Me) Then Return
            If Type = AppointmentType.Occurrence AndAlso _pattern IsNot Nothing Then
                MakeException(AppointmentType.DeletedOccurrence)
                Return
            End If
            If Type = AppointmentType.ChangedOccurrence Then
                Type = AppointmentType.DeletedOccurrence
                Return
            End If
            If Type = AppointmentType.Pattern Then
                For Each ex In st.ExceptionsOf(Me)
                    st.DeleteRow(ex)
                Next
            End If
            st.DeleteRow(Me)
        End Sub

        ''' <summary>The occurrences (and changed occurrences) of a pattern that touch [from, to).</summary>
        Friend Function GetOccurrences(from As Date, [to] As Date) As List(Of Appointment)
            Dim result As New List(Of Appointment)
            Dim ri = RecurrenceInfo
            If ri Is Nothing OrElse Storage Is Nothing Then Return result
            Dim exceptions As New Dictionary(Of Integer, Appointment)
            For Each ex In Storage.ExceptionsOf(Me)
                exceptions(ex.RecurrenceInfo.Index) = ex
            Next
            Dim dur = Duration
            Dim i = 0
            For Each s In ri.Starts(Start, [to])
                If s + dur > from OrElse (dur = TimeSpan.Zero AndAlso s >= from) Then
                    Dim ex As Appointment = Nothing
                    If exceptions.TryGetValue(i, ex) Then
                        If ex.Type = AppointmentType.ChangedOccurrence Then result.Add(ex)
                    Else
                        result.Add(CreateOccurrence(Me, i, s))
                    End If
                End If
                i += 1
            Next
            Return result
        End Function

        Public Overrides Function ToString() As String
            Return Subject
        End Function
    End Class

    Public Enum RecurrenceType
        Daily = 0
        Weekly = 1
        Monthly = 2
        Yearly = 3
        Minutely = 4
        Hourly = 5
    End Enum

    Public Enum RecurrenceRange
        NoEndDate = 0
        OccurrenceCount = 1
        EndByDate = 2
    End Enum

    Public Enum WeekOfMonth
        None = 0
        First = 1
        Second = 2
        Third = 3
        Fourth = 4
        Last = 5
    End Enum

    ''' <summary>The rule of a recurring appointment, kept as XML in the appointment's RecurrenceInfo column.</summary>
    Public Class RecurrenceInfo
        Private ReadOnly _owner As Appointment
        Friend IdValue As Guid = Guid.NewGuid()
        Friend Index As Integer = -1
        Friend LastXml As String = ""
        Private _type As RecurrenceType = RecurrenceType.Daily
        Private _start As Date = Date.Today
        Private _end As Date = Date.Today
        Private _range As RecurrenceRange = RecurrenceRange.NoEndDate
        Private _count As Integer = 10
        Private _periodicity As Integer = 1
        Private _weekDays As WeekDays = WeekDays.Monday
        Private _dayNumber As Integer = 1
        Private _month As Integer = 1
        Private _weekOfMonth As WeekOfMonth = WeekOfMonth.None

        Friend Sub New(owner As Appointment)
            _owner = owner
        End Sub

        Private Sub Changed()
            If _owner IsNot Nothing Then _owner.WriteRecurrence(Me)
        End Sub

        Friend Sub SetStartSilently(d As Date)
            _start = d
            _end = d
            _weekDays = DayToWeekDays(d.DayOfWeek)
            _dayNumber = d.Day
            _month = d.Month
        End Sub

        Public ReadOnly Property Id As Guid
            Get
                Return IdValue
            End Get
        End Property

        Public Property Type As RecurrenceType
            Get
                Return _type
            End Get
            Set(value As RecurrenceType)
                _type = value : Changed()
            End Set
        End Property
        Public Property Start As Date
            Get
                Return _start
            End Get
            Set(value As Date)
                _start = value : Changed()
            End Set
        End Property
        Public Property [End] As Date
            Get
                Return _end
            End Get
            Set(value As Date)
                _end = value : Changed()
            End Set
        End Property
        Public Property Range As RecurrenceRange
            Get
                Return _range
            End Get
            Set(value As RecurrenceRange)
                _range = value : Changed()
            End Set
        End Property
        Public Property OccurrenceCount As Integer
            Get
                Return _count
            End Get
            Set(value As Integer)
                _count = value : Changed()
            End Set
        End Property
        Public Property Periodicity As Integer
            Get
                Return _periodicity
            End Get
            Set(value As Integer)
                _periodicity = Math.Max(1, value) : Changed()
            End Set
        End Property
        Public Property WeekDays As WeekDays
            Get
                Return _weekDays
            End Get
            Set(value As WeekDays)
                _weekDays = value : Changed()
            End Set
        End Property
        Public Property DayNumber As Integer
            Get
                Return _dayNumber
            End Get
            Set(value As Integer)
                _dayNumber = value : Changed()
            End Set
        End Property
        Public Property Month As Integer
            Get
                Return _month
            End Get
            Set(value As Integer)
                _month = value : Changed()
            End Set
        End Property
        Public Property WeekOfMonth As WeekOfMonth
            Get
                Return _weekOfMonth
            End Get
            Set(value As WeekOfMonth)
                _weekOfMonth = value : Changed()
            End Set
        End Property

        Friend Shared Function DayToWeekDays(d As DayOfWeek) As WeekDays
            Return CType(1 << CInt(d), WeekDays)
        End Function

        Friend Function ToXml() As String
            Dim x As New XElement("RecurrenceInfo", New XAttribute("Id", IdValue.ToString()))
            If Index >= 0 Then
                x.Add(New XAttribute("Index", Index))
            Else
                x.Add(New XAttribute("Type", CInt(_type)), New XAttribute("Start", _start.ToString("o")), New XAttribute("End", _end.ToString("o")),
                      New XAttribute("Range", CInt(_range)), New XAttribute("OccurrenceCount", _count), New XAttribute("Periodicity", _periodicity),
                      New XAttribute("WeekDays", CInt(_weekDays)), New XAttribute("DayNumber", _dayNumber), New XAttribute("Month", _month),
                      New XAttribute("WeekOfMonth", CInt(_weekOfMonth)))
            End If
            LastXml = x.ToString(SaveOptions.DisableFormatting)
            Return LastXml
        End Function

        Friend Shared Function FromXml(owner As Appointment, xml As String) As RecurrenceInfo
            Dim r As New RecurrenceInfo(owner)
            r.LastXml = xml
            Try
                Dim x = XElement.Parse(xml)
                Dim a = Function(n As String) If(x.Attribute(n) Is Nothing, Nothing, x.Attribute(n).Value)
                If a("Id") IsNot Nothing Then r.IdValue = Guid.Parse(a("Id"))
                If a("Index") IsNot Nothing Then r.Index = CInt(a("Index"))
                If a("Type") IsNot Nothing Then r._type = CType(CInt(a("Type")), RecurrenceType)
                If a("Start") IsNot Nothing Then r._start = Date.Parse(a("Start"), CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind)
                If a("End") IsNot Nothing Then r._end = Date.Parse(a("End"), CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind)
                If a("Range") IsNot Nothing Then r._range = CType(CInt(a("Range")), RecurrenceRange)
                If a("OccurrenceCount") IsNot Nothing Then r._count = CInt(a("OccurrenceCount"))
                If a("Periodicity") IsNot Nothing Then r._periodicity = Math.Max(1, CInt(a("Periodicity")))
                If a("WeekDays") IsNot Nothing Then r._weekDays = CType(CInt(a("WeekDays")), WeekDays)
                If a("DayNumber") IsNot Nothing Then r._dayNumber = CInt(a("DayNumber"))
                If a("Month") IsNot Nothing Then r._month = CInt(a("Month"))
                If a("WeekOfMonth") IsNot Nothing Then r._weekOfMonth = CType(CInt(a("WeekOfMonth")), WeekOfMonth)
            Catch ex As Exception
                ' A rule that cannot be read yields no occurrences beyond the first.
                r._range = RecurrenceRange.OccurrenceCount
                r._count = 1
            End Try
            Return r
        End Function

        ''' <summary>The start times of the occurrences from the pattern's start up to (not including) [to].</summary>
        Friend Iterator Function Starts(patternStart As Date, [to] As Date) As IEnumerable(Of Date)
            Dim time = patternStart.TimeOfDay
            Dim first = If(_start = Date.MinValue, patternStart.Date, _start.Date)
            Dim n = 0
            Dim limit = If(_range = RecurrenceRange.EndByDate, _end.Date.AddDays(1), Date.MaxValue.Date)
            Dim guard = 0
            Dim d = first
            While d < [to] AndAlso d < limit AndAlso guard < 100000
                guard += 1
                Dim candidates As New List(Of Date)
                Select Case _type
                    Case RecurrenceType.Daily
                        candidates.Add(d)
                        d = d.AddDays(_periodicity)
                    Case RecurrenceType.Weekly
                        Dim weekStart = d.AddDays(-((7 + d.DayOfWeek - DayOfWeek.Monday) Mod 7))
                        For k = 0 To 6
                            Dim day = weekStart.AddDays(k)
                            If day >= first AndAlso (_weekDays And DayToWeekDays(day.DayOfWeek)) <> 0 Then candidates.Add(day)
                        Next
                        d = weekStart.AddDays(7 * _periodicity)
                    Case RecurrenceType.Monthly
                        Dim m As New Date(d.Year, d.Month, 1)
                        Dim day = DayInMonth(m.Year, m.Month)
                        If day >= first Then candidates.Add(day)
                        d = m.AddMonths(_periodicity)
                    Case RecurrenceType.Yearly
                        Dim y = d.Year
                        Dim day = If(_weekOfMonth = WeekOfMonth.None, New Date(y, _month, Math.Min(_dayNumber, Date.DaysInMonth(y, _month))), DayInMonth(y, _month))
                        If day >= first Then candidates.Add(day)
                        d = New Date(y + _periodicity, 1, 1)
                    ' Minutely and Hourly rules step one whole day per occurrence here, at the
                    ' pattern's time of day, and ignore Periodicity; in DevExpress such rules
                    ' repeat every Periodicity minutes or hours.
                    Case Else
                        candidates.Add(d)
                        d = d.AddDays(1)
                End Select
                For Each c In candidates
                    If c >= limit Then Exit While
                    If _range = RecurrenceRange.OccurrenceCount AndAlso n >= _count Then Exit While
                    Dim s = c + time
                    If s >= [to] Then Exit While
                    n += 1
                    Yield s
                Next
            End While
        End Function

        Private Function DayInMonth(year As Integer, month As Integer) As Date
            If _weekOfMonth = WeekOfMonth.None Then Return New Date(year, month, Math.Min(Math.Max(1, _dayNumber), Date.DaysInMonth(year, month)))
            Dim days As New List(Of Date)
            For k = 1 To Date.DaysInMonth(year, month)
                Dim dd As New Date(year, month, k)
                If (_weekDays And DayToWeekDays(dd.DayOfWeek)) <> 0 Then days.Add(dd)
            Next
            If days.Count = 0 Then Return New Date(year, month, 1)
            If _weekOfMonth = WeekOfMonth.Last Then Return days(days.Count - 1)
            Return days(Math.Min(CInt(_weekOfMonth) - 1, days.Count - 1))
        End Function
    End Class

    ''' <summary>A reminder of an appointment: it is due at AlertTime (start less TimeBeforeStart).</summary>
    Public Class Reminder
        Friend ReadOnly Owner As Appointment
        Friend TimeBeforeStartValue As TimeSpan
        Friend AlertTimeValue As Date
        Friend Sub New(owner As Appointment)
            Me.Owner = owner
        End Sub
        Public ReadOnly Property Appointment As Appointment
            Get
                Return Owner
            End Get
        End Property
        Public Property TimeBeforeStart As TimeSpan
            Get
                Return TimeBeforeStartValue
            End Get
            Set(value As TimeSpan)
                TimeBeforeStartValue = value
                AlertTimeValue = Owner.Start - value
                Owner.WriteReminders()
            End Set
        End Property
        Public Property AlertTime As Date
            Get
                Return AlertTimeValue
            End Get
            Set(value As Date)
                AlertTimeValue = value
                Owner.WriteReminders()
            End Set
        End Property
        ''' <summary>Ends the reminder; for a series it moves on to the next occurrence.</summary>
        Public Sub Dismiss()
            If Owner.Type = AppointmentType.Pattern Then
                Dim nextOcc = Owner.GetOccurrences(Date.Now.Add(TimeBeforeStartValue).AddSeconds(1), Date.Now.AddYears(5)).
                    Where(Function(o) o.Start > AlertTimeValue + TimeBeforeStartValue).OrderBy(Function(o) o.Start).FirstOrDefault()
                If nextOcc IsNot Nothing Then
                    AlertTime = nextOcc.Start - TimeBeforeStartValue
                    Return
                End If
            End If
            Owner.Reminders.Remove(Me)
            Owner.WriteReminders()
        End Sub
        Public Sub Snooze(span As TimeSpan)
            AlertTime = Date.Now + span
        End Sub
    End Class

    Public Class ReminderCollection
        Inherits Collection(Of Reminder)
        Friend LastXml As String = ""
        Private _owner As Appointment

        Friend Shared Function FromXml(owner As Appointment, xml As String) As ReminderCollection
            Dim c As New ReminderCollection With {._owner = owner, .LastXml = If(xml, "")}
            If String.IsNullOrEmpty(xml) Then Return c
            Try
                For Each x In XElement.Parse(xml).Elements("Reminder")
                    Dim r As New Reminder(owner)
                    r.TimeBeforeStartValue = TimeSpan.Parse(x.Attribute("TimeBeforeStart").Value, CultureInfo.InvariantCulture)
                    r.AlertTimeValue = Date.Parse(x.Attribute("AlertTime").Value, CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind)
                    c.Add(r)
                Next
            Catch ex As Exception
            End Try
            Return c
        End Function

        Friend Function ToXml() As String
            If Count = 0 Then Return Nothing
            Dim x As New XElement("Reminders")
            For Each r In Me
                x.Add(New XElement("Reminder", New XAttribute("TimeBeforeStart", r.TimeBeforeStartValue.ToString("c")), New XAttribute("AlertTime", r.AlertTimeValue.ToString("o"))))
            Next
            Return x.ToString(SaveOptions.DisableFormatting)
        End Function
    End Class

    '------------------------------------------------------------ resources, labels, statuses

    Public Class ResourceStorage
        Inherits BoundStorage
        Private _filter As String
        Public ReadOnly Property Mappings As New ResourceMappingInfo
        Friend Overrides ReadOnly Property MappingInfoBase As MappingInfo
            Get
                Return Mappings
            End Get
        End Property
        Friend Overrides Function CreateObject() As BoundObject
            Return New Resource()
        End Function

        ''' <summary>The data storage this resource storage belongs to.</summary>
        Public Shadows ReadOnly Property Storage As SchedulerDataStorage
            Get
                Return OwnerStorage
            End Get
        End Property

        Friend Function AllResources() As List(Of Resource)
            Return ListObjects().Cast(Of Resource).ToList()
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return ListObjects().Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Resource
            Get
                Return CType(ListObjects()(index), Resource)
            End Get
        End Property

        Public ReadOnly Property Items As List(Of Resource)
            Get
                Return AllResources()
            End Get
        End Property

        Public Function GetResourceById(id As Object) As Resource
            Dim r = TryCast(FindById(id), Resource)
            Return If(r, Resource.Empty)
        End Function

        Public Function Add(r As Resource) As Integer
            AddRow(r)
            Return Count - 1
        End Function

        ''' <summary>A filter over the resources' Id and Caption, for example "Caption='Anna'"; Nothing shows all.</summary>
        Public Property Filter As String
            Get
                Return _filter
            End Get
            Set(value As String)
                _filter = value
                OnObjectChanged()
            End Set
        End Property

        ''' <summary>The resources the filter leaves and whose Visible is set.</summary>
        Friend Function ShownResources() As List(Of Resource)
            Dim all = AllResources()
            Dim passing As List(Of Resource) = all
            If Not String.IsNullOrEmpty(_filter) Then
                Dim t As New DataTable()
                t.Columns.Add("Id", GetType(String))
                t.Columns.Add("Caption", GetType(String))
                For Each r In all
                    t.Rows.Add(Convert.ToString(r.Id, CultureInfo.InvariantCulture), r.Caption)
                Next
                Dim keep As New HashSet(Of Integer)
                Try
                    For Each dr In t.Select(_filter)
                        keep.Add(t.Rows.IndexOf(dr))
                    Next
                Catch ex As Exception
                End Try
                passing = all.Where(Function(r, i) keep.Contains(i)).ToList()
            End If
            Return passing.Where(Function(r) r.Visible).ToList()
        End Function
    End Class

    Public Class Resource
        Inherits BoundObject
        Implements IPersistentObject
        Private _visible As Boolean = True
        Friend Shared ReadOnly Property Empty As Resource
            Get
                Return New Resource() With {.IsEmptyResource = True}
            End Get
        End Property
        Friend IsEmptyResource As Boolean

        Public ReadOnly Property Id As Object Implements IPersistentObject.Id
            Get
                If IsEmptyResource Then Return EmptyResourceId.Id
                Return GetValue("Id")
            End Get
        End Property
        Public Property Caption As String
            Get
                Return Convert.ToString(GetValue("Caption"))
            End Get
            Set(value As String)
                SetValue("Caption", value)
            End Set
        End Property
        Public Property Color As Color
            Get
                Return ToColor(GetValue("Color"))
            End Get
            Set(value As Color)
                SetValue("Color", FromColor(value, If(Owner Is Nothing, DXColorSavingType.OleColor, Owner.ColorSaving)))
            End Set
        End Property
        ''' <summary>The picture of the resource (the Image mapping), Nothing when it has none or the mapping is cleared.</summary>
        Public ReadOnly Property Image As Image
            Get
                Dim o = GetValue("Image")
                If TypeOf o Is Image Then Return CType(o, Image)
                Dim b = TryCast(o, Byte())
                If b Is Nothing OrElse b.Length = 0 Then Return Nothing
                Try
                    Return Image.FromStream(New IO.MemoryStream(b))
                Catch ex As Exception
                    Return Nothing
                End Try
            End Get
        End Property
        ''' <summary>Whether the resource is shown in the scheduler (kept in memory).</summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If _visible = value Then Return
                _visible = value
                If Owner IsNot Nothing Then Owner.OnObjectChanged()
            End Set
        End Property
        Public Function GetColor() As Color
            Return Color
        End Function
        Public Sub SetColor(c As Color)
            Color = c
        End Sub
        Private ReadOnly Property IPersistentObject_CustomFields As CustomFieldCollection Implements IPersistentObject.CustomFields
            Get
                Return CustomFields
            End Get
        End Property
        Public Sub Delete() Implements IPersistentObject.Delete
            If Owner IsNot Nothing Then Owner.DeleteRow(Me)
        End Sub
        Public Overrides Function ToString() As String
            Return Caption
        End Function
    End Class

    Public Module ResourceExtension
        Public Function GetColor(resource As Resource) As Color
            If resource Is Nothing Then Return Color.Empty
            Return resource.Color
        End Function
        Public Sub SetColor(resource As Resource, color As Color)
            If resource IsNot Nothing Then resource.Color = color
        End Sub
    End Module

    Public Class AppointmentLabel
        Inherits BoundObject
        Public ReadOnly Property Id As Object
            Get
                Return GetValue("Id")
            End Get
        End Property
        Public Property DisplayName As String
            Get
                Return Convert.ToString(GetValue("DisplayName"))
            End Get
            Set(value As String)
                SetValue("DisplayName", value)
            End Set
        End Property
        Public Property MenuCaption As String
            Get
                Dim s = Convert.ToString(GetValue("MenuCaption"))
                Return If(s = "", DisplayName, s)
            End Get
            Set(value As String)
                SetValue("MenuCaption", value)
            End Set
        End Property
        Public Property Color As Color
            Get
                Return ToColor(GetValue("Color"))
            End Get
            Set(value As Color)
                SetValue("Color", FromColor(value, If(Owner Is Nothing, DXColorSavingType.OleColor, Owner.ColorSaving)))
            End Set
        End Property
        Public Function GetColor() As Color
            Return Color
        End Function
        Public Sub SetColor(c As Color)
            Color = c
        End Sub
        Public Overrides Function ToString() As String
            Return DisplayName
        End Function
    End Class

    Public Class AppointmentStatus
        Inherits AppointmentLabel
        Public ReadOnly Property Brush As Brush
            Get
                Return New SolidBrush(Color)
            End Get
        End Property
    End Class

    ''' <summary>Labels and statuses: items of type T over the source, by index or by id.</summary>
    Public MustInherit Class ItemStorage(Of T As {BoundObject, New}, TMapping As {MappingInfo, New})
        Inherits BoundStorage
        Public ReadOnly Property Mappings As New TMapping
        Friend Overrides ReadOnly Property MappingInfoBase As MappingInfo
            Get
                Return Mappings
            End Get
        End Property
        Friend Overrides Function CreateObject() As BoundObject
            Return New T()
        End Function
        Public ReadOnly Property Count As Integer
            Get
                Return ListObjects().Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As T
            Get
                Return CType(ListObjects()(index), T)
            End Get
        End Property
        Public Function GetById(id As Object) As T
            Return TryCast(FindById(id), T)
        End Function
        Public ReadOnly Property Items As List(Of T)
            Get
                Return ListObjects().Cast(Of T).ToList()
            End Get
        End Property
    End Class

    ''' <summary>
    ''' With no data source bound, this stub's label and status storages hold no items at all,
    ''' whereas DevExpress fills them with its default labels and statuses.
    ''' </summary>
    Public Class AppointmentLabelStorage
        Inherits ItemStorage(Of AppointmentLabel, AppointmentLabelMappingInfo)
    End Class

    Public Class AppointmentStatusStorage
        Inherits ItemStorage(Of AppointmentStatus, AppointmentStatusMappingInfo)
    End Class

    Public Class AppointmentDependencyStorage
        Public Property AutoReload As Boolean = True
    End Class

    '------------------------------------------------------------ the storage

    ''' <summary>The scheduler's data: appointments, resources, labels and statuses over their bound sources.</summary>
    Public Class SchedulerDataStorage
        Inherits Component
        Implements ISupportInitialize, ISchedulerStorageBase

        Public ReadOnly Property Appointments As New AppointmentStorage
        Public ReadOnly Property Resources As New ResourceStorage
        Public ReadOnly Property Labels As New AppointmentLabelStorage
        Public ReadOnly Property Statuses As New AppointmentStatusStorage
        Public ReadOnly Property AppointmentDependencies As New AppointmentDependencyStorage
        ''' <summary>
        ''' No time zone conversion happens anywhere in this stub, whatever this holds, so times are
        ''' stored and shown as given; in DevExpress, setting it turns on conversion of appointment
        ''' times between time zones.
        ''' </summary>
        Public Property EnableTimeZones As Boolean = True
        Public Event AppointmentDeleting As EventHandler(Of PersistentObjectCancelEventArgs)
        ''' <summary>Raised when any bound data or the resource filter/visibility changes.</summary>
        Friend Event DataChanged As EventHandler

        Public Sub New()
            Appointments.OwnerStorage = Me
            Resources.OwnerStorage = Me
            Labels.OwnerStorage = Me
            Statuses.OwnerStorage = Me
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Friend Sub OnDataChanged()
            RaiseEvent DataChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Raises AppointmentDeleting; False when a handler cancelled.</summary>
        Friend Function RaiseAppointmentDeleting(apt As Appointment) As Boolean
            Dim e As New PersistentObjectCancelEventArgs(apt)
            RaiseEvent AppointmentDeleting(Me, e)
            Return Not e.Cancel
        End Function

        Public Function CreateAppointment(type As AppointmentType) As Appointment
            Return Appointments.CreateAppointment(type)
        End Function

        Public Function CreateAppointment(type As AppointmentType, start As Date, [end] As Date, subject As String) As Appointment
            Dim a = Appointments.CreateAppointment(type)
            a.Start = start
            a.End = [end]
            a.Subject = subject
            Return a
        End Function

        ''' <summary>The appointments that touch [start, end): plain ones, exceptions and the occurrences of patterns.</summary>
        Public Function GetAppointments(start As Date, [end] As Date) As AppointmentBaseCollection
            Dim c As New AppointmentBaseCollection
            For Each a In Appointments.AllAppointments()
                Select Case a.Type
                    Case AppointmentType.Normal
                        If a.Start < [end] AndAlso (a.End > start OrElse (a.End = a.Start AndAlso a.Start >= start)) Then c.Add(a)
                    Case AppointmentType.Pattern
                        For Each o In a.GetOccurrences(start, [end])
                            If o.Start < [end] AndAlso (o.End > start OrElse o.Start >= start) Then c.Add(o)
                        Next
                End Select
            Next
            Return c
        End Function

        ''' <summary>Reloads the rows; a stored occurrence, or an exception whose pattern is missing, can't be loaded.</summary>
        Public Sub RefreshData() Implements ISchedulerStorageBase.RefreshData
            ' Nothing is re-read here, since every value is read from its row when asked; this
            ' stub only checks the appointments and raises DataChanged, where DevExpress reloads
            ' the storage from its data sources.
            For Each a In Appointments.AllAppointments()
                If a.Type = AppointmentType.Occurrence OrElse (a.IsException AndAlso a.RecurrencePattern Is Nothing) Then
                    Throw New Exception("Fehlerhafter Wiederholungstermin: " & Convert.ToString(a.Id))
                End If
            Next
            OnDataChanged()
        End Sub

        ''' <summary>
        ''' BeginUpdate does nothing in this stub, so every change made before EndUpdate still
        ''' raises DataChanged at once; in DevExpress it holds change notifications back until the
        ''' matching EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub
        Public Sub EndUpdate()
            OnDataChanged()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
