' A per-owner task list form: a grid shows only one owner's task rows, and each row's text styling
' is kept in step with the calendar note whose DataKey equals the row's ID. Load sets up the
' toolbar images and the owner filter. The toolbar buttons either restyle the active row and its
' note, or add a new task row to the shared MDIForm data set. Grid events call MDIForm.Synchron
' with "False" before inserts and before edits of one column, and with "True" afterwards.
' InitializeRow copies each note's styling onto its row and marks overdue tasks.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinGrid

Public Class useraufgaben
    ''' <summary>
    ''' Must be assigned before the form loads, because Load reads Owner.Key, Name and
    ''' HeaderAppearance directly.
    ''' </summary>
    Public Owner As Owner
    Private Sub useraufgaben_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.ToolStripStandard.Text = My.Resources.neueAufgabe4
        Me.ToolStripStandard.Image = MDIForm.Bild(Color.White)

        Me.ToolStripwichtig.Text = My.Resources.neueAufgabe5
        Me.ToolStripwichtig.Image = MDIForm.Bild(Color.Red)

        Me.ToolStripinArbeit.Text = My.Resources.neueAufgabe10
        Me.ToolStripinArbeit.Image = MDIForm.Bild(Color.DarkGreen)

        Me.ToolStripNEU.Image = MDIForm.Bild(Color.Azure)

        Me.UltraOwner1.Name = Me.Owner.Key
        ' The Equals filter on the Owner column keeps only the rows whose Owner value matches this
        ' owner's key, so one form never shows another owner's tasks.
        UltraOwner1.DisplayLayout.Bands(0).ColumnFilters("Owner").FilterConditions.Add(FilterComparisionOperator.Equals, Owner.Key)
        UltraOwner1.DisplayLayout.Bands(0).Header.Caption = Owner.Name
        UltraOwner1.DisplayLayout.Bands(0).Header.Appearance.BackColor = Owner.HeaderAppearance.BackColor

    End Sub

#Region "Buttons"

    Private Sub ToolStripStandard_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripStandard.Click
        Dim row As UltraGridRow = UltraOwner1.ActiveRow
        If row Is Nothing Then Exit Sub

        ' The note is found by matching its DataKey to the row's ID. When no note matches, only
        ' the grid cell is restyled, and the calendar is left unchanged.
        Dim Notiz As Note = Get_Notiz(row.Cells("ID").Value)
        If Notiz IsNot Nothing Then
            Notiz.Appearance.ForeColor = Color.Black
            Notiz.Appearance.FontData.Bold = DefaultableBoolean.False
        End If
        row.Cells("Notiz").Appearance.ForeColor = Color.Black
        row.Cells("Notiz").Appearance.FontData.Bold = DefaultableBoolean.False

    End Sub

    Private Sub ToolStripwichtig_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripwichtig.Click
        Dim row As UltraGridRow = UltraOwner1.ActiveRow
        If row Is Nothing Then Exit Sub

        Dim Notiz As Note = Get_Notiz(row.Cells("ID").Value)
        If Notiz IsNot Nothing Then
            Notiz.Appearance.ForeColor = Color.Red
            Notiz.Appearance.FontData.Bold = DefaultableBoolean.True
        End If
        row.Cells("Notiz").Appearance.ForeColor = Color.Red
        row.Cells("Notiz").Appearance.FontData.Bold = DefaultableBoolean.True
    End Sub

    Private Sub ToolStripinArbeit_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripinArbeit.Click
        Dim row As UltraGridRow = UltraOwner1.ActiveRow
        If row Is Nothing Then Exit Sub

        Dim Notiz As Note = Get_Notiz(row.Cells("ID").Value)
        If Notiz IsNot Nothing Then
            Notiz.Appearance.ForeColor = Color.DarkGreen
            Notiz.Appearance.FontData.Bold = DefaultableBoolean.True
        End If
        row.Cells("Notiz").Appearance.ForeColor = Color.DarkGreen
        row.Cells("Notiz").Appearance.FontData.Bold = DefaultableBoolean.True
    End Sub

    Private Sub ToolStripNEU_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripNEU.Click
        'hinzufügen neu
        Dim row As TerminplanerDataSet.AufgabenRow = MDIForm.TerminplanerDataSet.Aufgaben.NewRow
        ' The date is assigned as a short date string, so the stored value carries no time of day.
        row._Date = Date.Now.ToShortDateString
        row.Notiz = My.Resources.neueAufgabe1
        row.Owner = Owner.Key

        ' The row is added to the shared Aufgaben table rather than to this grid. It only appears
        ' here because its Owner was set to this owner's key.
        MDIForm.TerminplanerDataSet.Aufgaben.Rows.Add(row)

        MDIForm.Synchron("True")

    End Sub
#End Region

#Region "Grid"

    Private Sub UltraOwner1_BeforeRowInsert(sender As System.Object, e As Infragistics.Win.UltraWinGrid.BeforeRowInsertEventArgs) Handles UltraOwner1.BeforeRowInsert
        ' Paired with AfterRowInsert, which calls Synchron with "True" again once the row exists.
        MDIForm.Synchron("False")
    End Sub

    Private Sub UltraOwner1_AfterRowInsert(sender As System.Object, e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraOwner1.AfterRowInsert
        ' Moves the new row to its correct place under the grid's current sort.
        e.Row.RefreshSortPosition()
        MDIForm.Synchron("True")


    End Sub
    Private Sub UltraOwner1_CellChange(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraOwner1.CellChange
        ' Only the column whose caption equals the neueAufgabe6 resource toggles strikeout. A
        ' checked cell strikes through both the grid text and the matching note, and an unchecked
        ' cell clears both.
        If e.Cell.Column.Header.Caption = My.Resources.neueAufgabe6 Then
            Dim Notiz As Note = Get_Notiz(e.Cell.Row.Cells("ID").Value)

            If Not CBool(e.Cell.Text) Then
                e.Cell.Row.Cells("Notiz").Appearance.FontData.Strikeout = DefaultableBoolean.False
                Notiz.Appearance.FontData.Strikeout = DefaultableBoolean.False
            End If

            If CBool(e.Cell.Text) Then
                e.Cell.Row.Cells("Notiz").Appearance.FontData.Strikeout = DefaultableBoolean.True
                Notiz.Appearance.FontData.Strikeout = DefaultableBoolean.True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does a linear scan over all calendar notes and returns the first one whose DataKey equals
    ''' the given key, or Nothing when none matches.
    ''' </summary>
    Public Function Get_Notiz(ByVal Datakey As Integer) As Note
        Dim notenumerator As NoteEnumerator = MDIForm.UltraCalendarInfo1.Notes.GetEnumerator()
        While (notenumerator.MoveNext())
            Dim Notiz As Note = notenumerator.Current

            If Notiz.DataKey = Datakey Then
                Return Notiz

            End If
        End While
        Return Nothing
    End Function

    Private Sub UltraOwner1_BeforeCellActivate(sender As System.Object, e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles UltraOwner1.BeforeCellActivate
        ' Entering the neueAufgabe9 column calls Synchron with "False", and entering any other
        ' column calls it with "True". AfterCellUpdate on that same column restores "True" once
        ' the edit is committed.
        If e.Cell.Column.Header.Caption = My.Resources.neueAufgabe9 Then MDIForm.Synchron("False") Else MDIForm.Synchron("True")

    End Sub

    Private Sub UltraOwner1_AfterCellUpdate(sender As System.Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraOwner1.AfterCellUpdate
        If e.Cell.Column.Header.Caption = My.Resources.neueAufgabe9 Then MDIForm.Synchron("True")
    End Sub

    Private Sub UltraOwner1_InitializeRow(sender As System.Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraOwner1.InitializeRow
        ' Any exception while styling is caught and ignored, so that row keeps whatever appearance
        ' it already had.
        Try
            Dim Notiz As Note = Get_Notiz(e.Row.Cells("ID").Value)
            Dim Datum As Date = e.Row.Cells("Date").Value

            If Notiz Is Nothing Then Exit Sub

            ' Both values are reduced to short date strings first, so the time of day is ignored.
            ' For example, a task dated yesterday gives 1, while a task dated today gives 0 and is
            ' not treated as overdue.
            Dim Compare As Integer = Date.Compare(Date.Now.ToShortDateString, Datum.ToShortDateString)

            e.Row.Cells("Notiz").Appearance.ForeColor = Notiz.Appearance.ForeColor
            e.Row.Cells("Notiz").Appearance.FontData.Bold = Notiz.Appearance.FontData.Bold
            e.Row.Cells("Notiz").Appearance.FontData.Strikeout = Notiz.Appearance.FontData.Strikeout

            ' A struck-through note means the task is done, so the Erledigt checkbox is set to
            ' match.
            If Notiz.Appearance.FontData.Strikeout = DefaultableBoolean.True Then
                e.Row.Cells("Erledigt").Value = True

            End If

            ' Vergangene Rot hervorheben
            If Compare = 1 Then
                ' The colours are compared through ToArgb so that only the colour value matters.
                ' Overdue in-progress tasks stay dark green and bold, and any other overdue task
                ' turns red.
                If Notiz.Appearance.ForeColor.ToArgb() = Color.DarkGreen.ToArgb() Then
                    e.Row.Cells("Notiz").Appearance.ForeColor = Color.DarkGreen
                    e.Row.Cells("Notiz").Appearance.FontData.Bold = DefaultableBoolean.True
                Else
                    e.Row.Cells("Notiz").Appearance.ForeColor = Color.Red

                End If

                If Notiz.Appearance.FontData.Strikeout = DefaultableBoolean.True Then
                    ' Overdue finished tasks are hidden unless MDIForm.CheckBoxErledigt is
                    ' checked.
                    If MDIForm.CheckBoxErledigt.Checked = False Then e.Row.Hidden = True
                End If

            End If

        Catch ex As Exception


        End Try


    End Sub

#End Region

End Class
