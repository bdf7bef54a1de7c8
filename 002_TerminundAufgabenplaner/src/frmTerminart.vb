' Edits appointment types in a grid that shares the main form's dataset, table adapter and binding
' source. Loading refills the table from the database, binds the grid and gives the duration
' column a list of interval multiples. OK writes all grid changes back through the adapter and
' then reloads the types on the main form. Cancel only reloads them, without writing.
Imports DevExpress.XtraScheduler

Public Class frmTerminart

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        MDIForm.TerminartenTableAdapter.Update(MDIForm.TerminplanerDataSet.Terminarten)
        MDIForm.Terminarten_laden()
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        MDIForm.Terminarten_laden()
        Me.Close()
    End Sub

    Private Sub frmTerminart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Clearing is switched on just for this fill so existing rows are replaced rather than
        ' merged. It is switched off again for the adapter's later fills.
        MDIForm.TerminartenTableAdapter.ClearBeforeFill = True
        MDIForm.TerminartenTableAdapter.Fill(MDIForm.TerminplanerDataSet.Terminarten)
        MDIForm.TerminartenTableAdapter.ClearBeforeFill = False

        Me.TerminartenBindingSource.DataSource = MDIForm.TerminartenBindingSource.DataSource
        TerminplanerDataSet = MDIForm.TerminplanerDataSet

        Dim rep1 As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox

        ' This builds ten choices that are multiples of the interval. For example, with an
        ' interval of 15 the choices run from "15 Minuten" to "150 Minuten".
        For i As Integer = 1 To 10
            Dim wert As Integer = Deklar.Intervall * i
            rep1.Items.AddRange(New String() {wert & " Minuten"})
        Next
        GridControl1.RepositoryItems.Add(rep1)
        GridView1.Columns("Dauer").ColumnEdit = rep1

        AppointmentLabelEdit1.Storage = MDIForm.SchedulerControl1.DataStorage
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' No is the default button, so pressing Enter keeps the row. A row deleted here
            ' reaches the database only through the Update in OK.
            If MessageBox.Show(My.Resources.Terminloeschen, My.Resources.Terminloeschen1, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim v As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                v.DeleteRow(v.FocusedRowHandle)
            Else
                Exit Sub
            End If
        End If
    End Sub

    Private Sub GridView1_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridView1.RowClick
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' The label list is matched by position, so its order must match the grid's data source
        ' row order.
        Dim dataIndex As Integer = view.GetDataSourceRowIndex(view.FocusedRowHandle)
        AppointmentLabelEdit1.SelectedIndex = dataIndex
    End Sub

    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        MDIForm.SchedulerControl1.DataStorage.Resources.Storage.RefreshData()
    End Sub

End Class
