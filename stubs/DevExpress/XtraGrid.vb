' Stand-in for DevExpress.XtraGrid (DevExpress WinForms, not to be had here): GridControl hosts a DataGridView that shows and edits
' the rows of DataSource/DataMember through the columns of its GridView; row handles are the grid's row indexes.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid
    Public Class RepositoryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of RepositoryItem)
        Public Sub AddRange(items As RepositoryItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    Public Class ViewCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseView)
        Public Sub AddRange(views As BaseView())
            For Each v In views
                Add(v)
            Next
        End Sub
    End Class

    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize
        Friend ReadOnly Grid As New Tabelle With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .RowHeadersVisible = False, .BackgroundColor = SystemColors.Window,
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        Friend ReadOnly CaptionLabel As New Label With {.Dock = DockStyle.Top, .Visible = False, .TextAlign = ContentAlignment.MiddleCenter}
        ''' <summary>The new-item row (Mono's own new row of a bound DataGridView is faulty): a click adds a row.</summary>
        Friend ReadOnly NewItemRow As New Button With {.Dock = DockStyle.Bottom, .Visible = False, .Height = 22, .FlatStyle = FlatStyle.Flat,
            .TextAlign = ContentAlignment.MiddleLeft, .BackColor = SystemColors.Window, .ForeColor = SystemColors.GrayText}
        ''' <summary>The find panel: the typed text filters the view's rows.</summary>
        Friend ReadOnly FindBox As New TextBox With {.Dock = DockStyle.Top, .Visible = False}
        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _mainView As BaseView
        Private _initializing As Boolean
        Private _quelle As BindingSource
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection
        Public ReadOnly Property ViewCollection As New ViewCollection
        Public Property MenuManager As Object

        Public Sub New()
            Controls.Add(Grid)
            Controls.Add(CaptionLabel)
            Controls.Add(NewItemRow)
            Controls.Add(FindBox)
            AddHandler Grid.DataError, Sub(s, e) e.ThrowException = False
        End Sub

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                _mainView = value
                If value IsNot Nothing Then value.GridControl = Me
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value : Rebind()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "") : Rebind()
            End Set
        End Property

        Friend Sub Rebind()
            If _initializing Then Return
            Dim gv = TryCast(_mainView, GridView)
            If gv IsNot Nothing Then gv.BuildColumns()
            ' Mono's DataGridView shows no rows of a DataSet with a DataMember: it is bound to the member's table.
            Dim ds = TryCast(_dataSource, DataSet)
            Dim tabelle = If(ds Is Nothing OrElse Not ds.Tables.Contains(_dataMember), Nothing, ds.Tables(_dataMember))
            Grid.DataMember = If(tabelle Is Nothing, _dataMember, "")
            Grid.DataSource = If(tabelle, _dataSource)
            If _quelle IsNot Nothing Then RemoveHandler _quelle.ListChanged, AddressOf QuelleGeaendert
            _quelle = TryCast(_dataSource, BindingSource)
            If _quelle IsNot Nothing Then AddHandler _quelle.ListChanged, AddressOf QuelleGeaendert
        End Sub

        ''' <summary>A new row added to the bound BindingSource outside the grid (a navigator's "add") is focused and raises InitNewRow.</summary>
        Private Sub QuelleGeaendert(sender As Object, e As ListChangedEventArgs)
            Dim gv = TryCast(_mainView, GridView)
            If gv Is Nothing OrElse e.ListChangedType <> ListChangedType.ItemAdded OrElse e.NewIndex < 0 OrElse e.NewIndex >= _quelle.Count Then Return
            Dim neu = TryCast(_quelle(e.NewIndex), DataRowView)
            If neu IsNot Nothing AndAlso neu.IsNew Then gv.NeueZeile(_quelle, e.NewIndex)
        End Sub

        ''' <summary>The hosted DataGridView: Enter ends the edit of the current row and keeps it focused, as in a grid view; Escape closing the editor raises CellEndEdit once (Mono's grid raises none then).</summary>
        Friend Class Tabelle
            Inherits DataGridView
            Private _liste As CurrencyManager
            ''' <summary>The row opened by the new-item row and the values it was opened with.</summary>
            Friend NeueZeile As DataRow, NeueZeileWerte As Object()
            ''' <summary>A pending row of the new-item row in which the user changed no cell: it is dropped, not added.</summary>
            Friend Function Unberuehrt(neu As DataRowView) As Boolean
                Return neu.Row Is NeueZeile AndAlso neu.Row.ItemArray.SequenceEqual(NeueZeileWerte)
            End Function
            Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
                If e.KeyCode = Keys.Enter AndAlso IsCurrentCellInEditMode Then
                    If CommitEdit(DataGridViewDataErrorContexts.Commit) Then ZeileBeenden()
                    Return True
                End If
                Dim zelle = CurrentCellAddress, offen = IsCurrentCellInEditMode
                Dim erledigt = MyBase.ProcessDataGridViewKey(e)
                AktuelleAuswaehlen()
                If e.KeyCode = Keys.Enter AndAlso _liste IsNot Nothing Then _liste.EndCurrentEdit()
                If e.KeyCode = Keys.Escape AndAlso offen AndAlso Not IsCurrentCellInEditMode Then OnCellEndEdit(New DataGridViewCellEventArgs(zelle.X, zelle.Y))
                Return erledigt
            End Function
            ''' <summary>A value the cell refuses keeps its editor (Mono would end the row and lose the cell); a move to another row ends a pending new row first, and a move to another cell the edit of an existing row, as Enter does.</summary>
            Protected Overrides Function SetCurrentCellAddressCore(columnIndex As Integer, rowIndex As Integer, setAnchorCellAddress As Boolean, validateCurrentCell As Boolean, throughMouseClick As Boolean) As Boolean
                If IsCurrentCellInEditMode AndAlso Not CommitEdit(DataGridViewDataErrorContexts.CurrentCellChange) Then Return False
                Dim neu = If(_liste Is Nothing OrElse _liste.Position < 0 OrElse _liste.Position <> CurrentCellAddress.Y OrElse rowIndex < 0, Nothing, TryCast(_liste.Current, DataRowView))
                If neu IsNot Nothing AndAlso (neu.IsNew AndAlso rowIndex <> CurrentCellAddress.Y OrElse neu.IsEdit AndAlso Not neu.IsNew) Then
                    Dim ziel = TryCast(Rows(rowIndex).DataBoundItem, DataRowView)?.Row
                    EndEdit()
                    If Unberuehrt(neu) Then _liste.CancelCurrentEdit() Else _liste.EndCurrentEdit()
                    rowIndex = ZeileMit(ziel).Index
                End If
                Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
            End Function
            ''' <summary>Where ending the row left moved the row a click or key went to, Mono selects the row now at the index it asked for: the current row is selected instead.</summary>
            Private Sub AktuelleAuswaehlen()
                If MultiSelect OrElse CurrentRow Is Nothing OrElse CurrentRow.Selected Then Return
                ClearSelection()
                CurrentRow.Selected = True
            End Sub
            Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
                MyBase.OnMouseDown(e)
                AktuelleAuswaehlen()
            End Sub
            ''' <summary>An existing row holds the values typed into it until its edit ends (Enter, a move to another cell, leaving the grid), so a sorted list moves it only then.</summary>
            Protected Overrides Sub OnCellBeginEdit(e As DataGridViewCellCancelEventArgs)
                MyBase.OnCellBeginEdit(e)
                Dim zeile = TryCast(Rows(e.RowIndex).DataBoundItem, DataRowView)
                If Not e.Cancel AndAlso zeile IsNot Nothing AndAlso Not zeile.IsNew Then zeile.BeginEdit()
            End Sub
            ''' <summary>Ends the edit of the current row: it is written once, and the focus stays on it where a sorted list moves it.</summary>
            Friend Sub ZeileBeenden()
                Dim zeile = TryCast(CurrentRow?.DataBoundItem, DataRowView)?.Row, spalte = CurrentCellAddress.X
                EndEdit()
                If _liste IsNot Nothing Then _liste.EndCurrentEdit()
                Dim bleibt = ZeileMit(zeile)
                If bleibt IsNot Nothing AndAlso spalte >= 0 Then CurrentCell = bleibt.Cells(spalte)
            End Sub
            ''' <summary>A click on a check box ticks it in the cell only (Mono tells no dirty state): the value goes to the row at once, as a check editor does.</summary>
            Protected Overrides Sub OnCellContentClick(e As DataGridViewCellEventArgs)
                MyBase.OnCellContentClick(e)
                If TypeOf CurrentCell Is DataGridViewCheckBoxCell AndAlso IsCurrentCellInEditMode Then ZeileBeenden()
            End Sub
            ''' <summary>Mono draws a cell's text without its font's strike-out: the line is drawn through the painted text.</summary>
            Protected Overrides Sub OnCellPainting(e As DataGridViewCellPaintingEventArgs)
                MyBase.OnCellPainting(e)
                If e.Handled OrElse e.RowIndex < 0 OrElse e.CellStyle.Font Is Nothing OrElse Not e.CellStyle.Font.Strikeout Then Return
                e.Paint(e.ClipBounds, DataGridViewPaintParts.All)
                Dim breite = TextRenderer.MeasureText(e.Graphics, CStr(e.FormattedValue & ""), e.CellStyle.Font, Size.Empty, TextFormatFlags.NoPadding).Width
                Dim mitte = e.CellBounds.Top + e.CellBounds.Height \ 2
                Using stift As New Pen(If(e.State.HasFlag(DataGridViewElementStates.Selected), e.CellStyle.SelectionForeColor, e.CellStyle.ForeColor))
                    e.Graphics.DrawLine(stift, e.CellBounds.Left + 2, mitte, e.CellBounds.Left + 2 + breite, mitte)
                End Using
                e.Handled = True
            End Sub
            ''' <summary>The grid row showing that data row, or Nothing.</summary>
            Friend Function ZeileMit(daten As DataRow) As DataGridViewRow
                Return Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(r) TryCast(r.DataBoundItem, DataRowView)?.Row Is daten)
            End Function
            ''' <summary>Listens to the bound list after the grid itself (each binding puts the grid's handler last).</summary>
            Protected Overrides Sub OnDataBindingComplete(e As DataGridViewBindingCompleteEventArgs)
                MyBase.OnDataBindingComplete(e)
                If _liste IsNot Nothing Then RemoveHandler _liste.ListChanged, AddressOf ListeGeaendert
                _liste = If(DataSource Is Nothing, Nothing, TryCast(BindingContext(DataSource, DataMember), CurrencyManager))
                If _liste IsNot Nothing Then AddHandler _liste.ListChanged, AddressOf ListeGeaendert
            End Sub
            ''' <summary>Mono's DataView raises ItemAdded again when a new row is committed, and the grid adds a second row for it: a reset takes it away.</summary>
            Private Sub ListeGeaendert(sender As Object, e As ListChangedEventArgs)
                If e.ListChangedType = ListChangedType.ItemAdded AndAlso Rows.Count > _liste.Count Then _liste.Refresh()
            End Sub
        End Class

        ''' <summary>A text cell whose emptied text stores no value, as in .NET (Mono's parse makes the date 0001-01-01 of it).</summary>
        Friend Class Textzelle
            Inherits DataGridViewTextBoxCell
            Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle, formattedValueTypeConverter As TypeConverter, valueTypeConverter As TypeConverter) As Object
                If CStr(formattedValue & "") = "" Then Return cellStyle.DataSourceNullValue
                Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
            End Function
        End Class

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Rebind()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property AllowMove As Boolean = True
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
        ''' <summary>
        ''' ReadOnly is never read by this stub: in BuildColumns only AllowEdit makes a column's
        ''' cells read-only. In DevExpress a column with ReadOnly set cannot be edited either.
        ''' </summary>
        Public Property [ReadOnly] As Boolean
    End Class
    Public Class OptionsColumnFilter
        Public Property AllowAutoFilter As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowInHeaderSearch As DefaultBoolean = DefaultBoolean.Default
        Public Property FilterBySortField As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowBlanksFilterItems As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class GridColumn
        Inherits Component
        Private _visible As Boolean = False
        Private _visibleIndex As Integer = -1
        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 75
        Private _columnEdit As RepositoryItem
        Public Property View As GridView
        ''' <summary>An editor given after the grid was built (a combo filled in Load) rebuilds the grid's columns.</summary>
        Public Property ColumnEdit As RepositoryItem
            Get
                Return _columnEdit
            End Get
            Set(value As RepositoryItem)
                _columnEdit = value
                If View IsNot Nothing AndAlso View.GridControl IsNot Nothing Then View.GridControl.Rebind()
            End Set
        End Property
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
        ''' <summary>
        ''' A column's SortOrder is not read anywhere here, so only SortInfo sorts the rows. In
        ''' DevExpress, setting SortOrder sorts the view by that column.
        ''' </summary>
        Public Property SortOrder As DevExpress.Data.ColumnSortOrder

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If value AndAlso _visibleIndex < 0 Then _visibleIndex = Integer.MaxValue
                If Not value Then _visibleIndex = -1
            End Set
        End Property
        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = value
                _visible = value >= 0
            End Set
        End Property
        Public Function GetCaption() As String
            Return If(String.IsNullOrEmpty(Caption), FieldName, Caption)
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)
        Private ReadOnly _view As GridView
        Public Sub New(view As GridView)
            _view = view
        End Sub
        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.View = _view
            MyBase.InsertItem(index, item)
        End Sub
        ''' <summary>The column with that field name (or component name).</summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                For Each c In Me
                    If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                For Each c In Me
                    If c.Name = fieldName Then Return c
                Next
                Return Nothing
            End Get
        End Property
        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            Return Item(fieldName)
        End Function
    End Class

    Public Class GridColumnSortInfo
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As DevExpress.Data.ColumnSortOrder
        Public Sub New(column As GridColumn, sortOrder As DevExpress.Data.ColumnSortOrder)
            Me.Column = column : Me.SortOrder = sortOrder
        End Sub
    End Class

    Public Class GridColumnSortInfoCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumnSortInfo)
        Public Sub AddRange(infos As GridColumnSortInfo())
            For Each i In infos
                Add(i)
            Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Enum ShowButtonModeEnum
        [Default]
        ShowAlways
        ShowForFocusedRow
        ShowForFocusedCell
        ShowOnlyInEditor
    End Enum

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Private _grid As GridControl
        Public Property Name As String = ""
        Public Property PaintStyleName As String = ""
        Public Event Click As EventHandler
        Public Event KeyDown As KeyEventHandler

        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                If _grid Is value Then Return
                _grid = value
                If value IsNot Nothing Then Attach(value)
            End Set
        End Property

        Protected Overridable Sub Attach(grid As GridControl)
        End Sub
        Protected Sub RaiseClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub
        Protected Sub RaiseKeyDown(e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle : Me.Column = column : Me.Value = value
        End Sub
    End Class
    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)

    Public Class RowCellCustomDrawEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
        Public Property DisplayText As String
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property Handled As Boolean
        Public Sub New(rowHandle As Integer, column As GridColumn, cellValue As Object, displayText As String)
            Me.RowHandle = rowHandle : Me.Column = column : Me.CellValue = cellValue : Me.DisplayText = displayText
        End Sub
    End Class
    Public Delegate Sub RowCellCustomDrawEventHandler(sender As Object, e As RowCellCustomDrawEventArgs)
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum NewItemRowPosition
        None
        Top
        Bottom
    End Enum
    Public Enum DrawFocusRectStyle
        None
        CellFocus
        RowFocus
        RowFullFocus
    End Enum
    Public Enum GridFindPanelLocation
        [Default]
        Panel
        GroupPanel
    End Enum

    Public Class GridViewAppearances
        Public ReadOnly Property ColumnFilterButton As New AppearanceObject
        Public ReadOnly Property ColumnFilterButtonActive As New AppearanceObject
        Public ReadOnly Property Empty As New AppearanceObject
        Public ReadOnly Property EvenRow As New AppearanceObject
        Public ReadOnly Property FilterCloseButton As New AppearanceObject
        Public ReadOnly Property FilterPanel As New AppearanceObject
        Public ReadOnly Property FixedLine As New AppearanceObject
        Public ReadOnly Property FocusedCell As New AppearanceObject
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property FooterPanel As New AppearanceObject
        Public ReadOnly Property GroupButton As New AppearanceObject
        Public ReadOnly Property GroupFooter As New AppearanceObject
        Public ReadOnly Property GroupPanel As New AppearanceObject
        Public ReadOnly Property GroupRow As New AppearanceObject
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property HideSelectionRow As New AppearanceObject
        Public ReadOnly Property HorzLine As New AppearanceObject
        Public ReadOnly Property OddRow As New AppearanceObject
        Public ReadOnly Property Preview As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property RowSeparator As New AppearanceObject
        Public ReadOnly Property SelectedRow As New AppearanceObject
        Public ReadOnly Property VertLine As New AppearanceObject
        Public ReadOnly Property ViewCaption As New AppearanceObject
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowGroup As Boolean = True
    End Class
    Public Class GridOptionsFilter
        Public Property AllowFilterEditor As Boolean = True
        Public Property AllowMRUFilterList As Boolean = True
    End Class
    Public Class GridOptionsFind
        Public Property AlwaysVisible As Boolean
        Public Property FindPanelLocation As GridFindPanelLocation
    End Class
    Public Class OptionsLayoutColumns
        Public Property AddNewColumns As Boolean = True
        Public Property RemoveOldColumns As Boolean = True
    End Class
    Public Class GridOptionsLayout
        Public ReadOnly Property Columns As New OptionsLayoutColumns
    End Class
    Public Class GridOptionsNavigation
        Public Property AutoFocusNewRow As Boolean
        Public Property EnterMoveNextColumn As Boolean
    End Class
    Public Class GridOptionsSelection
        Public Property CheckBoxSelectorField As String = ""
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property MultiSelect As Boolean
        Public Property ShowCheckBoxSelectorInGroupRow As DefaultBoolean = DefaultBoolean.Default
    End Class
    Public Class GridOptionsView
        Public Property AllowHtmlDrawHeaders As Boolean
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property NewItemRowPosition As NewItemRowPosition
        Public Property RowAutoHeight As Boolean
        Public Property ShowButtonMode As ShowButtonModeEnum
        Public Property ShowDetailButtons As Boolean = True
        Public Property ShowErrorPanel As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowViewCaption As Boolean
        Public Property ShowIndicator As Boolean = True
    End Class

    Public Class RowClickEventArgs
        Inherits MouseEventArgs
        Public ReadOnly Property RowHandle As Integer
        Public Property Handled As Boolean
        Public Sub New(e As MouseEventArgs, rowHandle As Integer)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle
        End Sub
    End Class
    Public Delegate Sub RowClickEventHandler(sender As Object, e As RowClickEventArgs)

    Public Class InitNewRowEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
    End Class
    Public Delegate Sub InitNewRowEventHandler(sender As Object, e As InitNewRowEventArgs)

    Public Class CustomRowCellEditEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public Property RepositoryItem As RepositoryItem
        Public Sub New(rowHandle As Integer, column As GridColumn, item As RepositoryItem)
            Me.RowHandle = rowHandle : Me.Column = column : RepositoryItem = item
        End Sub
    End Class
    Public Delegate Sub CustomRowCellEditEventHandler(sender As Object, e As CustomRowCellEditEventArgs)

    ''' <summary>The rows of the grid's data source in the columns named by FieldName, shown and edited in the hosted DataGridView.</summary>
    Public Class GridView
        Inherits BaseView
        Private _viewCaption As String = ""
        Private _sortInfo As New GridColumnSortInfoCollection
        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsFilter As New GridOptionsFilter
        Public ReadOnly Property OptionsFind As New GridOptionsFind
        Public ReadOnly Property OptionsLayout As New GridOptionsLayout
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public Property FocusRectStyle As DrawFocusRectStyle
        ''' <summary>
        ''' ColumnPanelRowHeight and RowSeparatorHeight are only stored. The header height and row
        ''' spacing stay as the DataGridView makes them, whereas DevExpress applies these values.
        ''' </summary>
        Public Property ColumnPanelRowHeight As Integer = -1
        Public Property RowSeparatorHeight As Integer
        Public Property ViewCaptionHeight As Integer = -1
        Public Property NewItemRowText As String = ""

        Public Event CustomDrawCell As RowCellCustomDrawEventHandler
        Public Event RowClick As RowClickEventHandler
        Public Event SelectionChanged As DevExpress.Data.SelectionChangedEventHandler
        Public Event CellValueChanged As CellValueChangedEventHandler
        Public Event InitNewRow As InitNewRowEventHandler
        Public Event CustomRowCellEditForEditing As CustomRowCellEditEventHandler
        Public Event HiddenEditor As EventHandler

        Public Sub New()
            Columns = New GridColumnCollection(Me)
            AddHandler Appearance.ViewCaption.Changed, Sub() ShowCaption()
        End Sub

        Public ReadOnly Property SortInfo As GridColumnSortInfoCollection
            Get
                Return _sortInfo
            End Get
        End Property

        Public Property ViewCaption As String
            Get
                Return _viewCaption
            End Get
            Set(value As String)
                _viewCaption = value : ShowCaption()
            End Set
        End Property

        Private ReadOnly Property Grid As GridControl.Tabelle
            Get
                Return If(GridControl Is Nothing, Nothing, GridControl.Grid)
            End Get
        End Property

        Private Sub ShowCaption()
            If GridControl Is Nothing Then Return
            Dim l = GridControl.CaptionLabel
            l.Visible = OptionsView.ShowViewCaption
            l.Text = _viewCaption
            l.Height = If(ViewCaptionHeight > 0, ViewCaptionHeight, 22)
            Appearance.ViewCaption.ApplyTo(l)
        End Sub

        Protected Overrides Sub Attach(grid As GridControl)
            Dim g = grid.Grid
            AddHandler g.CellFormatting, AddressOf OnCellFormatting
            AddHandler g.CellMouseClick, Sub(s, e) If e.RowIndex >= 0 Then RaiseEvent RowClick(Me, New RowClickEventArgs(e, e.RowIndex))
            AddHandler g.Click, Sub(s, e) RaiseClick(e)
            AddHandler g.KeyDown, Sub(s, e) RaiseKeyDown(e)
            ' While a row is removed the grid still shows it and its indexes point past the list: the change is told once it is gone.
            AddHandler g.SelectionChanged, Sub()
                                               _auswahlOffen = Manager IsNot Nothing AndAlso g.Rows.Count > Manager.Count
                                               If Not _auswahlOffen Then AuswahlMelden()
                                           End Sub
            AddHandler g.RowsRemoved, Sub()
                                          If Not _auswahlOffen Then Return
                                          _auswahlOffen = False
                                          AuswahlMelden()
                                      End Sub
            AddHandler g.CellValueChanged, Sub(s, e)
                                               If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
                                               RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(e.RowIndex, ColumnOf(e.ColumnIndex), g.Rows(e.RowIndex).Cells(e.ColumnIndex).Value))
                                           End Sub
            AddHandler g.Leave, AddressOf GridVerlassen
            AddHandler grid.NewItemRow.Click, AddressOf NewItemRowClick
            AddHandler grid.FindBox.TextChanged, Sub() ApplyFindFilter(grid.FindBox.Text)
            AddHandler g.CurrentCellChanged, AddressOf Gefunden
            AddHandler g.CellBeginEdit, Sub(s, e)
                                            Dim col = ColumnOf(e.ColumnIndex)
                                            RaiseEvent CustomRowCellEditForEditing(Me, New CustomRowCellEditEventArgs(e.RowIndex, col, If(col Is Nothing, Nothing, col.ColumnEdit)))
                                        End Sub
            AddHandler g.CellEndEdit, Sub() RaiseEvent HiddenEditor(Me, EventArgs.Empty)
            AddHandler g.CellDoubleClick, AddressOf OnCellDoubleClick
            AddHandler g.DataBindingComplete, Sub() ApplySort()
            ShowCaption()
            grid.Rebind()
        End Sub

        Private _auswahlOffen As Boolean

        ''' <summary>A grid not shown (hidden itself or on a hidden page) tells no selection change, as DevExpress's grid is not set up before it is shown.</summary>
        Private Sub AuswahlMelden()
            If Not Grid.Visible Then Return
            RaiseEvent SelectionChanged(Me, New DevExpress.Data.SelectionChangedEventArgs(DevExpress.Data.CollectionChangeAction.Refresh, FocusedRowHandle))
        End Sub

        Private Function ColumnOf(index As Integer) As GridColumn
            If index < 0 OrElse Grid Is Nothing Then Return Nothing
            Return TryCast(Grid.Columns(index).Tag, GridColumn)
        End Function

        ''' <summary>Makes the DataGridView's columns from the visible columns, in VisibleIndex order.</summary>
        Friend Sub BuildColumns()
            Dim g = Grid
            If g Is Nothing Then Return
            g.Columns.Clear()
            Dim props As PropertyDescriptorCollection = Nothing
            Try ' the bound list's own fields (Mono's ListBindingHelper.GetListItemProperties with a member throws NotImplementedException)
                props = TryCast(ListBindingHelper.GetList(GridControl.DataSource, GridControl.DataMember), ITypedList)?.GetItemProperties(Nothing)
            Catch
            End Try
            Dim visible = Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
            For Each c In visible
                Dim pd = If(props Is Nothing, Nothing, props.Find(c.FieldName, True))
                Dim dc As DataGridViewColumn
                Dim combo = TryCast(c.ColumnEdit, RepositoryItemComboBox)
                If combo IsNot Nothing Then
                    Dim cc As New DataGridViewComboBoxColumn With {.DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox}
                    For Each it In combo.Items
                        cc.Items.Add(it)
                    Next
                    dc = cc
                ElseIf pd IsNot Nothing AndAlso pd.PropertyType Is GetType(Boolean) Then
                    dc = New DataGridViewCheckBoxColumn
                Else
                    dc = New DataGridViewTextBoxColumn With {.CellTemplate = New GridControl.Textzelle}
                End If
                dc.Name = If(String.IsNullOrEmpty(c.Name), c.FieldName, c.Name)
                dc.DataPropertyName = c.FieldName
                dc.HeaderText = c.GetCaption()
                dc.Tag = c
                dc.MinimumWidth = 5
                dc.FillWeight = Math.Max(1, c.Width)
                dc.ReadOnly = Not c.OptionsColumn.AllowEdit OrElse TypeOf c.ColumnEdit Is RepositoryItemColorEdit
                c.AppearanceCell.ApplyTo(dc.DefaultCellStyle)
                c.AppearanceHeader.ApplyTo(dc.HeaderCell.Style)
                If c.OptionsColumn.AllowSort = DefaultBoolean.False Then dc.SortMode = DataGridViewColumnSortMode.NotSortable
                g.Columns.Add(dc)
            Next
            GridControl.NewItemRow.Visible = OptionsView.NewItemRowPosition <> NewItemRowPosition.None
            GridControl.NewItemRow.Dock = If(OptionsView.NewItemRowPosition = NewItemRowPosition.Top, DockStyle.Top, DockStyle.Bottom)
            GridControl.NewItemRow.Text = If(NewItemRowText = "", "Hier klicken, um eine neue Zeile hinzuzufügen", NewItemRowText)
            GridControl.FindBox.Visible = OptionsFind.AlwaysVisible
            g.MultiSelect = OptionsSelection.MultiSelect
            ' The row indicator is never shown here, whatever ShowIndicator says; DevExpress shows
            ' it while ShowIndicator is true, which is its default. No group panel is built
            ' either, though OptionsView.ShowGroupPanel also defaults to true.
            g.RowHeadersVisible = OptionsView.ShowIndicator AndAlso False
            g.ColumnHeadersVisible = True
            g.AutoSizeRowsMode = If(OptionsView.RowAutoHeight, DataGridViewAutoSizeRowsMode.AllCells, DataGridViewAutoSizeRowsMode.None)
            If OptionsView.RowAutoHeight Then g.DefaultCellStyle.WrapMode = DataGridViewTriState.True
            Appearance.Row.ApplyTo(g.DefaultCellStyle)
            Appearance.HeaderPanel.ApplyTo(g.ColumnHeadersDefaultCellStyle)
            ' Only the odd-row appearance reaches the alternating-rows style. Appearance.EvenRow
            ' is never applied, even with EnableAppearanceEvenRow set, unlike DevExpress.
            If OptionsView.EnableAppearanceOddRow Then Appearance.OddRow.ApplyTo(g.AlternatingRowsDefaultCellStyle)
            If Appearance.SelectedRow.Options.UseBackColor Then g.DefaultCellStyle.SelectionBackColor = Appearance.SelectedRow.BackColor
            If Appearance.SelectedRow.Options.UseForeColor Then g.DefaultCellStyle.SelectionForeColor = Appearance.SelectedRow.ForeColor
            If Appearance.FocusedRow.Options.UseBackColor Then g.DefaultCellStyle.SelectionBackColor = Appearance.FocusedRow.BackColor ' the one selected row is the focused row
            If Appearance.FocusedRow.Options.UseForeColor Then g.DefaultCellStyle.SelectionForeColor = Appearance.FocusedRow.ForeColor
            If Appearance.Empty.Options.UseBackColor Then g.BackgroundColor = Appearance.Empty.BackColor
            g.EnableHeadersVisualStyles = Not Appearance.HeaderPanel.Options.UseBackColor
            ShowCaption()
        End Sub

        ''' <summary>Sorts the bound list as SortInfo says once the grid is bound (Mono's Sort does nothing on a grid without rows); the list keeps the order for rows that come later, and a sort the user picked stays.</summary>
        Private Sub ApplySort()
            Dim cm = If(_sortInfo.Count = 0, Nothing, Manager)
            Dim liste = TryCast(cm?.List, IBindingList)
            If liste Is Nothing OrElse liste.IsSorted Then Return
            ' Only the first entry of SortInfo sorts the list and later entries are ignored,
            ' whereas DevExpress sorts by each entry in turn.
            Dim ab = _sortInfo(0).SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            For Each dc As DataGridViewColumn In Grid.Columns
                If dc.Tag Is _sortInfo(0).Column Then
                    liste.ApplySort(cm.GetItemProperties()(dc.DataPropertyName), If(ab, ListSortDirection.Descending, ListSortDirection.Ascending))
                    dc.HeaderCell.SortGlyphDirection = If(ab, SortOrder.Descending, SortOrder.Ascending)
                End If
            Next
        End Sub

        ''' <summary>Raises CustomDrawCell for each shown cell and takes the handler's colours and font style.</summary>
        Private Sub OnCellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim col = ColumnOf(e.ColumnIndex)
            If col Is Nothing Then Return
            If TypeOf col.ColumnEdit Is RepositoryItemColorEdit Then
                Dim c = DevExpress.XtraEditors.ColorEdit.ToColor(e.Value)
                If Not c.IsEmpty Then
                    e.CellStyle.BackColor = Color.FromArgb(255, c)
                    e.CellStyle.SelectionBackColor = e.CellStyle.BackColor
                End If
                e.Value = "" : e.FormattingApplied = True
            End If
            Dim args As New RowCellCustomDrawEventArgs(e.RowIndex, col, Grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, If(e.Value Is Nothing, "", e.Value.ToString()))
            ' Only the handler's Appearance is taken back. A DisplayText the handler sets and its
            ' Handled flag are ignored, and the arguments offer no Graphics to draw with. In
            ' DevExpress the handler's DisplayText is the text drawn, and Handled skips the
            ' default painting.
            RaiseEvent CustomDrawCell(Me, args)
            args.Appearance.ApplyTo(e.CellStyle)
            If args.Appearance.Options.UseForeColor Then e.CellStyle.SelectionForeColor = args.Appearance.ForeColor
        End Sub

        ''' <summary>A colour column opens the colour dialog; the value is stored as Integer with StoreColorAsInteger, else as the colour's name.</summary>
        Private Sub OnCellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)
            Dim col = ColumnOf(e.ColumnIndex)
            If e.RowIndex < 0 OrElse col Is Nothing OrElse Not col.OptionsColumn.AllowEdit Then Return
            Dim rep = TryCast(col.ColumnEdit, RepositoryItemColorEdit)
            If rep Is Nothing Then Return
            Dim cell = Grid.Rows(e.RowIndex).Cells(e.ColumnIndex)
            Using dlg As New ColorDialog With {.Color = DevExpress.XtraEditors.ColorEdit.ToColor(cell.Value)}
                If dlg.ShowDialog(Grid.FindForm()) <> DialogResult.OK Then Return
                Dim newValue As Object
                If rep.StoreColorAsInteger OrElse rep.ColorText = DevExpress.XtraEditors.Controls.ColorText.Integer Then
                    newValue = dlg.Color.ToArgb()
                Else
                    newValue = If(dlg.Color.IsNamedColor, dlg.Color.Name, ColorTranslator.ToHtml(dlg.Color))
                End If
                RaiseEvent CustomRowCellEditForEditing(Me, New CustomRowCellEditEventArgs(e.RowIndex, col, rep))
                cell.Value = newValue
                Grid.EndEdit()
                RaiseEvent HiddenEditor(Me, EventArgs.Empty)
            End Using
        End Sub

        Private ReadOnly Property Manager As CurrencyManager
            Get
                If GridControl Is Nothing OrElse GridControl.DataSource Is Nothing Then Return Nothing
                Return TryCast(GridControl.BindingContext(Grid.DataSource, Grid.DataMember), CurrencyManager)
            End Get
        End Property

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Dim g = Grid
            If g Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= g.Rows.Count Then Return Nothing
            Dim drv = TryCast(g.Rows(rowHandle).DataBoundItem, DataRowView)
            Return If(drv Is Nothing, Nothing, drv.Row)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim r = GetDataRow(rowHandle)
            Return If(r Is Nothing, Nothing, r(fieldName))
        End Function

        Public Function GetSelectedRows() As Integer()
            Dim g = Grid
            If g Is Nothing Then Return New Integer() {}
            Return g.SelectedRows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Index).OrderBy(Function(i) i).ToArray()
        End Function

        Public Property FocusedRowHandle As Integer
            Get
                Dim g = Grid
                If g Is Nothing OrElse g.CurrentCell Is Nothing Then Return -1
                Return g.CurrentCell.RowIndex
            End Get
            Set(value As Integer)
                Dim g = Grid
                If g Is Nothing OrElse value < 0 OrElse value >= g.Rows.Count Then Return
                Dim firstVisible = g.Columns.Cast(Of DataGridViewColumn)().FirstOrDefault(Function(c) c.Visible)
                If firstVisible IsNot Nothing Then g.CurrentCell = g.Rows(value).Cells(firstVisible.Index)
            End Set
        End Property

        ''' <summary>
        ''' The handle is returned unchanged. In DevExpress, visible index and row handle differ
        ''' once rows are grouped, and this stub has no grouping.
        ''' </summary>
        Public Function GetVisibleIndex(rowHandle As Integer) As Integer
            Return rowHandle
        End Function

        ''' <summary>The row's place in its table, as the bound list holds it without the grid's sort.</summary>
        Public Function GetDataSourceRowIndex(rowHandle As Integer) As Integer
            Dim r = GetDataRow(rowHandle)
            If r Is Nothing Then Return -1
            Return r.Table.Rows.Cast(Of DataRow)().Where(Function(x) x.RowState <> DataRowState.Deleted).ToList().IndexOf(r)
        End Function

        Public ReadOnly Property RowCount As Integer
            Get
                Dim g = Grid
                Return If(g Is Nothing, 0, g.Rows.Count)
            End Get
        End Property

        Private _fuegtHinzu As Boolean

        Friend Sub NeueZeile(quelle As BindingSource, handle As Integer)
            If _fuegtHinzu OrElse Grid Is Nothing Then Return
            quelle.Position = handle
            RaiseEvent InitNewRow(Me, New InitNewRowEventArgs(handle))
        End Sub

        ''' <summary>Adds a row to the bound list, focuses it and raises InitNewRow.</summary>
        Public Sub AddNewRow()
            Dim cm = Manager
            If cm Is Nothing Then Return
            _fuegtHinzu = True
            Try
                cm.AddNew()
            Finally
                _fuegtHinzu = False
            End Try
            Dim handle = cm.Position
            FocusedRowHandle = handle
            RaiseEvent InitNewRow(Me, New InitNewRowEventArgs(handle))
        End Sub

        ''' <summary>The user's click into the new-item row adds a row and opens its first editable cell.</summary>
        Private Sub NewItemRowClick(sender As Object, e As EventArgs)
            AddNewRow()
            Dim g = Grid
            g.NeueZeile = TryCast(Manager?.Current, DataRowView)?.Row
            g.NeueZeileWerte = g.NeueZeile?.ItemArray
            Dim spalte = g.Columns.Cast(Of DataGridViewColumn)().FirstOrDefault(Function(c) c.Visible AndAlso Not c.ReadOnly)
            If g.CurrentRow Is Nothing OrElse spalte Is Nothing Then Return
            g.Focus()
            g.CurrentCell = g.CurrentRow.Cells(spalte.Index)
            g.BeginEdit(True)
        End Sub

        ''' <summary>Leaving the grid ends the edit: a new row holding a typed value is added, one without is dropped.</summary>
        Private Sub GridVerlassen(sender As Object, e As EventArgs)
            Dim g = Grid
            g.EndEdit()
            Dim cm = Manager
            Dim neu = If(cm Is Nothing OrElse cm.Position < 0 OrElse cm.Position >= g.Rows.Count, Nothing, TryCast(cm.Current, DataRowView))
            If neu Is Nothing OrElse Not neu.IsNew AndAlso Not neu.IsEdit Then Return
            If Not neu.IsNew OrElse Not g.Unberuehrt(neu) AndAlso g.Rows(cm.Position).Cells.Cast(Of DataGridViewCell)().Any(Function(c) CStr(c.Value & "") <> "") Then g.ZeileBeenden() Else cm.CancelCurrentEdit()
        End Sub

        ''' <summary>The find panel (or a search control with the grid as its client) shows the rows holding the typed text in a shown column, in a view of the grid's own; the bound list stays as it is.</summary>
        Friend Sub ApplyFindFilter(text As String)
            Dim gesucht = text.Trim()
            Dim liste = ListBindingHelper.GetList(GridControl.DataSource, GridControl.DataMember)
            Dim quelle = TryCast(If(TryCast(liste, BindingSource)?.List, liste), DataView)
            If gesucht = "" OrElse quelle Is Nothing Then
                GridControl.Rebind()
                Return
            End If
            Dim muster = "'%" & System.Text.RegularExpressions.Regex.Replace(gesucht.Replace("'", "''"), "[\[\]*%]", "[$0]") & "%'"
            Dim bedingung = String.Join(" OR ", Columns.Where(Function(c) c.Visible).Select(Function(c) "Convert([" & c.FieldName & "], 'System.String') LIKE " & muster))
            If quelle.RowFilter <> "" Then bedingung = "(" & quelle.RowFilter & ") AND (" & bedingung & ")"
            Dim vorher = If(Manager Is Nothing OrElse Manager.Position < 0, Nothing, TryCast(Manager.Current, DataRowView)?.Row)
            Grid.DataSource = New DataView(quelle.Table, bedingung, quelle.Sort, quelle.RowStateFilter)
            Dim bleibt = Grid.ZeileMit(vorher)
            If bleibt IsNot Nothing Then FocusedRowHandle = bleibt.Index ' the focused row stays when it is found
        End Sub

        ''' <summary>A found row the user focuses becomes the current row of the bound list, as without the find filter.</summary>
        Private Sub Gefunden(sender As Object, e As EventArgs)
            Dim zeile = TryCast(Grid.CurrentRow?.DataBoundItem, DataRowView)
            Dim liste = TryCast(GridControl.BindingContext(GridControl.DataSource, GridControl.DataMember), CurrencyManager)
            If zeile Is Nothing OrElse liste Is Nothing OrElse Not TypeOf Grid.DataSource Is DataView OrElse liste Is Manager Then Return
            For i = 0 To liste.Count - 1
                If TryCast(liste.List(i), DataRowView)?.Row Is zeile.Row Then liste.Position = i : Return
            Next
        End Sub

        Public Sub DeleteRow(rowHandle As Integer)
            Dim cm = Manager
            If cm Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= cm.Count Then Return
            cm.RemoveAt(rowHandle)
        End Sub

        Public Sub RefreshData()
            Dim cm = Manager
            If cm IsNot Nothing Then cm.Refresh()
            If Grid IsNot Nothing Then Grid.Invalidate()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
    Public Class GridHitInfo
        Public Property RowHandle As Integer = -1
        Public ReadOnly Property InRow As Boolean
            Get
                Return RowHandle >= 0
            End Get
        End Property
    End Class
End Namespace
