''' <summary>
''' Dialog form whose OK and Cancel buttons set DialogResult accordingly and close it, so the caller
''' can read which was chosen.
''' </summary>
Public Class AdrUebernahme
    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
