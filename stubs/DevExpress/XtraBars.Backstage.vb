' Stand-in for the backstage view of DevExpress.XtraBars.Ribbon (DevExpress WinForms, not to be had here):
' a plain panel over the form with the items listed on the left and the chosen tab's client control on the right.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    <Flags>
    Public Enum BackstageViewShowRibbonItems
        None = 0
        FormButtons = 1
        Title = 2
        All = 3
    End Enum

    Public Enum BackstageViewStyle
        [Default]
        Office2010
        Office2013
    End Enum

    Public Class BackstageViewItemEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BackstageViewItemBase
        Public Sub New(item As BackstageViewItemBase)
            Me.Item = item
        End Sub
    End Class

    Public Delegate Sub BackstageViewItemEventHandler(sender As Object, e As BackstageViewItemEventArgs)

    Public Class BackstageViewItemImages
        Public Property Image As Image
    End Class

    Public Class BackstageViewItemImageOptions
        Public ReadOnly Property ItemNormal As New BackstageViewItemImages
    End Class

    <ToolboxItem(False)>
    Public Class BackstageViewItemBase
        Inherits Component
        Friend Owner As BackstageViewControl
        Public Property Name As String = ""
    End Class

    <ToolboxItem(False)>
    Public Class BackstageViewItemSeparator
        Inherits BackstageViewItemBase
    End Class

    <ToolboxItem(False)>
    Public Class BackstageViewItem
        Inherits BackstageViewItemBase
        Public Property Caption As String = ""
        Public ReadOnly Property ImageOptions As New BackstageViewItemImageOptions
        Public Event ItemPressed As BackstageViewItemEventHandler
        Protected Sub OnItemPressed()
            RaiseEvent ItemPressed(Me, New BackstageViewItemEventArgs(Me))
        End Sub
        ''' <summary>What choosing the item in the list does.</summary>
        Friend Overridable Sub Press()
            OnItemPressed()
        End Sub
    End Class

    ''' <summary>A command: choosing it closes the view and raises ItemClick and ItemPressed.</summary>
    <ToolboxItem(False)>
    Public Class BackstageViewButtonItem
        Inherits BackstageViewItem
        Public Event ItemClick As BackstageViewItemEventHandler
        Friend Overrides Sub Press()
            If Owner IsNot Nothing Then Owner.CloseBackstage()
            RaiseEvent ItemClick(Me, New BackstageViewItemEventArgs(Me))
            OnItemPressed()
        End Sub
    End Class

    ''' <summary>A tab: choosing it shows its ContentControl and raises ItemPressed.</summary>
    <ToolboxItem(False)>
    Public Class BackstageViewTabItem
        Inherits BackstageViewItem
        Public Property ContentControl As BackstageViewClientControl
        Public Property Selected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.SelectedTab Is Me
            End Get
            Set(value As Boolean)
                If value AndAlso Owner IsNot Nothing Then Owner.SelectedTab = Me
            End Set
        End Property
        Friend Overrides Sub Press()
            If Owner IsNot Nothing Then Owner.SelectedTab = Me
            OnItemPressed()
        End Sub
    End Class

    ''' <summary>The page of a tab; the code adds its own controls to it.</summary>
    Public Class BackstageViewClientControl
        Inherits Panel
    End Class

    ''' <summary>A captioned list of recent entries.</summary>
    Public Class RecentStackPanel
        Inherits Panel
        ''' <summary>
        ''' Caption and CaptionToContentIndent are only stored in this stub, and nothing draws the
        ''' caption. A DevExpress RecentStackPanel shows its caption above its entries.
        ''' </summary>
        Public Property Caption As String = ""
        Public Property CaptionToContentIndent As Integer
    End Class

    Public Class BackstageViewOffice2013StyleOptions
        Public Property RightPaneContentVerticalOffset As Integer
    End Class

    Public Class BackstageViewItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of BackstageViewItemBase)
        Private ReadOnly _owner As BackstageViewControl
        Friend Sub New(owner As BackstageViewControl)
            _owner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BackstageViewItemBase)
            MyBase.InsertItem(index, item)
            item.Owner = _owner
            _owner.BuildList()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Owner = Nothing
            MyBase.RemoveItem(index)
            _owner.BuildList()
        End Sub
    End Class

    ''' <summary>
    ''' Hidden until the ribbon's application button opens it; it then covers the form: the items down the left
    ''' (a back button, Escape or a command closes it), the selected tab's client control on the right.
    ''' </summary>
    Public Class BackstageViewControl
        Inherits Control
        Implements ISupportInitialize

        Private Const ListWidth As Integer = 240
        Private ReadOnly _items As BackstageViewItemCollection
        Private ReadOnly _list As New Panel With {.BackColor = Color.FromArgb(43, 87, 154), .ForeColor = Color.White}
        Private _selected As BackstageViewTabItem

        Public Sub New()
            _items = New BackstageViewItemCollection(Me)
            Visible = False
            BackColor = SystemColors.Window
            Controls.Add(_list)
            BuildList()
        End Sub

        Public ReadOnly Property Items As BackstageViewItemCollection
            Get
                Return _items
            End Get
        End Property
        ''' <summary>
        ''' Style, Office2013StyleOptions, BackstageViewShowRibbonItems and VisibleInDesignTime are
        ''' only stored in this stub, so the view looks and behaves the same for every value. In
        ''' DevExpress, Style picks the Office 2010 or Office 2013 look of the backstage view.
        ''' </summary>
        Public ReadOnly Property Office2013StyleOptions As New BackstageViewOffice2013StyleOptions
        Public Property BackstageViewShowRibbonItems As BackstageViewShowRibbonItems
        Public Property OwnerControl As RibbonControl
        Public Property Style As BackstageViewStyle
        Public Property VisibleInDesignTime As Boolean

        Public Property SelectedTab As BackstageViewTabItem
            Get
                Return _selected
            End Get
            Set(value As BackstageViewTabItem)
                _selected = value
                ShowContent()
                For Each b As Control In _list.Controls
                    If TypeOf b.Tag Is BackstageViewItem Then b.BackColor = If(b.Tag Is _selected, Color.FromArgb(25, 60, 115), Color.Transparent)
                Next
            End Set
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                Return If(_selected Is Nothing, -1, _items.IndexOf(_selected))
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < _items.Count AndAlso TypeOf _items(value) Is BackstageViewTabItem Then
                    SelectedTab = DirectCast(_items(value), BackstageViewTabItem)
                End If
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            BuildList()
            ShowContent()
        End Sub

        ''' <summary>Opens the view over the whole client area of the form.</summary>
        Friend Sub ShowBackstage()
            If Parent IsNot Nothing Then
                Dock = DockStyle.None
                Bounds = Parent.ClientRectangle
                Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right Or AnchorStyles.Bottom
            End If
            BuildList()
            ShowContent()
            Visible = True
            BringToFront()
            Focus()
        End Sub

        Friend Sub CloseBackstage()
            Visible = False
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            If keyData = Keys.Escape AndAlso Visible Then
                CloseBackstage()
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is BackstageViewClientControl Then ShowContent()
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            _list.Bounds = New Rectangle(0, 0, ListWidth, ClientSize.Height)
            Dim content As New Rectangle(ListWidth, 0, Math.Max(0, ClientSize.Width - ListWidth), ClientSize.Height)
            For Each c As Control In Controls
                If TypeOf c Is BackstageViewClientControl Then c.Bounds = content
            Next
        End Sub

        ''' <summary>Only the selected tab's client control is shown.</summary>
        Private Sub ShowContent()
            Dim current As Control = If(_selected Is Nothing, Nothing, _selected.ContentControl)
            For Each c As Control In Controls
                If TypeOf c Is BackstageViewClientControl Then c.Visible = c Is current
            Next
            PerformLayout()
        End Sub

        ''' <summary>The list on the left: back button, then the items in order.</summary>
        Friend Sub BuildList()
            If _list Is Nothing Then Return
            For Each old As Control In _list.Controls.Cast(Of Control)().ToList()
                old.Dispose()
            Next
            Dim y As Integer = 4
            Dim back As New Button With {.Text = "←", .FlatStyle = FlatStyle.Flat, .ForeColor = Color.White,
                                         .Bounds = New Rectangle(8, y, 36, 30)}
            back.FlatAppearance.BorderSize = 0
            AddHandler back.Click, Sub() CloseBackstage()
            _list.Controls.Add(back)
            y += 40
            For Each it As BackstageViewItemBase In _items
                If TypeOf it Is BackstageViewItemSeparator Then
                    _list.Controls.Add(New Label With {.BorderStyle = BorderStyle.Fixed3D, .Bounds = New Rectangle(12, y + 3, ListWidth - 24, 2)})
                    y += 8
                    Continue For
                End If
                Dim vi As BackstageViewItem = TryCast(it, BackstageViewItem)
                If vi Is Nothing Then Continue For
                Dim b As New Button With {.Text = vi.Caption, .Image = vi.ImageOptions.ItemNormal.Image, .FlatStyle = FlatStyle.Flat,
                                          .ForeColor = Color.White, .TextAlign = ContentAlignment.MiddleLeft,
                                          .ImageAlign = ContentAlignment.MiddleLeft, .TextImageRelation = TextImageRelation.ImageBeforeText,
                                          .Bounds = New Rectangle(0, y, ListWidth, 36), .Tag = vi}
                b.FlatAppearance.BorderSize = 0
                If vi Is _selected Then b.BackColor = Color.FromArgb(25, 60, 115)
                AddHandler b.Click, AddressOf ListButton_Click
                _list.Controls.Add(b)
                y += 38
            Next
        End Sub

        Private Sub ListButton_Click(sender As Object, e As EventArgs)
            Dim vi As BackstageViewItem = TryCast(DirectCast(sender, Control).Tag, BackstageViewItem)
            If vi IsNot Nothing Then vi.Press()
        End Sub
    End Class

End Namespace
