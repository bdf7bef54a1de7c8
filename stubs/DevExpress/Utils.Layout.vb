' Stand-in for DevExpress.Utils.Layout.StackPanel (DevExpress WinForms, not to be had here): a FlowLayoutPanel laying out its controls left to right (StackPanel's default direction).
Imports System.ComponentModel
Imports System.Windows.Forms
Namespace DevExpress.Utils.Layout
    Public Class StackPanel
        Inherits FlowLayoutPanel
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub New()
            FlowDirection = FlowDirection.LeftToRight
            WrapContents = False
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
        Public Sub AddControl(c As Control)
            Controls.Add(c)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
