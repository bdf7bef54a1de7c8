''' <summary>
''' Lets the user edit a holiday table and save it as an XML file in the same folder as the database
''' path from MDIForm. On load, the table is filled only if the path lookup succeeds and the file
''' exists. The button writes the table back and closes with OK. Column 2 stores a colour as an ARGB
''' integer: it is chosen by clicking the cell and redrawn as the cell background before each row is
''' painted.
''' </summary>
Public Class Feiertage

    Private Sub Feiertage_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If MDIForm.getDatenpfad(MDIForm.DatenbankPfad) Then
            sPath = System.IO.Path.GetDirectoryName(MDIForm.DatenbankPfad)
            If System.IO.File.Exists(sPath & "\Feiertage.xml") Then
                Me.TerminplanerDataSet.Feiertage.ReadXml(sPath & "\Feiertage.xml")
            End If
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.TerminplanerDataSet.Feiertage.WriteXml(sPath & "\Feiertage.xml")
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub FeiertageDataGridView_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles FeiertageDataGridView.CellClick
        ' A negative RowIndex means the header row, so header clicks open no dialog.
        If e.ColumnIndex = 2 AndAlso e.RowIndex >= 0 Then
            Dim cell As System.Windows.Forms.DataGridViewCell = FeiertageDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex)
            If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim col As Color = ColorDialog1.Color
                cell.Style.BackColor = col
                ' Stores the colour as a signed integer, for example opaque red gives -65536,
                ' which RowPrePaint turns back into a colour.
                cell.Value = col.ToArgb()
            End If
        End If
    End Sub

    Private Sub FeiertageDataGridView_DataError(sender As System.Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles FeiertageDataGridView.DataError
        MessageBox.Show("Sie haben nicht alle wichtigen Felder ausgefüllt!", "Eingabe-Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub FeiertageDataGridView_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles FeiertageDataGridView.RowPrePaint
        ' An empty or unconvertible value raises an error that is skipped, so that row keeps its
        ' default background.
        On Error Resume Next
        FeiertageDataGridView.Rows(e.RowIndex).Cells(2).Style.BackColor = Color.FromArgb(CInt(FeiertageDataGridView.Rows(e.RowIndex).Cells(2).Value))
    End Sub

End Class
