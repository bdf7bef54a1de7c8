' Stand-in for DevExpress.XtraEditors.SimpleButton (DevExpress WinForms, not to be had here):
' a plain WinForms button.
Namespace DevExpress.XtraEditors
    Public Class SimpleButton
        Inherits System.Windows.Forms.Button
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property ImageOptions As New SimpleButtonImageOptions(Me)
        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
    End Class

    Public Class SimpleButtonImageOptions
        Private ReadOnly _owner As System.Windows.Forms.Button
        Public Sub New(owner As System.Windows.Forms.Button)
            _owner = owner
        End Sub
        Public Property Image As System.Drawing.Image
            Get
                Return _owner.Image
            End Get
            Set(value As System.Drawing.Image)
                _owner.Image = value
            End Set
        End Property
        ''' <summary>
        ''' This stub only stores the value and never draws it, while DevExpress shows the SVG
        ''' image.
        ''' </summary>
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
        Public Property Location As ImageLocation
    End Class
End Namespace
