Public Class Kategorien

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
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

    Private Sub DataGridView1_UserDeletingRow(sender As System.Object, e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles DataGridView1.UserDeletingRow
        ' Refuses to delete the last category; the user must rename it or add another first.
        If MDIForm.TerminplanerDataSet.Kategorie.Count = 1 Then
            MessageBox.Show("Sie können die letzte Kategorie nicht löschen!" & vbNewLine & "benennen Sie die Katerie um oder legen Sie zuerst eine neue Kategorie an!" & vbNewLine & "Danach müssen Sie alle Teilnehmer bearbeiten und der neuen Kategorie zuordnen.", "Löschen nicht möglich")
            e.Cancel = True
        Else
            If MessageBox.Show(My.Resources.Kateloeschen, My.Resources.Kateloeschen1, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                e.Cancel = True
            End If
        End If
    End Sub

End Class
