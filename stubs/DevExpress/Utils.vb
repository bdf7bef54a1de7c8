' Stand-in for DevExpress.Utils (DevExpress WinForms, not to be had here): appearance settings and the enums the forms set.
Imports System.Drawing
Imports System.Windows.Forms
Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum
    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum
    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum
    Public Enum ToolTipIconType
        None
        Application
        Asterisk
        [Error]
        Exclamation
        Hand
        Information
        Question
        Warning
    End Enum
    Public Enum Locations
        [Default]
        Left
        Top
        Right
        Bottom
    End Enum
    Public Enum ToolTipAnchor
        [Default]
        [Object]
        Cursor
    End Enum
    Public Enum GroupStyle
        [Default]
        Title
        Light
        Card
        Inherited
    End Enum

    Public Class KeyShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseImage As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
    End Class

    ''' <summary>Colours and font of a part of a control; setting a value switches its Use flag on.</summary>
    Public Class AppearanceObject
        Private _backColor As Color = Color.Empty, _backColor2 As Color = Color.Empty, _borderColor As Color = Color.Empty, _foreColor As Color = Color.Empty
        Private _font As Font
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
        ''' <summary>
        ''' GradientMode and BackColor2 are only stored here, and neither ApplyTo uses them, while
        ''' DevExpress paints a gradient from BackColor to BackColor2.
        ''' </summary>
        Public Property GradientMode As Drawing2D.LinearGradientMode
        Public Event Changed As EventHandler

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value : Options.UseBackColor = True : OnChanged()
            End Set
        End Property
        Public Property BackColor2 As Color
            Get
                Return _backColor2
            End Get
            Set(value As Color)
                _backColor2 = value : OnChanged()
            End Set
        End Property
        ''' <summary>
        ''' The colour and its Use flag are kept, but neither ApplyTo writes a border colour, while
        ''' DevExpress draws borders in it.
        ''' </summary>
        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(value As Color)
                _borderColor = value : Options.UseBorderColor = True : OnChanged()
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value : Options.UseForeColor = True : OnChanged()
            End Set
        End Property
        Public Property Font As Font
            Get
                Return If(_font, Control.DefaultFont)
            End Get
            Set(value As Font)
                _font = value : Options.UseFont = value IsNot Nothing : OnChanged()
            End Set
        End Property
        ''' <summary>Style added to the font where the appearance is used (e.g. Strikeout on one grid cell).</summary>
        Public Property FontStyleDelta As FontStyle
        Public Function GetFont() As Font
            If FontStyleDelta = FontStyle.Regular Then Return Font
            Return New Font(Font, Font.Style Or FontStyleDelta)
        End Function
        Public Function GetForeColor() As Color
            Return If(_foreColor.IsEmpty, SystemColors.ControlText, _foreColor)
        End Function
        Public Function GetForeBrush(cache As DevExpress.Utils.Drawing.GraphicsCache) As Brush
            Return cache.GetSolidBrush(GetForeColor())
        End Function

        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Writes the set values onto a WinForms cell style / control colours.</summary>
        Friend Sub ApplyTo(style As DataGridViewCellStyle)
            If Options.UseBackColor AndAlso Not _backColor.IsEmpty Then style.BackColor = _backColor
            If Options.UseForeColor AndAlso Not _foreColor.IsEmpty Then style.ForeColor = _foreColor
            If (Options.UseFont AndAlso _font IsNot Nothing) OrElse FontStyleDelta <> FontStyle.Regular Then
                Dim f = If(_font, If(style.Font, Control.DefaultFont))
                style.Font = If(FontStyleDelta = FontStyle.Regular, f, New Font(f, f.Style Or FontStyleDelta))
            End If
            ' Only HAlignment is mapped here, always onto a Middle alignment, and Default leaves
            ' the cell's alignment as it was. VAlignment is ignored in this stub, while DevExpress
            ' also places text at the top or bottom.
            If Options.UseTextOptions Then
                Select Case TextOptions.HAlignment
                    Case HorzAlignment.Center : style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    Case HorzAlignment.Far : style.Alignment = DataGridViewContentAlignment.MiddleRight
                    Case HorzAlignment.Near : style.Alignment = DataGridViewContentAlignment.MiddleLeft
                End Select
            End If
        End Sub

        Friend Sub ApplyTo(c As Control)
            ' a control that can't be transparent keeps its own background
            If Options.UseBackColor AndAlso Not _backColor.IsEmpty AndAlso (_backColor.A = 255 OrElse TypeOf c Is UserControl OrElse TypeOf c Is Panel OrElse TypeOf c Is Label) Then c.BackColor = _backColor
            If Options.UseForeColor AndAlso Not _foreColor.IsEmpty Then c.ForeColor = _foreColor
            If Options.UseFont AndAlso _font IsNot Nothing Then c.Font = _font
        End Sub
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class
End Namespace

Namespace DevExpress.Utils.Drawing
    ''' <summary>Drawing surface handed to custom-draw handlers; keeps the brushes it makes and frees them on Dispose.</summary>
    Public Class GraphicsCache
        Implements IDisposable
        Private ReadOnly _brushes As New Dictionary(Of Color, SolidBrush)
        Public ReadOnly Property Graphics As Graphics
        Public Sub New(g As Graphics)
            Graphics = g
        End Sub
        Public Function GetSolidBrush(c As Color) As Brush
            Dim b As SolidBrush = Nothing
            If Not _brushes.TryGetValue(c, b) Then
                b = New SolidBrush(c) : _brushes(c) = b
            End If
            Return b
        End Function
        Public Sub DrawImage(img As Image, r As Rectangle)
            Graphics.DrawImage(img, r)
        End Sub
        Public Sub DrawString(text As String, font As Font, brush As Brush, r As Rectangle)
            Graphics.DrawString(text, font, brush, r)
        End Sub
        Public Sub FillRectangle(brush As Brush, r As Rectangle)
            Graphics.FillRectangle(brush, r)
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            For Each b In _brushes.Values
                b.Dispose()
            Next
            _brushes.Clear()
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils.Menu
    Public Class DXMenuItem
        Public Property Caption As String
        Public Property Tag As Object
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property BeginGroup As Boolean
        Public ReadOnly Property ImageOptions As New DXMenuItemImageOptions
        Public Event Click As EventHandler
        Public Sub New()
        End Sub
        Public Sub New(caption As String)
            Me.Caption = caption
        End Sub
        Public Sub New(caption As String, click As EventHandler)
            Me.Caption = caption
            If click IsNot Nothing Then AddHandler Me.Click, click
        End Sub
        Public Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class DXMenuItemImageOptions
        Public Property Image As Image
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
    End Class

    Public Class DXSubMenuItem
        Inherits DXMenuItem
        Public ReadOnly Property Items As New List(Of DXMenuItem)
        Public Sub New()
        End Sub
        Public Sub New(caption As String)
            MyBase.New(caption)
        End Sub
    End Class

    Public Class DXPopupMenu
        Inherits DXSubMenuItem
    End Class
End Namespace
