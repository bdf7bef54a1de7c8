' Stand-in for DevExpress.XtraEditors.SimpleButton (DevExpress WinForms, not to be had here):
' a plain WinForms button.
Namespace DevExpress.XtraEditors
    Public Class SimpleButton
        Inherits System.Windows.Forms.Button
    End Class
End Namespace
