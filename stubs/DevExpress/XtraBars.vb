' Stand-in for DevExpress.XtraBars (DevExpress WinForms bar items, not to be had here):
' plain items that the ribbon stand-in shows as buttons, check buttons, labels and editors.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    ''' <summary>
    ''' Carries only Item here, while the DevExpress ItemClickEventArgs also gives the Link that was
    ''' clicked.
    ''' </summary>
    Public Class ItemClickEventArgs
        Inherits EventArgs
        Private ReadOnly _item As BarItem
        Public Sub New(item As BarItem)
            _item = item
        End Sub
        Public ReadOnly Property Item As BarItem
            Get
                Return _item
            End Get
        End Property
    End Class

    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionInMenu
        CaptionGlyph
    End Enum

    Public Enum BarItemLinkAlignment
        [Default]
        Left
        Right
    End Enum

    ''' <summary>Images of an item: Image (small) and LargeImage.</summary>
    Public Class BarItemImageOptions
        ''' <summary>
        ''' Only Image and LargeImage exist here, while the DevExpress image options also offer
        ''' SvgImage and image-index settings.
        ''' </summary>
        Friend Owner As BarItem
        Private _image As Image
        Private _large As Image
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                If Owner IsNot Nothing Then Owner.OnChanged()
            End Set
        End Property
        Public Property LargeImage As Image
            Get
                Return _large
            End Get
            Set(value As Image)
                _large = value
                If Owner IsNot Nothing Then Owner.OnChanged()
            End Set
        End Property
    End Class

    ''' <summary>Colours of an item in its normal and disabled state.</summary>
    Public Class BarItemAppearances
        Public ReadOnly Property Normal As New AppearanceObject
        Public ReadOnly Property Disabled As New AppearanceObject
    End Class

    ''' <summary>An item of the ribbon: caption, image, visibility; a click raises ItemClick.</summary>
    <ToolboxItem(False)>
    Public Class BarItem
        Inherits Component
        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visibility As BarItemVisibility = BarItemVisibility.Always
        Private ReadOnly _imageOptions As New BarItemImageOptions()

        Public Event ItemClick As ItemClickEventHandler
        ''' <summary>Raised when what the item shows changes, so the ribbon updates its button.</summary>
        Friend Event Changed As EventHandler

        Public Sub New()
            _imageOptions.Owner = Me
        End Sub

        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property LargeWidth As Integer
        Public Property RibbonStyle As Ribbon.RibbonItemStyles = Ribbon.RibbonItemStyles.All
        Public Property PaintStyle As BarItemPaintStyle
        Public ReadOnly Property ItemAppearance As New BarItemAppearances
        Public ReadOnly Property ItemInMenuAppearance As New BarItemAppearances

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                OnChanged()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                OnChanged()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value
                OnChanged()
            End Set
        End Property

        Public ReadOnly Property ImageOptions As BarItemImageOptions
            Get
                Return _imageOptions
            End Get
        End Property

        Friend ReadOnly Property IsShown As Boolean
            Get
                Return _visibility = BarItemVisibility.Always OrElse _visibility = BarItemVisibility.OnlyInRuntime
            End Get
        End Property

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>What a click on the item does: raises ItemClick (nothing while disabled).</summary>
        Public Overridable Sub PerformClick()
            If Not _enabled Then Return
            OnItemClick(New ItemClickEventArgs(Me))
        End Sub

        Protected Overridable Sub OnItemClick(e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub
    End Class

    <ToolboxItem(False)>
    Public Class BarButtonItem
        Inherits BarItem
    End Class

    ''' <summary>Text only, no click of its own.</summary>
    <ToolboxItem(False)>
    Public Class BarStaticItem
        Inherits BarItem
    End Class

    ''' <summary>A check item: a click toggles Checked, which raises CheckedChanged.</summary>
    <ToolboxItem(False)>
    Public Class BarCheckItem
        Inherits BarItem
        Private _checked As Boolean
        Public Event CheckedChanged As ItemClickEventHandler

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                OnChanged()
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me))
            End Set
        End Property

        Public Overrides Sub PerformClick()
            If Not Enabled Then Return
            Checked = Not Checked
            MyBase.PerformClick()
        End Sub
    End Class

    <ToolboxItem(False)>
    Public Class BarToggleSwitchItem
        Inherits BarCheckItem
    End Class

    ''' <summary>An item that shows the editor of its repository item; EditValue holds what is typed.</summary>
    <ToolboxItem(False)>
    Public Class BarEditItem
        Inherits BarItem
        Private _editValue As Object
        Private _edit As RepositoryItem
        Public Event EditValueChanged As EventHandler
        Public Property Alignment As BarItemLinkAlignment
        Public Property EditWidth As Integer

        Public Property Edit As RepositoryItem
            Get
                Return _edit
            End Get
            Set(value As RepositoryItem)
                _edit = value
                OnChanged()
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                If Object.Equals(_editValue, value) Then Return
                _editValue = value
                OnChanged()
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    ''' <summary>One entry of a sub item's drop-down list.</summary>
    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
    End Class

    Public Class LinksInfo
        Inherits List(Of LinkPersistInfo)
    End Class

    ''' <summary>An item that drops down a menu of the items in LinksPersistInfo; choosing one clicks it.</summary>
    <ToolboxItem(False)>
    Public Class BarSubItem
        Inherits BarItem
        Public ReadOnly Property LinksPersistInfo As New LinksInfo

        ''' <summary>
        ''' DevExpress drops down its own popup menu for a sub item, but this stub builds a new
        ''' WinForms ContextMenuStrip on each call. It leaves out null and hidden entries and adds a
        ''' separator only when the menu already has entries. If no entry is left, it clicks the sub
        ''' item itself instead of showing an empty menu.
        ''' </summary>
        Friend Sub ShowMenu(owner As Control, location As Point)
            Dim menu As New ContextMenuStrip()
            For Each info As LinkPersistInfo In LinksPersistInfo
                Dim item As BarItem = info.Item
                If item Is Nothing OrElse Not item.IsShown Then Continue For
                If info.BeginGroup AndAlso menu.Items.Count > 0 Then menu.Items.Add(New ToolStripSeparator())
                Dim mi As New ToolStripMenuItem(item.Caption, item.ImageOptions.Image)
                mi.Enabled = item.Enabled
                If TypeOf item Is BarCheckItem Then mi.Checked = DirectCast(item, BarCheckItem).Checked
                AddHandler mi.Click, Sub() item.PerformClick()
                menu.Items.Add(mi)
            Next
            If menu.Items.Count = 0 Then
                MyBase.PerformClick()
                Return
            End If
            menu.Show(owner, location)
        End Sub
    End Class

End Namespace
