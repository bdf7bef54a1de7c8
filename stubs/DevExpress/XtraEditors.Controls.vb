' Stand-in for DevExpress.XtraEditors.Controls (DevExpress WinForms, not to be had here): editor buttons, list items, event args and enums.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Glyph
        Close
        Right
        Left
        Up
        Down
        OK
        Plus
        Minus
        Undo
        Redo
        Search
        Clear
        Separator
        Delete
        Ellipsis
        Combo
        SpinUp
        SpinDown
        SpinRight
        SpinLeft
        DropDown
    End Enum
    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum
    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum
    Public Enum ColorText
        Native
        [Integer]
    End Enum
    Public Enum CheckBoxStyle
        [Default]
        Custom
        SvgToggle1
        SvgCheckBox1
        SvgStar1
        SvgHeart1
        SvgFlag1
        SvgThumb1
    End Enum
    Public Enum CheckStyles
        Standard
        Radio
        UserDefined
    End Enum
    Public Enum PictureSizeMode
        Clip
        Stretch
        Zoom
        StretchHorizontal
        StretchVertical
        Squeeze
    End Enum
    Public Enum PictureStoreMode
        [Default]
        [Object]
        Image
        ByteArray
    End Enum
    Public Enum CameraMenuItemVisibility
        Auto
        Always
        Never
    End Enum
    Public Enum EditValueChangedFiringMode
        [Default]
        Buffered
    End Enum

    Public Class EditorButtonImageOptions
        Public Property Location As DevExpress.XtraEditors.ImageLocation
        Public Property Image As Image
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
    End Class

    Public Class EditorButton
        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Width As Integer = -1
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property IsLeft As Boolean
        Public Property ImageOptions As New EditorButtonImageOptions
        Public Property Shortcut As KeyShortcut
        Public Property Appearance As New SerializableAppearanceObject
        Public Property ToolTip As String = ""
        Public Property Tag As Object
        Public Sub New()
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut, appearance As SerializableAppearanceObject,
                       appearanceHovered As SerializableAppearanceObject, appearancePressed As SerializableAppearanceObject,
                       appearanceDisabled As SerializableAppearanceObject, toolTip As String, tag As Object, superTip As Object, toolTipAnchor As ToolTipAnchor)
            ' DevExpress keeps every constructor argument on the button, but this stub drops
            ' appearanceHovered, appearancePressed, appearanceDisabled, superTip and
            ' toolTipAnchor. A null imageOptions or appearance leaves the default objects in
            ' place.
            Me.Kind = kind : Me.Caption = caption : Me.Width = width : Me.Enabled = enabled : Me.Visible = visible : Me.IsLeft = isLeft
            If imageOptions IsNot Nothing Then Me.ImageOptions = imageOptions
            Me.Shortcut = shortcut
            If appearance IsNot Nothing Then Me.Appearance = appearance
            Me.ToolTip = toolTip : Me.Tag = tag
        End Sub
    End Class

    Public Class EditorButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of EditorButton)
        Public Event Changed As EventHandler
        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            MyBase.InsertItem(index, item) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class
    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class OpenLinkEventArgs
        Inherits EventArgs
        Public Property EditValue As Object
        Public Property Handled As Boolean
        Public Sub New(editValue As Object)
            Me.EditValue = editValue
        End Sub
    End Class
    Public Delegate Sub OpenLinkEventHandler(sender As Object, e As OpenLinkEventArgs)

    ''' <summary>One entry of a CheckedListBoxControl: value, shown text, check state.</summary>
    Public Class CheckedListBoxItem
        Public Property Value As Object
        Public Property Description As String
        Friend Zustand As CheckState
        Friend Owner As CheckedListBoxControl
        Public Property Enabled As Boolean = True
        ''' <summary>A state set by the code shows in the item's list.</summary>
        Public Property CheckState As CheckState
            Get
                Return Zustand
            End Get
            Set(value As CheckState)
                Zustand = value
                If Owner IsNot Nothing Then Owner.Zeigen(Me)
            End Set
        End Property
        Public Sub New()
        End Sub
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value : Me.Description = description
        End Sub
        Public Sub New(value As Object, description As String, checkState As CheckState)
            Me.Value = value : Me.Description = description : Me.CheckState = checkState
        End Sub
        Public Sub New(value As Object, isChecked As Boolean)
            Me.Value = value : Me.CheckState = If(isChecked, CheckState.Checked, CheckState.Unchecked)
        End Sub
        Public Overrides Function ToString() As String
            If Not String.IsNullOrEmpty(Description) Then Return Description
            Return If(Value Is Nothing, "", Value.ToString())
        End Function
    End Class

    Public Class ComboBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of Object)
        Public Event Changed As EventHandler
        Public Sub AddRange(items As Object())
            For Each i In items
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As Object)
            MyBase.InsertItem(index, item) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As Object)
            MyBase.SetItem(index, item) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
