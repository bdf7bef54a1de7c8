' Stand-in for DevExpress.Utils.Svg.SvgImage (DevExpress WinForms, not to be had here). Reads resx entries of kind raw "DevExpress.Utils.Svg.SvgImage, DevExpress.Stub|<svg text, may be empty>" (TypeConverter from string).
Imports System.ComponentModel
Namespace DevExpress.Utils.Svg
    <TypeConverter(GetType(SvgImageConverter))>
    Public Class SvgImage
        Public Property Text As String = ""
        Public Sub New()
        End Sub
        Public Sub New(text As String)
            Me.Text = text
        End Sub
    End Class

    Public Class SvgImageConverter
        Inherits TypeConverter
        Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
            Return sourceType Is GetType(String) OrElse sourceType Is GetType(Byte()) OrElse MyBase.CanConvertFrom(context, sourceType)
        End Function
        Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As Globalization.CultureInfo, value As Object) As Object
            If TypeOf value Is String Then Return New SvgImage(CStr(value))
            If TypeOf value Is Byte() Then Return New SvgImage(Text.Encoding.UTF8.GetString(CType(value, Byte())))
            Return MyBase.ConvertFrom(context, culture, value)
        End Function
    End Class
End Namespace
