' Stand-in for DevExpress.XtraEditors.Repository (DevExpress WinForms, not to be had here): the settings objects behind editors and grid cells.
Imports System.ComponentModel
Imports System.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Namespace DevExpress.XtraEditors.Repository
    Public Enum CalendarView
        [Default]
        Classic
        Vista
        Fluent
        TouchUI
        Simple
    End Enum

    Public Class FormatInfo
        Public Property FormatString As String = ""
        Public Property FormatType As Integer
    End Class

    Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class

    Public Class MaskSettings
        Private ReadOnly _values As New Dictionary(Of String, Object)
        Public Sub [Set](name As String, value As Object)
            _values(name) = value
        End Sub
        Public Function [Get](name As String) As Object
            Dim v As Object = Nothing
            _values.TryGetValue(name, v)
            Return v
        End Function
    End Class

    Public Class CheckBoxOptions
        Public Property Style As CheckBoxStyle
        Public Property SvgColorChecked As Color
        Public Property SvgColorUnchecked As Color
    End Class

    ''' <summary>Settings of an editor; the editor that owns it (or the grid column using it) reads them.</summary>
    <ToolboxItem(False)>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        ''' <summary>True between BeginInit and EndInit: the designer's values raise no EditValueChanged.</summary>
        Public ReadOnly Property IsLoading As Boolean
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _IsLoading = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _IsLoading = False
            OnPropertiesChanged()
        End Sub
        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property Tag As Object
        Public Property NullText As String = ""
        Public Property AllowHtmlDraw As DefaultBoolean = DefaultBoolean.Default
        Public Property BorderStyle As BorderStyles
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public ReadOnly Property Mask As New MaskProperties
        Public ReadOnly Property MaskSettings As New MaskSettings
        Private _textEditStyle As TextEditStyles
        Public Property TextEditStyle As TextEditStyles
            Get
                Return _textEditStyle
            End Get
            Set(value As TextEditStyles)
                _textEditStyle = value : OnPropertiesChanged()
            End Set
        End Property
                ''' <summary>
                ''' In DevExpress, changing a repository item's settings raises PropertiesChanged.
                ''' Here only TextEditStyle, the Caption of RepositoryItemCheckEdit and EndInit
                ''' raise it, so every other property changes without notice.
                ''' </summary>
                Public Event PropertiesChanged As EventHandler
        Protected Sub OnPropertiesChanged()
            RaiseEvent PropertiesChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public Property PasswordChar As Char
        Public Property MaxLength As Integer
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property Items As New ComboBoxItemCollection
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Public Property MaxValue As Decimal
        Public Property MinValue As Decimal
        Public Property Increment As Decimal = 1
        Public Property IsFloatValue As Boolean = True
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
        Public Property CalendarView As CalendarView
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemTimeSpanEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemColorEdit
        Inherits RepositoryItemButtonEdit
        Public Property ColorText As ColorText
        Public Property ShowCustomColors As Boolean = True
        Public Property ShowSystemColors As Boolean = True
        ''' <summary>The colour is written to the bound value as an Integer (ARGB) rather than a Color.</summary>
        Public Property StoreColorAsInteger As Boolean
        Public Property AutomaticColor As Color = Color.Black
    End Class

    Public Class RepositoryItemColorPickEdit
        Inherits RepositoryItemColorEdit
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private _caption As String = ""
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : OnPropertiesChanged()
            End Set
        End Property
        Public ReadOnly Property CheckBoxOptions As New CheckBoxOptions
        Public Property CheckStyle As CheckStyles
    End Class

    Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Public Property PictureStoreMode As PictureStoreMode
        Public Property ShowCameraMenuItem As CameraMenuItemVisibility
        Public Property SizeMode As PictureSizeMode
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
        Public Property Maximum As Integer = 100
        Public Property Minimum As Integer
        Public Property [Step] As Integer = 10
    End Class

    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemButtonEdit
        Public Property DataSource As Object
        Public Property DisplayMember As String = ""
        Public Property ValueMember As String = ""
    End Class

    Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemLookUpEditBase
        Public Property PopupView As DevExpress.XtraGrid.Views.Base.BaseView
    End Class

    Public Class RepositoryItemSearchLookUpEdit
        Inherits RepositoryItemGridLookUpEdit
    End Class

    Public Class RepositoryItemSearchControl
        Inherits RepositoryItemButtonEdit
        Public Property Client As Object
    End Class

    Public Class ClearButton
        Inherits EditorButton
        Public Sub New()
            MyBase.New(ButtonPredefines.Clear)
        End Sub
    End Class

    Public Class SearchButton
        Inherits EditorButton
        Public Sub New()
            MyBase.New(ButtonPredefines.Search)
        End Sub
    End Class
End Namespace
