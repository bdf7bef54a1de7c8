' Stand-in for DevExpress.XtraTreeList (DevExpress WinForms, not to be had here): a TreeView whose nodes hold one value per column,
' built by AppendNode or from DataSource, with check boxes and the events raised on the user's check and on drawing.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Namespace DevExpress.XtraTreeList
    Public Enum DefaultNodeCheckBoxStyle
        [Default]
        Check
        Radio
    End Enum
    Public Enum NodeCheckBoxStyle
        [Default]
        None
        Check
        Radio
    End Enum

    Public Class TreeListOptionsBehavior
        Public Property PopulateServiceColumns As Boolean
        ''' <summary>
        ''' Editable is never read here, so node text cannot be edited in place, unlike DevExpress,
        ''' where cells are editable while this is True.
        ''' </summary>
        Public Property Editable As Boolean = True
    End Class
    Public Class TreeListOptionsLayout
        Public Property AddNewColumns As Boolean = True
    End Class
    Public Class TreeListOptionsSelection
        ''' <summary>
        ''' MultiSelect is never read here, and the TreeView selects one node at a time, unlike
        ''' DevExpress, which allows several selected nodes when this is True.
        ''' </summary>
        Public Property MultiSelect As Boolean
    End Class
    Public Class TreeListOptionsView
        Public Property CheckBoxStyle As DefaultNodeCheckBoxStyle
        ''' <summary>
        ''' ShowIndicator and ShowVertLines are never read here, while DevExpress hides the
        ''' indicator column and the vertical grid lines when they are False.
        ''' </summary>
        Public Property ShowIndicator As Boolean = True
        Public Property ShowRoot As Boolean = True
        Public Property ShowVertLines As Boolean = True
    End Class
    Public Class TreeListAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
    End Class

    Public Class NodeEventArgs
        Inherits EventArgs
        Public ReadOnly Property Node As TreeListNode
        Public Sub New(node As TreeListNode)
            Me.Node = node
        End Sub
    End Class
    Public Delegate Sub NodeEventHandler(sender As Object, e As NodeEventArgs)

    Public Class CheckNodeEventArgs
        Inherits NodeEventArgs
        Public ReadOnly Property PrevState As CheckState
        Public Property State As CheckState
        Public Property CanCheck As Boolean = True
        Public Sub New(node As TreeListNode, prevState As CheckState, state As CheckState)
            MyBase.New(node)
            Me.PrevState = prevState : Me.State = state
        End Sub
    End Class
    Public Delegate Sub CheckNodeEventHandler(sender As Object, e As CheckNodeEventArgs)

    Public Class GetCustomNodeCellStyleEventArgs
        Inherits NodeEventArgs
        Public ReadOnly Property Column As TreeListColumn
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub New(node As TreeListNode, column As TreeListColumn)
            MyBase.New(node)
            Me.Column = column
        End Sub
    End Class
    Public Delegate Sub GetCustomNodeCellStyleEventHandler(sender As Object, e As GetCustomNodeCellStyleEventArgs)

    Public Class CustomDrawNodeCellEventArgs
        Inherits NodeEventArgs
        Public ReadOnly Property Column As TreeListColumn
        Public ReadOnly Property Bounds As Rectangle
        Public ReadOnly Property Cache As DevExpress.Utils.Drawing.GraphicsCache
        Public ReadOnly Property Appearance As AppearanceObject
        Public Property CellText As String
        Public Property Handled As Boolean
        Public Sub New(node As TreeListNode, column As TreeListColumn, bounds As Rectangle, cache As DevExpress.Utils.Drawing.GraphicsCache, appearance As AppearanceObject, cellText As String)
            MyBase.New(node)
            Me.Column = column : Me.Bounds = bounds : Me.Cache = cache : Me.Appearance = appearance : Me.CellText = cellText
        End Sub
    End Class
    Public Delegate Sub CustomDrawNodeCellEventHandler(sender As Object, e As CustomDrawNodeCellEventArgs)

    Public Class TreeList
        Inherits TreeView
        Implements ISupportInitialize
        Private _dataSource As Object
        Private _liste As IBindingList
        ''' <summary>
        ''' Columns get no header panel and no cells of their own here. Only the text of the first
        ''' visible column is drawn as the node's text, while DevExpress shows one cell per visible
        ''' column under a header.
        ''' </summary>
        Public ReadOnly Property Columns As New TreeListColumnCollection
        Public ReadOnly Property Bands As New List(Of TreeListBand)
        Public ReadOnly Property Appearance As New TreeListAppearances
        Public ReadOnly Property OptionsBehavior As New TreeListOptionsBehavior
        Public ReadOnly Property OptionsLayout As New TreeListOptionsLayout
        Public ReadOnly Property OptionsSelection As New TreeListOptionsSelection
        Public ReadOnly Property OptionsView As New TreeListOptionsView
        Public Property KeyFieldName As String = ""
        Public Property ParentFieldName As String = ""
        Public Event BeforeCheckNode As CheckNodeEventHandler
        Public Event AfterCheckNode As NodeEventHandler
        Public Event NodeCellStyle As GetCustomNodeCellStyleEventHandler
        Public Event CustomDrawNodeCell As CustomDrawNodeCellEventHandler

        Public Sub New()
            DrawMode = TreeViewDrawMode.OwnerDrawText
            HideSelection = False
            FullRowSelect = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' The options are read only here, once, so changes to OptionsView after EndInit have
            ' no effect. Radio gives no boxes at all. DevExpress applies option changes at once
            ' and draws radio buttons for Radio.
            CheckBoxes = OptionsView.CheckBoxStyle = DefaultNodeCheckBoxStyle.Check
            ShowRootLines = OptionsView.ShowRoot
            Appearance.Row.ApplyTo(Me)
        End Sub

        Friend Function IndexOfField(fieldName As String) As Integer
            For i = 0 To Columns.Count - 1
                If String.Equals(Columns(i).FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        ''' <summary>The column whose value is the node's text: the first visible one.</summary>
        Friend ReadOnly Property DisplayColumn As TreeListColumn
            Get
                Dim shown = Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).FirstOrDefault()
                Return If(shown, Columns.FirstOrDefault())
            End Get
        End Property

        Public Function AppendNode(nodeData As Object, parentNode As TreeListNode) As TreeListNode
            Dim n As New TreeListNode(Me, TryCast(nodeData, Object()), Nothing)
            If parentNode Is Nothing Then Nodes.Add(n) Else parentNode.Nodes.Add(n)
            n.Text = n.DisplayText
            Return n
        End Function

        Public Sub ClearNodes()
            Nodes.Clear()
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                If _liste IsNot Nothing Then RemoveHandler _liste.ListChanged, AddressOf ListeGeaendert
                _dataSource = value
                _liste = TryCast(ListBindingHelper.GetList(value), IBindingList)
                If _liste IsNot Nothing Then AddHandler _liste.ListChanged, AddressOf ListeGeaendert
                LoadFromDataSource()
            End Set
        End Property

        ''' <summary>The nodes follow the bound list: rebuilt when rows come or go, redrawn when a row changes.</summary>
        Private Sub ListeGeaendert(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType = ListChangedType.ItemChanged Then Invalidate() Else LoadFromDataSource()
        End Sub

        ''' <summary>One node per row of the data source (under its parent where KeyFieldName/ParentFieldName are set).</summary>
        Private Sub LoadFromDataSource()
            BeginUpdate()
            Try
                Nodes.Clear()
                Dim list = ListBindingHelper.GetList(_dataSource)
                Dim items = TryCast(list, IEnumerable)
                If items Is Nothing Then Return
                Dim byKey As New Dictionary(Of String, TreeListNode)
                Dim pending As New List(Of TreeListNode)
                For Each item In items
                    Dim n As New TreeListNode(Me, Nothing, item)
                    n.Text = n.DisplayText
                    pending.Add(n)
                    If KeyFieldName <> "" Then byKey(CStr(n.GetValue(KeyFieldName) & "")) = n
                Next
                For Each n In pending
                    Dim parent As TreeListNode = Nothing
                    If ParentFieldName <> "" Then byKey.TryGetValue(CStr(n.GetValue(ParentFieldName) & ""), parent)
                    If parent Is Nothing OrElse parent Is n Then Nodes.Add(n) Else parent.Nodes.Add(n)
                Next
            Finally
                EndUpdate()
            End Try
        End Sub

        Public Overrides Sub Refresh()
            If _dataSource IsNot Nothing Then LoadFromDataSource()
            MyBase.Refresh()
        End Sub

        Public Function FindNodeByFieldValue(fieldName As String, value As Object) As TreeListNode
            Return FindIn(Nodes, fieldName, value)
        End Function

        Private Function FindIn(nodes As TreeNodeCollection, fieldName As String, value As Object) As TreeListNode
            For Each n As TreeListNode In nodes
                Dim v = n.GetValue(fieldName)
                If Object.Equals(v, value) OrElse (v IsNot Nothing AndAlso value IsNot Nothing AndAlso v.ToString() = value.ToString()) Then Return n
                Dim found = FindIn(n.Nodes, fieldName, value)
                If found IsNot Nothing Then Return found
            Next
            Return Nothing
        End Function

        Public Sub CollapseAllNodes()
            CollapseAll()
        End Sub

        ' The user's check raises BeforeCheckNode (state not yet changed) and AfterCheckNode; a change from code raises neither.
        Protected Overrides Sub OnBeforeCheck(e As TreeViewCancelEventArgs)
            MyBase.OnBeforeCheck(e)
            If e.Action = TreeViewAction.Unknown Then Return
            Dim n = TryCast(e.Node, TreeListNode)
            If n Is Nothing Then Return
            Dim prev = n.CheckState
            ' A State that a BeforeCheckNode handler sets is ignored here, because the TreeView
            ' just toggles its box. Only CanCheck is honoured, while DevExpress applies the
            ' handler's State.
            Dim args As New CheckNodeEventArgs(n, prev, If(prev = CheckState.Checked, CheckState.Unchecked, CheckState.Checked))
            RaiseEvent BeforeCheckNode(Me, args)
            e.Cancel = Not args.CanCheck
        End Sub

        Protected Overrides Sub OnAfterCheck(e As TreeViewEventArgs)
            MyBase.OnAfterCheck(e)
            Dim n = TryCast(e.Node, TreeListNode)
            If n Is Nothing Then Return
            n.SyncState()
            If e.Action <> TreeViewAction.Unknown Then RaiseEvent AfterCheckNode(Me, New NodeEventArgs(n))
        End Sub

        ''' <summary>Draws each node's text: NodeCellStyle gives its colours, CustomDrawNodeCell may draw it itself (Handled).</summary>
        Protected Overrides Sub OnDrawNode(e As DrawTreeNodeEventArgs)
            Dim n = TryCast(e.Node, TreeListNode)
            If n Is Nothing OrElse e.Bounds.IsEmpty Then
                e.DrawDefault = True
                MyBase.OnDrawNode(e)
                Return
            End If
            Dim col = DisplayColumn
            Dim style As New GetCustomNodeCellStyleEventArgs(n, col)
            Try
                RaiseEvent NodeCellStyle(Me, style)
            Catch
            End Try
            Dim app = style.Appearance
            If Not app.Options.UseFont Then app.Font = Font
            Dim bounds As New Rectangle(e.Bounds.X, e.Bounds.Y, Math.Max(e.Bounds.Width, ClientSize.Width - e.Bounds.X), e.Bounds.Height)
            Dim selected = (e.State And TreeNodeStates.Selected) <> 0
            Using cache As New DevExpress.Utils.Drawing.GraphicsCache(e.Graphics)
                Dim back = If(selected, SystemColors.Highlight, If(app.Options.UseBackColor AndAlso Not app.BackColor.IsEmpty, app.BackColor, BackColor))
                cache.FillRectangle(cache.GetSolidBrush(back), bounds)
                If selected Then app.ForeColor = SystemColors.HighlightText
                Dim draw As New CustomDrawNodeCellEventArgs(n, col, bounds, cache, app, n.DisplayText)
                RaiseEvent CustomDrawNodeCell(Me, draw)
                If Not draw.Handled Then
                    TextRenderer.DrawText(e.Graphics, draw.CellText, app.GetFont(), bounds, app.GetForeColor(), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
                End If
            End Using
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraTreeList.Columns
    Public Class TreeListOptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowMove As Boolean = True
        Public Property AllowMoveToCustomizationForm As Boolean = True
    End Class
    Public Class TreeListOptionsColumnFilter
        Public Property AllowAutoFilter As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property ShowEmptyDateFilter As Boolean = True
    End Class

    Public Class TreeListColumn
        Inherits Component
        Private _visibleIndex As Integer = -1
        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 50
        Public Property Visible As Boolean
        Public Property SortOrder As SortOrder
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property OptionsColumn As New TreeListOptionsColumn
        Public ReadOnly Property OptionsFilter As New TreeListOptionsColumnFilter
        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = value : Visible = value >= 0
            End Set
        End Property
    End Class

    Public Class TreeListColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of TreeListColumn)
        Public Sub AddRange(columns As TreeListColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub
        Default Public Overloads ReadOnly Property Item(fieldName As String) As TreeListColumn
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Public Class TreeListBand
        Inherits Component
        Public Property Name As String = ""
        Public Property Caption As String = ""
    End Class
End Namespace

Namespace DevExpress.XtraTreeList.Nodes
    ''' <summary>A node with one value per column of its tree list (or the data row it was made from).</summary>
    Public Class TreeListNode
        Inherits TreeNode
        Private ReadOnly _owner As TreeList
        Private ReadOnly _values As Object()
        Private ReadOnly _item As Object
        Private _indeterminate As Boolean
        ''' <summary>
        ''' ChildrenCheckBoxStyle is never read here, while DevExpress uses it to give the node's
        ''' children check boxes, radio buttons or none.
        ''' </summary>
        Public Property ChildrenCheckBoxStyle As NodeCheckBoxStyle

        Friend Sub New(owner As TreeList, values As Object(), item As Object)
            _owner = owner : _values = values : _item = item
        End Sub

        Public Function GetValue(fieldName As String) As Object
            If _item IsNot Nothing Then
                Dim pd = TypeDescriptor.GetProperties(_item).Find(fieldName, True)
                Return If(pd Is Nothing, Nothing, pd.GetValue(_item))
            End If
            Dim i = _owner.IndexOfField(fieldName)
            If _values Is Nothing OrElse i < 0 OrElse i >= _values.Length Then Return Nothing
            Return _values(i)
        End Function

        Public Function GetValue(column As TreeListColumn) As Object
            Return GetValue(column.FieldName)
        End Function

        Friend ReadOnly Property DisplayText As String
            Get
                Dim col = _owner.DisplayColumn
                Dim v = If(col Is Nothing, Nothing, GetValue(col.FieldName))
                Return If(v Is Nothing OrElse TypeOf v Is DBNull, "", v.ToString())
            End Get
        End Property

        Public ReadOnly Property ParentNode As TreeListNode
            Get
                Return TryCast(Parent, TreeListNode)
            End Get
        End Property

        Public Property Expanded As Boolean
            Get
                Return IsExpanded
            End Get
            Set(value As Boolean)
                If value Then Expand() Else Collapse()
            End Set
        End Property

        Public Shadows Property Checked As Boolean
            Get
                Return MyBase.Checked
            End Get
            Set(value As Boolean)
                _indeterminate = False
                MyBase.Checked = value
            End Set
        End Property

        Public Property CheckState As CheckState
            Get
                ' The TreeView has no third box state, so an Indeterminate node is drawn as
                ' checked here, where DevExpress draws a grayed box.
                If _indeterminate Then Return CheckState.Indeterminate
                Return If(MyBase.Checked, CheckState.Checked, CheckState.Unchecked)
            End Get
            Set(value As CheckState)
                MyBase.Checked = value <> CheckState.Unchecked
                _indeterminate = value = CheckState.Indeterminate
            End Set
        End Property

        Friend Sub SyncState()
            _indeterminate = False
        End Sub

        Public Sub CheckAll()
            SetAll(Nodes, True)
        End Sub
        Public Sub UncheckAll()
            SetAll(Nodes, False)
        End Sub
        Private Shared Sub SetAll(nodes As TreeNodeCollection, value As Boolean)
            For Each n As TreeListNode In nodes
                n.Checked = value
                SetAll(n.Nodes, value)
            Next
        End Sub
    End Class
End Namespace
