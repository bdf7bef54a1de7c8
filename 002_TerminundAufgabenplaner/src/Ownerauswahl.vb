''' <summary>
''' Lets the user confirm or cancel a choice of schedule owner; each button sets DialogResult, which
''' closes a modal dialog and returns that value to the caller, while OwnerListItem wraps an Owner
''' so lists display it.
''' </summary>
Public Class Ownerauswahl
    Private Sub abbrechen_Click(sender As Object, e As EventArgs) Handles abbrechen.Click
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        DialogResult = DialogResult.OK
    End Sub
End Class
Friend Class OwnerListItem
    Private _owner As Infragistics.Win.UltraWinSchedule.Owner

    Friend Sub New(owner As Infragistics.Win.UltraWinSchedule.Owner)
        _owner = owner
    End Sub

    Public ReadOnly Property Owner As Infragistics.Win.UltraWinSchedule.Owner
        Get
            Return _owner
        End Get
    End Property

    ''' <summary>
    ''' List controls show items through ToString, so the owner's Name becomes the visible text.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Owner.Name
    End Function
End Class
