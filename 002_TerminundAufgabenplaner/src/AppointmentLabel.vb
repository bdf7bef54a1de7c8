''' <summary>
''' Pairs a display text with a color and, on first request, draws a 16-pixel square swatch of that
''' color outlined in the system window-text color, then caches it.
''' </summary>
<Serializable()> _
Public Class AppointmentLabel
    Dim _displayText As String = String.Empty
    Dim _color As Color = Color.Transparent
    Dim _image As Image = Nothing
    Shared ReadOnly IMAGE_SIZE As Integer = 16

    Public Sub New(ByVal displayText As String, ByVal color As Color)
        _displayText = displayText
        _color = color
    End Sub

    Public ReadOnly Property [DisplayText]() As String
        Get
            Return _displayText
        End Get
    End Property

    Public ReadOnly Property [Color]() As Color
        Get
            Return _color
        End Get
    End Property

    Public ReadOnly Property [Image]() As Image
        Get
            ' The swatch is drawn only on the first read; later reads return the same cached
            ' bitmap instance.
            If _image Is Nothing Then
                Dim size As Integer = AppointmentLabel.IMAGE_SIZE
                Dim brush As New SolidBrush(Color)
                Dim pen As New Pen(SystemColors.WindowText)

                Dim buffer As New Bitmap(size, size)
                Dim dc As Graphics = Graphics.FromImage(buffer)
                dc.FillRectangle(brush, 0, 0, size, size)
                ' The outline uses size - 1 because DrawRectangle's pen extends one pixel past the
                ' given bounds; with size 16 the border covers pixels 0 through 15.
                dc.DrawRectangle(pen, 0, 0, size - 1, size - 1)
                pen.Dispose()
                brush.Dispose()
                dc.Dispose()
                _image = buffer
            End If
            Return _image
        End Get
    End Property

    Public Overrides Function [ToString]() As String
        Return DisplayText
    End Function
End Class
