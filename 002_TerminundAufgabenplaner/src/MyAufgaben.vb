' Draws the task grid with note colors based on task type, due date and done state, and links the
' grid to the main window. A click records this form's name and raises GotFocus, which enables the
' task ribbon groups. Opening a cell editor calls Synchron(False), and hiding it calls
' Synchron(True).
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository

Public Class MyAufgaben

    Private Sub GridAufgaben_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridAufgaben.CustomDrawCell
        Try
            Dim dr As DataRow = CType(GridAufgaben.GetDataRow(e.RowHandle), DataRow)

            If e.Column.FieldName = "Notiz" Then
                ' The overdue check below overrides these colors, so a type 2 task with a past
                ' date is drawn red, not green.
                If dr("AufgabenTyp") = 1 Then 'dringend/wichtig
                    e.Appearance.ForeColor = Color.Red
                ElseIf dr("AufgabenTyp") = 2 Then 'wichtig
                    e.Appearance.ForeColor = Color.DarkGreen
                Else     'nur erledigen
                    e.Appearance.ForeColor = Color.Black
                End If
                'Überfällig...
                If dr("Datum") < Date.Now.ToShortDateString Then
                    e.Appearance.ForeColor = Color.Red
                ElseIf dr("Datum") >= Date.Now.ToShortDateString And dr("Erledigt") = True Then
                    e.Appearance.ForeColor = Color.Black
                    e.Appearance.FontStyleDelta = FontStyle.Strikeout
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridAufgaben_Click(sender As Object, e As EventArgs) Handles GridAufgaben.Click
        ActiveAufgabe = Name
        ' Raising GotFocus here runs MyAufgaben_GotFocus, so a click on the grid also enables the
        ' ribbon groups.
        OnGotFocus(e)
    End Sub

    Private Sub MyAufgaben_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        MDIForm.RibbonPageGroupAufgaben.Enabled = True
        MDIForm.RibbonPageGroupAufgL.Enabled = True
    End Sub

    Private Sub GridAufgaben_CustomRowCellEditForEditing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridAufgaben.CustomRowCellEditForEditing
        MDIForm.Synchron(False)
    End Sub

    Private Sub GridAufgaben_HiddenEditor(sender As Object, e As EventArgs) Handles GridAufgaben.HiddenEditor
        MDIForm.Synchron(True)
    End Sub

End Class
