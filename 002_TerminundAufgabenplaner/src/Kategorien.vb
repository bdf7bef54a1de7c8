Public Class Kategorien

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Leere_entfernen()
        ' Writes the pending changes before Synchron runs, so the main window resynchronises
        ' against saved data.
        MDIForm.KategorieTableAdapter.Update(MDIForm.TerminplanerDataSet.Kategorie)
        MDIForm.Synchron("True")
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        MDIForm.Synchron("True")
        Me.Close()
    End Sub

    Private Sub Kategorien_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Binds to the main window's table rather than this form's own dataset, so edits reach the
        ' table that OK saves.
        KategorieBindingSource.DataSource = MDIForm.TerminplanerDataSet.Kategorie
        DataGridView1.DataSource = KategorieBindingSource.DataSource
        DataGridView1.Refresh()
    End Sub

    ''' <summary>
    ''' Handling this event replaces the grid's default error dialog for invalid cell values.
    ''' </summary>
    Private Sub DataGridView1_DataError(sender As System.Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        MessageBox.Show("Sie haben nicht alle wichtigen Felder ausgefüllt!", "Eingabe-Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub DataGridView1_CurrentCellChanged(sender As Object, e As EventArgs) Handles DataGridView1.CurrentCellChanged
        ' Mono's DataGridView adds the row for its new-item row twice (the first stays empty) and loses the
        ' entry after: the row is added to the table here, in place of blank ones left, while the new-item row is off.
        ' A row the grid opened itself (on a click with two or more rows; Enter leaves it open) is ended first and
        ' the grid refilled, as Mono's DataView tells the ended row as added again.
        Dim zeile = DataGridView1.CurrentRow
        If zeile Is Nothing OrElse Not zeile.IsNewRow OrElse zeile.DataBoundItem IsNot Nothing Then Exit Sub
        Dim spalte = DataGridView1.CurrentCell.ColumnIndex
        BindingContext(DataGridView1.DataSource).EndCurrentEdit()
        CType(BindingContext(DataGridView1.DataSource), CurrencyManager).Refresh()
        Leere_entfernen()
        MDIForm.TerminplanerDataSet.Kategorie.Rows.Add(MDIForm.TerminplanerDataSet.Kategorie.NewRow())
        DataGridView1.AllowUserToAddRows = True
        DataGridView1.CurrentCell = DataGridView1.Rows(DataGridView1.NewRowIndex - 1).Cells(spalte)
    End Sub

    ''' <summary>
    ''' Drops the rows added for the new-item row and left without a category, so that they are neither saved
    ''' nor counted as categories. The new-item row goes off first, or the grid moves onto it and a row is added again.
    ''' </summary>
    Private Sub Leere_entfernen()
        DataGridView1.AllowUserToAddRows = False
        For Each leer In MDIForm.TerminplanerDataSet.Kategorie.Select("Kategorie IS NULL")
            leer.Delete()
        Next
    End Sub

    Private Sub Kategorien_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Mono's DataGridView deletes the selected rows on the Delete key without raising UserDeletingRow: the
        ' form (KeyPreview) takes the key, and each row goes only when that handler lets it.
        If e.KeyCode <> Keys.Delete OrElse Not DataGridView1.Focused Then Exit Sub
        e.Handled = True
        Leere_entfernen()
        For Each zeile In DataGridView1.SelectedRows.Cast(Of DataGridViewRow)().ToList()
            Dim frage As New DataGridViewRowCancelEventArgs(zeile)
            DataGridView1_UserDeletingRow(DataGridView1, frage)
            If Not frage.Cancel Then CType(zeile.DataBoundItem, DataRowView).Delete()
        Next
        DataGridView1.AllowUserToAddRows = True
    End Sub

    Private Sub DataGridView1_UserDeletingRow(sender As System.Object, e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles DataGridView1.UserDeletingRow
        ' Refuses to delete the last category; the user must rename it or add another first.
        If MDIForm.TerminplanerDataSet.Kategorie.Select("", "", System.Data.DataViewRowState.CurrentRows).Length = 1 Then
            MessageBox.Show("Sie können die letzte Kategorie nicht löschen!" & vbNewLine & "benennen Sie die Katerie um oder legen Sie zuerst eine neue Kategorie an!" & vbNewLine & "Danach müssen Sie alle Teilnehmer bearbeiten und der neuen Kategorie zuordnen.", "Löschen nicht möglich")
            e.Cancel = True
        Else
            If MessageBox.Show(My.Resources.Kateloeschen, My.Resources.Kateloeschen1, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                e.Cancel = True
            End If
        End If
    End Sub

End Class
