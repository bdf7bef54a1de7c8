' Stand-in for DevExpress.XtraBars.Ribbon (DevExpress WinForms ribbon, not to be had here): a plain
' control docked at the top that paints the page tabs and shows the groups of the selected page with
' their items as buttons; the application button opens the backstage view (XtraBars.Backstage.vb).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars.Ribbon

    <Flags>
    Public Enum RibbonItemStyles
        [Default] = 0
        Large = 1
        SmallWithText = 2
        SmallWithoutText = 4
        All = 7
    End Enum

    Public Enum RibbonPageGroupItemsLayout
        [Default]
        OneRow
        TwoRows
        ThreeRows
    End Enum

    Public Enum ShowPageHeadersMode
        [Default]
        Show
        Hide
        ShowOnMultiplePages
    End Enum

    Public Class RibbonFormIconOptions
        Private ReadOnly _form As Form
        Friend Sub New(form As Form)
            _form = form
        End Sub
        Public Property Icon As Icon
            Get
                Return _form.Icon
            End Get
            Set(value As Icon)
                _form.Icon = value
            End Set
        End Property
    End Class

    ''' <summary>A form that holds a ribbon at the top and a status bar at the bottom.</summary>
    Public Class RibbonForm
        Inherits Form
        Private ReadOnly _iconOptions As RibbonFormIconOptions
        Public Sub New()
            _iconOptions = New RibbonFormIconOptions(Me)
        End Sub
        ''' <summary>
        ''' Ribbon and StatusBar are only stored in this stub, and the form keeps the standard
        ''' Windows title bar. A DevExpress RibbonForm draws its ribbon into the form's caption
        ''' area.
        ''' </summary>
        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
        Public ReadOnly Property IconOptions As RibbonFormIconOptions
            Get
                Return _iconOptions
            End Get
        End Property
    End Class

    Public Class RibbonPageImageOptions
        Public Property Image As Image
    End Class

    ''' <summary>The items linked into a group, in order.</summary>
    Public Class RibbonPageGroupItemLinkCollection
        Inherits System.Collections.ObjectModel.Collection(Of BarItem)
        Private ReadOnly _group As RibbonPageGroup
        Friend Sub New(group As RibbonPageGroup)
            _group = group
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BarItem)
            MyBase.InsertItem(index, item)
            _group.StructureChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _group.StructureChanged()
        End Sub
    End Class

    <ToolboxItem(False)>
    Public Class RibbonPageGroup
        Inherits Component
        Private _text As String = ""
        Private _visible As Boolean = True
        Private _enabled As Boolean = True
        Private ReadOnly _links As RibbonPageGroupItemLinkCollection
        Friend Page As RibbonPage

        Public Sub New()
            _links = New RibbonPageGroupItemLinkCollection(Me)
        End Sub

        Public Property Name As String = ""
        ''' <summary>
        ''' CaptionButtonVisible and ItemsLayout are only stored in this stub: no caption button is
        ''' drawn, and RibbonGroupPanel always stacks small items by three. In DevExpress these show
        ''' a button in the group caption and set whether items sit in one, two or three rows.
        ''' </summary>
        Public Property CaptionButtonVisible As DefaultBoolean = DefaultBoolean.Default
        Public Property ItemsLayout As RibbonPageGroupItemsLayout
        Public ReadOnly Property ItemLinks As RibbonPageGroupItemLinkCollection
            Get
                Return _links
            End Get
        End Property

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                StateChanged()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                StateChanged()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                StateChanged()
            End Set
        End Property

        Friend Sub StructureChanged()
            If Page IsNot Nothing AndAlso Page.Ribbon IsNot Nothing Then Page.Ribbon.PageStructureChanged(Page)
        End Sub
        Private Sub StateChanged()
            If Page IsNot Nothing AndAlso Page.Ribbon IsNot Nothing Then Page.Ribbon.GroupStateChanged(Me)
        End Sub
    End Class

    Public Class RibbonPageGroupCollection
        Inherits System.Collections.ObjectModel.Collection(Of RibbonPageGroup)
        Private ReadOnly _page As RibbonPage
        Friend Sub New(page As RibbonPage)
            _page = page
        End Sub
        Public Sub AddRange(groups As RibbonPageGroup())
            For Each g As RibbonPageGroup In groups
                Add(g)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As RibbonPageGroup)
            MyBase.InsertItem(index, item)
            item.Page = _page
            If _page.Ribbon IsNot Nothing Then _page.Ribbon.PageStructureChanged(_page)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Page = Nothing
            MyBase.RemoveItem(index)
            If _page.Ribbon IsNot Nothing Then _page.Ribbon.PageStructureChanged(_page)
        End Sub
    End Class

    <ToolboxItem(False)>
    Public Class RibbonPage
        Inherits Component
        Private _text As String = ""
        Private _visible As Boolean = True
        Private ReadOnly _groups As RibbonPageGroupCollection
        Friend Ribbon As RibbonControl

        Public Sub New()
            _groups = New RibbonPageGroupCollection(Me)
        End Sub

        Public Property Name As String = ""
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property ImageOptions As New RibbonPageImageOptions
        Public ReadOnly Property Groups As RibbonPageGroupCollection
            Get
                Return _groups
            End Get
        End Property

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                If Ribbon IsNot Nothing Then Ribbon.PagesChanged()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Ribbon IsNot Nothing Then Ribbon.PagesChanged()
            End Set
        End Property
    End Class

    Public Class RibbonPageCollection
        Inherits System.Collections.ObjectModel.Collection(Of RibbonPage)
        Private ReadOnly _ribbon As RibbonControl
        Friend Sub New(ribbon As RibbonControl)
            _ribbon = ribbon
        End Sub
        Public Sub AddRange(pages As RibbonPage())
            For Each p As RibbonPage In pages
                Add(p)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As RibbonPage)
            MyBase.InsertItem(index, item)
            item.Ribbon = _ribbon
            _ribbon.PagesChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Ribbon = Nothing
            MyBase.RemoveItem(index)
            _ribbon.PagesChanged()
        End Sub
    End Class

    Public Class RibbonBarItems
        Inherits List(Of BarItem)
    End Class

    Public Class RibbonRepositoryItems
        Inherits List(Of RepositoryItem)
    End Class

    Public Class RibbonQuickAccessToolbar
        Public Property ShowCustomizeItem As Boolean = True
    End Class

    ''' <summary>
    ''' The ribbon: a strip of page tabs (painted; the application button at its left) above the groups of the
    ''' selected page, each a box of item buttons with its caption below. Clicking a button clicks its item.
    ''' </summary>
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize

        Private Const HeaderHeight As Integer = 26
        Private Const ContentHeight As Integer = 100
        Private ReadOnly _pages As RibbonPageCollection
        Private ReadOnly _pagePanels As New Dictionary(Of RibbonPage, FlowLayoutPanel)
        Private ReadOnly _itemControls As New Dictionary(Of BarItem, List(Of Control))
        Private ReadOnly _groupPanels As New Dictionary(Of RibbonPageGroup, RibbonGroupPanel)
        Private ReadOnly _tabRects As New List(Of KeyValuePair(Of RibbonPage, Rectangle))
        Private _appButtonRect As Rectangle
        Private _selected As RibbonPage
        Private _minimized As Boolean
        Private _initializing As Boolean
        Private ReadOnly _content As Panel

        Public Event SelectedPageChanged As EventHandler

        Public Sub New()
            _pages = New RibbonPageCollection(Me)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
            _content = New Panel With {.Location = New Point(0, HeaderHeight), .Size = New Size(200, ContentHeight),
                                       .Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top}
            Controls.Add(_content)
            Dock = DockStyle.Top
            BackColor = Color.FromArgb(243, 243, 243)
            Height = HeaderHeight + ContentHeight
            ExpandCollapseItem = New BarButtonItem() With {.Name = "ExpandCollapseItem"}
            SearchEditItem = New BarEditItem() With {.Name = "SearchEditItem"}
        End Sub

        ''' <summary>
        ''' Items and RepositoryItems are plain lists in this stub: adding to them does nothing
        ''' more, and an item gets a control only when a group's ItemLinks holds it. In DevExpress,
        ''' the ribbon's Items collection registers each item with the ribbon.
        ''' </summary>
        Public ReadOnly Property Items As New RibbonBarItems
        Public ReadOnly Property RepositoryItems As New RibbonRepositoryItems
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar
        Public ReadOnly Property ExpandCollapseItem As BarButtonItem
        Public ReadOnly Property SearchEditItem As BarEditItem
        ''' <summary>
        ''' AllowCustomization, AllowKeyTips, AutoSizeItems, MaxItemId and the Show options below
        ''' are only stored in this stub and change nothing on screen. In DevExpress they take
        ''' effect; for example, AllowKeyTips shows key tips when Alt is pressed.
        ''' </summary>
        Public Property AllowCustomization As Boolean
        Public Property AllowKeyTips As Boolean = True
        Public Property AllowMdiChildButtons As Boolean = True
        Public Property AutoSizeItems As Boolean
        Public Property MaxItemId As Integer
        Public Property ShowItemCaptionsInPageHeader As Boolean
        Public Property ShowToolbarCustomizeItem As Boolean = True
        Public Property ShowDisplayOptionsMenuButton As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowMoreCommandsButton As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowPageHeadersInFormCaption As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowPageHeadersMode As ShowPageHeadersMode
        Public Property StatusBar As RibbonStatusBar
        ''' <summary>The control the application button opens (the backstage view).</summary>
        Public Property ApplicationButtonDropDownControl As Object

        Private _appText As String = ""
        Public Property ApplicationButtonText As String
            Get
                Return _appText
            End Get
            Set(value As String)
                _appText = If(value, "")
                Invalidate()
            End Set
        End Property

        Private _showAppButton As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowApplicationButton As DefaultBoolean
            Get
                Return _showAppButton
            End Get
            Set(value As DefaultBoolean)
                _showAppButton = value
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property Pages As RibbonPageCollection
            Get
                Return _pages
            End Get
        End Property

        ''' <summary>Minimized shows the page tabs only.</summary>
        Public Property Minimized As Boolean
            Get
                Return _minimized
            End Get
            Set(value As Boolean)
                If _minimized = value Then Return
                _minimized = value
                ' While minimized, clicking a tab in this stub only selects the page, and its
                ' groups stay hidden. In DevExpress, clicking a tab of a minimized ribbon opens
                ' that page's groups in a popup below the tabs.
                _content.Visible = Not value
                Height = If(value, HeaderHeight, HeaderHeight + ContentHeight)
            End Set
        End Property

        ''' <summary>The page whose groups are shown; a change raises SelectedPageChanged.</summary>
        Public Property SelectedPage As RibbonPage
            Get
                Return _selected
            End Get
            Set(value As RibbonPage)
                If value Is _selected Then Return
                _selected = value
                ShowSelectedPage()
                RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            PagesChanged()
        End Sub

        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            ' The height follows the content, whatever the designer stored.
            MyBase.SetBoundsCore(x, y, width, If(_minimized, HeaderHeight, HeaderHeight + ContentHeight), specified)
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            If _content IsNot Nothing Then _content.Width = ClientSize.Width
        End Sub

#Region "Pages and tabs"
        Private Function FirstVisiblePage() As RibbonPage
            For Each p As RibbonPage In _pages
                If p.Visible Then Return p
            Next
            Return Nothing
        End Function

        ''' <summary>Pages added, removed, renamed, shown or hidden: repaint the tabs, keep a visible page selected.</summary>
        Friend Sub PagesChanged()
            If _initializing Then Return
            If _selected Is Nothing OrElse Not _pages.Contains(_selected) Then
                ' The first page is chosen on start without a change event, as no user picked it.
                _selected = FirstVisiblePage()
                ShowSelectedPage()
            ElseIf Not _selected.Visible Then
                SelectedPage = FirstVisiblePage()
            End If
            Invalidate()
        End Sub

        Friend Sub PageStructureChanged(page As RibbonPage)
            If _initializing Then Return
            Dim panel As FlowLayoutPanel = Nothing
            If _pagePanels.TryGetValue(page, panel) Then
                _pagePanels.Remove(page)
                panel.Visible = False
                ' Deferred, as the change may come from a click on one of the buttons being removed.
                If IsHandleCreated Then BeginInvoke(New Action(Sub() DisposePagePanel(panel))) Else DisposePagePanel(panel)
            End If
            If page Is _selected Then ShowSelectedPage()
        End Sub

        Private Sub DisposePagePanel(panel As FlowLayoutPanel)
            For Each gp As RibbonGroupPanel In panel.Controls.OfType(Of RibbonGroupPanel)().ToList()
                If _groupPanels.ContainsKey(gp.Group) AndAlso _groupPanels(gp.Group) Is gp Then _groupPanels.Remove(gp.Group)
                For Each c As Control In gp.ItemsHost.Controls
                    Dim item As BarItem = TryCast(c.Tag, BarItem)
                    If item IsNot Nothing AndAlso _itemControls.ContainsKey(item) Then _itemControls(item).Remove(c)
                Next
            Next
            panel.Dispose()
        End Sub

        Private Sub ShowSelectedPage()
            If _initializing Then Return
            If _selected IsNot Nothing AndAlso Not _pagePanels.ContainsKey(_selected) Then _pagePanels(_selected) = BuildPage(_selected)
            For Each kv As KeyValuePair(Of RibbonPage, FlowLayoutPanel) In _pagePanels
                kv.Value.Visible = kv.Key Is _selected
            Next
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            _tabRects.Clear()
            Dim x As Integer = 2
            _appButtonRect = Rectangle.Empty
            If _showAppButton <> DefaultBoolean.False AndAlso ApplicationButtonDropDownControl IsNot Nothing Then
                Dim w As Integer = TextRenderer.MeasureText(If(_appText = "", "Datei", _appText), Font).Width + 20
                _appButtonRect = New Rectangle(x, 1, w, HeaderHeight - 2)
                Using b As New SolidBrush(Color.FromArgb(43, 87, 154))
                    g.FillRectangle(b, _appButtonRect)
                End Using
                TextRenderer.DrawText(g, If(_appText = "", "Datei", _appText), Font, _appButtonRect, Color.White,
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                x += w + 4
            End If
            For Each p As RibbonPage In _pages
                If Not p.Visible Then Continue For
                Dim w As Integer = TextRenderer.MeasureText(p.Text, Font).Width + 16
                Dim r As New Rectangle(x, 2, w, HeaderHeight - 2)
                _tabRects.Add(New KeyValuePair(Of RibbonPage, Rectangle)(p, r))
                If p Is _selected Then
                    g.FillRectangle(SystemBrushes.Window, r)
                    g.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height)
                End If
                TextRenderer.DrawText(g, p.Text, Font, r, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                x += w + 2
            Next
            g.DrawLine(SystemPens.ControlDark, 0, HeaderHeight - 1, Width, HeaderHeight - 1)
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If e.Button <> MouseButtons.Left Then Return
            If _appButtonRect.Contains(e.Location) Then
                Dim backstage As BackstageViewControl = TryCast(ApplicationButtonDropDownControl, BackstageViewControl)
                If backstage IsNot Nothing Then backstage.ShowBackstage()
                Return
            End If
            For Each kv As KeyValuePair(Of RibbonPage, Rectangle) In _tabRects
                If kv.Value.Contains(e.Location) Then
                    SelectedPage = kv.Key
                    Return
                End If
            Next
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            ' A double click on a tab folds the groups away or back, as Minimized does.
            For Each kv As KeyValuePair(Of RibbonPage, Rectangle) In _tabRects
                If kv.Value.Contains(e.Location) Then Minimized = Not Minimized
            Next
        End Sub
#End Region

#Region "Groups and items"
        Private Function BuildPage(page As RibbonPage) As FlowLayoutPanel
            Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .AutoScroll = True,
                                                   .FlowDirection = FlowDirection.LeftToRight, .Visible = False}
            If page.Appearance.Options.UseBackColor Then panel.BackColor = page.Appearance.BackColor
            If page.Appearance.Options.UseFont Then panel.Font = page.Appearance.Font
            For Each group As RibbonPageGroup In page.Groups
                Dim gp As New RibbonGroupPanel(group)
                For Each item As BarItem In group.ItemLinks
                    Dim c As Control = CreateItemControl(item)
                    gp.ItemsHost.Controls.Add(c)
                    If Not _itemControls.ContainsKey(item) Then
                        _itemControls(item) = New List(Of Control)
                        AddHandler item.Changed, AddressOf Item_Changed
                    End If
                    _itemControls(item).Add(c)
                    UpdateItemControl(item, c)
                Next
                _groupPanels(group) = gp
                gp.UpdateState()
                panel.Controls.Add(gp)
            Next
            _content.Controls.Add(panel)
            Return panel
        End Function

        Friend Sub GroupStateChanged(group As RibbonPageGroup)
            Dim gp As RibbonGroupPanel = Nothing
            If _groupPanels.TryGetValue(group, gp) Then gp.UpdateState()
        End Sub

        Private Sub Item_Changed(sender As Object, e As EventArgs)
            Dim item As BarItem = DirectCast(sender, BarItem)
            Dim list As List(Of Control) = Nothing
            If Not _itemControls.TryGetValue(item, list) Then Return
            For Each c As Control In list
                UpdateItemControl(item, c)
                Dim gp As RibbonGroupPanel = TryCast(c.Parent?.Parent, RibbonGroupPanel)
                If gp IsNot Nothing Then gp.LayoutItems()
            Next
        End Sub

        Private Shared Function IsLarge(item As BarItem) As Boolean
            Return item.RibbonStyle = RibbonItemStyles.Large OrElse
                (item.RibbonStyle And RibbonItemStyles.Large) <> 0 AndAlso item.ImageOptions.LargeImage IsNot Nothing
        End Function

        Private Function CreateItemControl(item As BarItem) As Control
            If TypeOf item Is BarStaticItem Then
                Return New Label With {.AutoSize = True, .Tag = item, .Padding = New Padding(2, 4, 2, 2)}
            End If
            If TypeOf item Is BarEditItem Then Return New BarEditHost(DirectCast(item, BarEditItem))
            Dim b As ButtonBase
            If TypeOf item Is BarCheckItem Then
                b = New CheckBox With {.Appearance = Appearance.Button, .AutoCheck = False}
                b.FlatAppearance.CheckedBackColor = Color.FromArgb(204, 224, 247)
            Else
                b = New Button()
            End If
            b.Tag = item
            b.FlatStyle = FlatStyle.Flat
            b.FlatAppearance.BorderSize = 0
            b.UseVisualStyleBackColor = False
            If IsLarge(item) Then
                b.TextImageRelation = TextImageRelation.ImageAboveText
                b.ImageAlign = ContentAlignment.TopCenter
                b.TextAlign = ContentAlignment.BottomCenter
            Else
                b.TextImageRelation = TextImageRelation.ImageBeforeText
                b.ImageAlign = ContentAlignment.MiddleLeft
                b.TextAlign = ContentAlignment.MiddleLeft
            End If
            AddHandler b.Click, AddressOf ItemButton_Click
            Return b
        End Function

        Private Sub ItemButton_Click(sender As Object, e As EventArgs)
            Dim c As Control = DirectCast(sender, Control)
            Dim item As BarItem = TryCast(c.Tag, BarItem)
            If item Is Nothing Then Return
            Dim subItem As BarSubItem = TryCast(item, BarSubItem)
            If subItem IsNot Nothing Then
                subItem.ShowMenu(c, New Point(0, c.Height))
            Else
                item.PerformClick()
            End If
        End Sub

        Private Sub UpdateItemControl(item As BarItem, c As Control)
            c.Visible = item.IsShown
            c.Enabled = item.Enabled
            Dim host As BarEditHost = TryCast(c, BarEditHost)
            If host IsNot Nothing Then
                host.UpdateFromItem()
                Return
            End If
            c.Text = item.Caption
            c.BackColor = Color.Transparent
            Dim look As AppearanceObject = If(item.Enabled, item.ItemAppearance.Normal, item.ItemAppearance.Disabled)
            look.ApplyTo(c)
            Dim b As ButtonBase = TryCast(c, ButtonBase)
            If b Is Nothing Then Return
            Dim large As Boolean = IsLarge(item)
            Dim img As Image = If(large, If(item.ImageOptions.LargeImage, item.ImageOptions.Image), item.ImageOptions.Image)
            b.Image = img
            Dim textSize As Size = TextRenderer.MeasureText(item.Caption, b.Font)
            If large Then
                Dim w As Integer = If(item.LargeWidth > 0, item.LargeWidth, Math.Max(56, Math.Min(textSize.Width + 10, 110)))
                b.Size = New Size(w, 72)
            Else
                b.Size = New Size(textSize.Width + If(img Is Nothing, 12, img.Width + 16), 24)
            End If
            Dim check As CheckBox = TryCast(c, CheckBox)
            If check IsNot Nothing Then check.Checked = DirectCast(item, BarCheckItem).Checked
        End Sub
#End Region
    End Class

    ''' <summary>A group of the ribbon: its items in columns (a large item fills one, small ones stack by three), its caption below.</summary>
    Friend Class RibbonGroupPanel
        Inherits Panel
        Friend ReadOnly Group As RibbonPageGroup
        Friend ReadOnly ItemsHost As New Panel
        Private ReadOnly _caption As New Label With {.Dock = DockStyle.Bottom, .Height = 18, .TextAlign = ContentAlignment.MiddleCenter,
                                                     .ForeColor = SystemColors.GrayText}

        Friend Sub New(group As RibbonPageGroup)
            Me.Group = group
            Height = 96
            Margin = New Padding(0, 0, 2, 0)
            Padding = New Padding(2)
            ItemsHost.Dock = DockStyle.Fill
            Controls.Add(ItemsHost)
            Controls.Add(_caption)
            AddHandler Paint, Sub(s, e) e.Graphics.DrawLine(SystemPens.ControlDark, Width - 1, 4, Width - 1, Height - 4)
        End Sub

        Friend Sub UpdateState()
            _caption.Text = Group.Text
            Visible = Group.Visible
            Enabled = Group.Enabled
            LayoutItems()
        End Sub

        Friend Sub LayoutItems()
            Dim x As Integer = 2, y As Integer = 2, colWidth As Integer = 0, inColumn As Integer = 0
            For Each c As Control In ItemsHost.Controls
                Dim item As BarItem = TryCast(c.Tag, BarItem)
                If item IsNot Nothing AndAlso Not item.IsShown Then Continue For
                Dim tall As Boolean = c.Height > 40
                If tall OrElse inColumn = 3 Then
                    If inColumn > 0 Then x += colWidth + 2
                    y = 2 : colWidth = 0 : inColumn = 0
                End If
                c.Location = New Point(x, y)
                colWidth = Math.Max(colWidth, c.Width)
                If tall Then
                    x += c.Width + 2
                    colWidth = 0
                Else
                    y += c.Height + 1
                    inColumn += 1
                End If
            Next
            If inColumn > 0 Then x += colWidth + 2
            Width = Math.Max(x + 4, TextRenderer.MeasureText(Group.Text, _caption.Font).Width + 12)
        End Sub
    End Class

    ''' <summary>A BarEditItem in the ribbon: its caption and the editor made from its repository item.</summary>
    Friend Class BarEditHost
        Inherits Panel
        Private ReadOnly _item As BarEditItem
        Private ReadOnly _label As New Label With {.AutoSize = True, .Location = New Point(0, 4)}
        Private _editor As Control
        Private _editorOf As RepositoryItem
        Private _updating As Boolean

        Friend Sub New(item As BarEditItem)
            _item = item
            Tag = item
            Height = 24
            Controls.Add(_label)
        End Sub

        Friend Sub UpdateFromItem()
            _updating = True
            Try
                _label.Text = _item.Caption
                If _editor Is Nothing OrElse _editorOf IsNot _item.Edit Then
                    If _editor IsNot Nothing Then _editor.Dispose()
                    _editorOf = _item.Edit
                    _editor = CreateEditor(_item.Edit)
                    AddHandler _editor.TextChanged, AddressOf Editor_TextChanged
                    Controls.Add(_editor)
                End If
                _editor.Width = If(_item.EditWidth > 0, _item.EditWidth, 100)
                _editor.Location = New Point(If(_item.Caption = "", 0, _label.PreferredWidth + 4), 1)
                Dim text As String = If(_item.EditValue Is Nothing, "", _item.EditValue.ToString())
                If _editor.Text <> text Then _editor.Text = text
                Width = _editor.Right + 2
            Finally
                _updating = False
            End Try
        End Sub

        Private Shared Function CreateEditor(ri As RepositoryItem) As Control
            Dim tb As New TextBox()
            Dim te As RepositoryItemTextEdit = TryCast(ri, RepositoryItemTextEdit)
            If te IsNot Nothing Then
                If te.PasswordChar <> ChrW(0) Then tb.PasswordChar = te.PasswordChar
                If te.MaxLength > 0 Then tb.MaxLength = te.MaxLength
            End If
            Return tb
        End Function

        Private Sub Editor_TextChanged(sender As Object, e As EventArgs)
            If _updating Then Return
            _item.EditValue = _editor.Text
            Dim search As RepositoryItemSearchControl = TryCast(_item.Edit, RepositoryItemSearchControl)
            ' A search editor filters its client grid as the grid's find panel does.
            If search IsNot Nothing Then TryCast(TryCast(search.Client, DevExpress.XtraGrid.GridControl)?.MainView, DevExpress.XtraGrid.Views.Grid.GridView)?.ApplyFindFilter(_editor.Text)
        End Sub
    End Class

    ''' <summary>The status bar at the bottom of a ribbon form.</summary>
    Public Class RibbonStatusBar
        Inherits Panel
        ''' <summary>
        ''' The status bar in this stub is an empty docked panel with no item links of its own. A
        ''' DevExpress RibbonStatusBar shows the items linked into it.
        ''' </summary>
        Public Sub New()
            Dock = DockStyle.Bottom
            Height = 24
        End Sub
        Public Property Ribbon As RibbonControl
    End Class

End Namespace
