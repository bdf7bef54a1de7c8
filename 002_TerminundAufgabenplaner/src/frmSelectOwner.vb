' Dialog that lists the calendar's visible owners and hands the chosen one back through
' SelectedOwner. OK keeps the selection, while Cancel clears it so SelectedOwner returns Nothing.
Imports Infragistics.Win.UltraWinSchedule

Public Class frmSelectOwner

    Public Sub New(ByVal calendarInfo As UltraCalendarInfo, ByVal caption As String)
        If calendarInfo Is Nothing Then Throw New ArgumentNullException()

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Initialisierungen nach dem Aufruf von InitializeComponent() hinzufügen.
        Me.lblDescription.Text = caption
        Me.lstOwners11.Items.Clear()

        Dim i As Int32
        For i = 0 To calendarInfo.VisibleOwners.Count - 1
            ' Each owner is wrapped in an OwnerListItem, which SelectedOwner later casts back to
            ' recover the Owner.
            Dim item As New OwnerListItem(calendarInfo.VisibleOwners(i))
            Me.lstOwners11.Items.Add(item)
        Next i
        ' Preselects the first owner, so pressing OK without choosing returns it.
        Me.lstOwners11.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Gets the currently selected owner.
    ''' </summary>
    Public ReadOnly Property SelectedOwner() As Owner
        Get
            If lstOwners11.SelectedIndex = -1 Then
                Return Nothing
            Else
                Dim item As OwnerListItem = CType(lstOwners11.SelectedItem, OwnerListItem)
                Return IIf(item IsNot Nothing, item.Owner, Nothing)
            End If
        End Get
    End Property

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' Leaves the selection untouched, so SelectedOwner reports the chosen owner after closing.
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Clearing the selection makes SelectedOwner return Nothing, so a caller checking only the
        ' property still sees the cancel.
        lstOwners11.SelectedIndex = -1
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
