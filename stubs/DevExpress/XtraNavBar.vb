' Stand-in for DevExpress.XtraNavBar (DevExpress WinForms, not to be had here): a navigation pane panel with one header button per
' group at its bottom; the active group's control container fills the rest. A header click makes that group active and pressed
' and raises Click.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Namespace DevExpress.XtraNavBar
    Public Enum NavBarGroupStyle
        [Default]
        LargeIconsText
        SmallIconsText
        LargeIconsList
        SmallIconsList
        ControlContainer
    End Enum
    Public Enum NavBarViewKind
        [Default]
        ExplorerBar
        SideBar
        NavigationPane
    End Enum

    Public Class NavPaneOptions
        Public Property ExpandedWidth As Integer
        Public Property ShowExpandButton As Boolean = True
        Public Property ShowOverflowButton As Boolean = True
        Public Property ShowOverflowPanel As Boolean = True
    End Class

    Public Class NavBarGroupControlContainer
        Inherits Panel
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
    End Class

    Public Class NavBarGroup
        Inherits Component
        Private _caption As String = ""
        Friend ReadOnly Header As New Button With {.Dock = DockStyle.Bottom, .Height = 30, .FlatStyle = FlatStyle.Flat, .TextAlign = ContentAlignment.MiddleLeft}
        Public Property Name As String = ""
        Public Property Expanded As Boolean
        Public Property GroupClientHeight As Integer
        Public Property GroupStyle As NavBarGroupStyle
        Public Property ControlContainer As NavBarGroupControlContainer
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : Header.Text = value
            End Set
        End Property
    End Class

    Public Class NavBarGroupCollection
        Inherits System.Collections.ObjectModel.Collection(Of NavBarGroup)
        Private ReadOnly _owner As NavBarControl
        Friend Sub New(owner As NavBarControl)
            _owner = owner
        End Sub
        Public Sub AddRange(groups As NavBarGroup())
            For Each g In groups
                Add(g)
            Next
        End Sub
        ''' <summary>
        ''' Only adding a group adds a header here; removing or replacing a group in Groups leaves
        ''' its old header button in the pane in this stub, while DevExpress takes a removed group
        ''' off the control.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As NavBarGroup)
            MyBase.InsertItem(index, item)
            _owner.AddHeader(item)
        End Sub
        Default Public Overloads ReadOnly Property Item(name As String) As NavBarGroup
            Get
                Return Me.FirstOrDefault(Function(g) g.Name = name)
            End Get
        End Property
    End Class

    Public Class NavBarControl
        Inherits Panel
        Implements ISupportInitialize
        Private _activeGroup As NavBarGroup
        Public ReadOnly Property Groups As NavBarGroupCollection
        Public ReadOnly Property OptionsNavPane As New NavPaneOptions
        Public Property AllowGlyphSkinning As Boolean
        Public Property ExplorerBarShowGroupButtons As Boolean = True
        ''' <summary>
        ''' PaintStyleKind, View, the OptionsNavPane settings and each group's GroupStyle and
        ''' Expanded are stored but never read in this stub, which always shows header buttons at
        ''' the bottom; in DevExpress the view kind decides how the groups are painted.
        ''' </summary>
        Public Property PaintStyleKind As NavBarViewKind
        Public Property View As Object
        ''' <summary>The group whose header the user pressed last.</summary>
        Public Property PressedGroup As NavBarGroup

        Public Sub New()
            Groups = New NavBarGroupCollection(Me)
        End Sub

        Friend Sub AddHeader(g As NavBarGroup)
            AddHandler g.Header.Click, Sub(s, e)
                                           PressedGroup = g
                                           ActiveGroup = g
                                           OnClick(e)
                                       End Sub
            Controls.Add(g.Header)
            g.Header.SendToBack()
            If _activeGroup Is Nothing Then _activeGroup = g
        End Sub

        Public Property ActiveGroup As NavBarGroup
            Get
                Return _activeGroup
            End Get
            Set(value As NavBarGroup)
                _activeGroup = value : ShowActive()
            End Set
        End Property

        Private Sub ShowActive()
            For Each g In Groups
                Dim active = g Is _activeGroup
                g.Header.Font = New Font(Font, If(active, FontStyle.Bold, FontStyle.Regular))
                If g.ControlContainer IsNot Nothing Then
                    g.ControlContainer.Dock = DockStyle.Fill
                    g.ControlContainer.Visible = active
                    If active Then g.ControlContainer.BringToFront()
                End If
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowActive()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraNavBar.ViewInfo
    Public Class NavigationPaneViewInfoRegistrator
    End Class
End Namespace
