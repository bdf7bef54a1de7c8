' Stand-in for DevExpress.XtraTab (DevExpress WinForms, not to be had here): a TabControl whose headers can be hidden.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Namespace DevExpress.XtraTab
    Public Class XtraTabPage
        Inherits TabPage
    End Class

    Public Class XtraTabPageCollection
        Private ReadOnly _owner As XtraTabControl
        Friend Sub New(owner As XtraTabControl)
            _owner = owner
        End Sub
        Public Sub AddRange(pages As XtraTabPage())
            CType(_owner, TabControl).TabPages.AddRange(pages)
        End Sub
        Public Sub Add(page As XtraTabPage)
            CType(_owner, TabControl).TabPages.Add(page)
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return CType(_owner, TabControl).TabPages.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As XtraTabPage
            Get
                Return CType(CType(_owner, TabControl).TabPages(index), XtraTabPage)
            End Get
        End Property
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Private _showTabHeader As DefaultBoolean = DefaultBoolean.Default
        Public Shadows ReadOnly Property TabPages As XtraTabPageCollection
        ''' <summary>
        ''' Handlers get a plain EventArgs here, without the previous and new page that DevExpress
        ''' passes with SelectedPageChanged.
        ''' </summary>
        Public Event SelectedPageChanged As EventHandler

        Public Sub New()
            TabPages = New XtraTabPageCollection(Me)
        End Sub

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        ''' <summary>With False the page headers are hidden (pages are switched from code).</summary>
        Public Property ShowTabHeader As DefaultBoolean
            Get
                Return _showTabHeader
            End Get
            Set(value As DefaultBoolean)
                _showTabHeader = value
                ' Only False changes the look here. Setting True or Default later leaves the
                ' flattened headers in place, whereas DevExpress shows the headers again.
                If value = DefaultBoolean.False Then
                    Appearance = TabAppearance.FlatButtons
                    ItemSize = New Size(0, 1)
                    SizeMode = TabSizeMode.Fixed
                End If
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent SelectedPageChanged(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
