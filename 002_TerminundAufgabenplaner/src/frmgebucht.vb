''' <summary>
''' Dialog for editing the Gebuchtals table of the dataset shared through MDIForm in a grid. Loading
''' binds the grid to that table, and changes stay local until OK writes them back with the table
''' adapter or Cancel discards them with RejectChanges. The Delete key removes the focused row after
''' confirmation.
''' </summary>
Public Class frmgebucht
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        MDIForm.GebuchtalsTableAdapter.Update(MDIForm.TerminplanerDataSet.Gebuchtals)

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        MDIForm.TerminplanerDataSet.Gebuchtals.RejectChanges()
        Me.Close()
    End Sub

    Private Sub frmTerminart_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        GebuchtalsBindingSource.DataSource = MDIForm.TerminplanerDataSet.Gebuchtals
        ' The grid binds to the table itself, not to the binding source.
        Me.GridControl1.DataSource = GebuchtalsBindingSource.DataSource
        ' Picked colors are stored as integers instead of Color objects.
        TryCast(RepositoryItemColorPickEdit1, DevExpress.XtraEditors.Repository.RepositoryItemColorEdit).StoreColorAsInteger = True
        AppointmentStatusEdit1.Storage = MDIForm.SchedulerControl1.DataStorage
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' No is the default button, so pressing Enter keeps the row.
            If MessageBox.Show(My.Resources.Terminloeschen, My.Resources.Terminloeschen1, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
            view.DeleteRow(view.FocusedRowHandle)
        End If
        ' This runs on every key press, not only on Delete.
        AppointmentStatusEdit1.RefreshEditValue()
    End Sub

    Private Sub AppointmentStatusEdit1_BeforePopup(sender As Object, e As EventArgs) Handles AppointmentStatusEdit1.BeforePopup
        ' Reloads the scheduler storage before the list opens, so the popup shows current
        ' statuses.
        CType(MDIForm.SchedulerControl1.DataStorage, DevExpress.XtraScheduler.ISchedulerStorageBase).RefreshData()
    End Sub
End Class
