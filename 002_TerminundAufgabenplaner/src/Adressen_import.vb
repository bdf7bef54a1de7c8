' Imports an address list from the sheet Tabelle1 of an Excel workbook into the address table of
' the main form's table adapter. Clicking import reads the sheet into the shared DS field and
' builds fifteen combo boxes named Combo0 to Combo14, each offering the sheet's column captions,
' so the user can pick a source column for each target field. The chosen mapping can be written to
' and read back from Feldzuordnung.res under appData. Clicking Ultrafertig then inserts one
' address per sheet row using those choices, so import must run first; without it DS is Nothing
' and the click ends in its error message.
Imports System.IO
Imports System.Data.OleDb
Imports System.Resources
Public Class Adressen_import

    ''' <summary>
    ''' Replaced by every import and read later by Ultrafertig_Click, so the rows inserted are
    ''' always those of the most recently opened workbook.
    ''' </summary>
    Public DS As DataSet

    Private Sub UltraButtonlöschen_Click(sender As Object, e As EventArgs) Handles UltraButtonlöschen.Click
        If MessageBox.Show("Sind Sie Sicher, dass Sie alle Adressen löschen wollen?", "Adressen löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' DeleteAdr runs against the database, so the in-memory Adressen table is refilled
            ' right after to keep the main form's data in step.
            MDIForm.AdressenTableAdapter.DeleteAdr()
            MDIForm.AdressenTableAdapter.Fill(MDIForm.TerminplanerDataSet.Adressen)
            MessageBox.Show("alle Adressen wurden gelöscht!", "Adressen löschen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            UltraButtonlöschen.Enabled = False
        End If
    End Sub

    Private Sub UltraButtonEnd_Click(sender As Object, e As EventArgs) Handles UltraButtonEnd.Click
        Me.Close()
    End Sub

    Private Sub UltraButtonimport_Click(sender As Object, e As EventArgs) Handles UltraButtonimport.Click
        UltraButtonlöschen.Enabled = False
        UltraLabel1.Visible = False

        OpenFileDialog1.Filter = "Excel-Files (*.xls)|*.xls|Excel Worksheets|*.xlsx"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Try
                Dim Excelcommand As OleDbDataAdapter = Nothing
                Dim Excelconnection As OleDbConnection = Nothing
                Dim ext As String = Path.GetExtension(OpenFileDialog1.FileName).ToLowerInvariant()

                ' The extension is compared in lower case. Any other extension leaves Excelconnection
                ' Nothing, and Fill ends up in the catch.
                If ext = ".xls" Then
                    Excelconnection = New OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source=" & OpenFileDialog1.FileName & "; Extended Properties=Excel 8.0;")
                ElseIf ext = ".xlsx" Then
                    Excelconnection = New OleDbConnection("Provider = Microsoft.ACE.OLEDB.12.0; data source=" & OpenFileDialog1.FileName & "; Extended Properties=Excel 12.0;")
                End If
                Excelcommand = New OleDbDataAdapter("select * from [Tabelle1$]", Excelconnection)
                DS = New DataSet()
                Excelcommand.Fill(DS)
                Excelconnection.Close()


                ' Combo boxes are stacked 20 pixels apart from y = 15, so Combo0 sits at 15 and
                ' Combo14 at 15 + 14 * 20 = 295.
                Dim nLocY As Integer = 15
                For i As Integer = 0 To 14 Step 1
                    ' Combo boxes left by an earlier import are removed and disposed first, so
                    ' that lookups by name such as "Combo3" find the box holding the new
                    ' workbook's columns.
                    Dim oldCbb As Control = AdrFelder.Controls.Item("Combo" & i)
                    If oldCbb IsNot Nothing Then
                        AdrFelder.Controls.Remove(oldCbb)
                        oldCbb.Dispose()
                    End If
                    Dim cbb As New ComboBox
                    cbb.Location = New Point(144, nLocY)
                    cbb.Size = New Point(261, 21)
                    cbb.Name = "Combo" & i
                    For col As Integer = 0 To DS.Tables(0).Columns.Count - 1 Step 1
                        ' Caption equals the column name unless it is set otherwise, and
                        ' AddFieldValue later uses the selected text as a column name for reading
                        ' row values.
                        cbb.Items.Add(DS.Tables(0).Columns(col).Caption)

                    Next
                    AdrFelder.Controls.Add(cbb)
                    nLocY = nLocY + 20
                Next

                GroupAdr.Visible = True
                UltraButton1.Visible = True
                Ultraspeichern.Visible = True

            Catch ex As Exception
                MessageBox.Show(ex.Message.ToString, "Fehler")
            End Try
        End If
    End Sub

    Private Sub Ultraspeichern_Click(sender As Object, e As EventArgs) Handles Ultraspeichern.Click

        If Not Directory.Exists(appData) Then
            Directory.CreateDirectory(appData)
        End If

        ' Stores one entry per combo box, keyed "0" to "14", holding its current text; unmapped
        ' boxes are saved with empty text.
        Dim resourceWriter As ResourceWriter = New ResourceWriter(appData & "Feldzuordnung.res")

        Try
            For i = 0 To 14
                resourceWriter.AddResource(i.ToString, AdrFelder.Controls.Item("Combo" & i).Text)
            Next
        Finally
            resourceWriter.Close()
        End Try
        MessageBox.Show("Zuordnung wurde gespeichert!", "Adressen importieren", MessageBoxButtons.OK, MessageBoxIcon.Information)


    End Sub

    Private Sub UltraButton1_Click(sender As Object, e As EventArgs) Handles UltraButton1.Click
        ' The file is read only when getDatenpfad returns True for its path; otherwise the user is
        ' told no mapping has been saved.
        If MDIForm.getDatenpfad(appData & "Feldzuordnung.res") Then

            Dim resourceReader As ResourceReader = New ResourceReader(appData & "Feldzuordnung.res")

            Try
                Dim resEnum As System.Collections.IDictionaryEnumerator = resourceReader.GetEnumerator
                While resEnum.MoveNext

                    ' Each key "0" to "14" is appended to "Combo" to find the box whose text is
                    ' restored, which relies on the combo boxes already existing from an import.
                    AdrFelder.Controls.Item("Combo" & resEnum.Key).Text = resEnum.Value.ToString
                End While
            Finally
                resourceReader.Close()
            End Try

        Else
            MessageBox.Show("Sie haben keine Zuordnung gespeichert!", "Adressen importieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


    End Sub

    Private Sub Ultrafertig_Click(sender As Object, e As EventArgs) Handles Ultrafertig.Click
        Try

            ' Rows filled from the sheet are Unchanged, so Delete only marks them and the indexes
            ' stay stable while looping; AcceptChanges then removes them. Example: 10 rows, 2 with
            ' an empty first column, leave 8 rows and a progress maximum of 8.
            For i As Integer = 0 To DS.Tables(0).Rows.Count - 1
                If DS.Tables(0).Rows(i).IsNull(0) Then
                    DS.Tables(0).Rows(i).Delete()
                End If
            Next
            DS.Tables(0).AcceptChanges()

            UltraProgressBar1.Visible = True
            Ultrafertig.Enabled = False
            ' DoEvents lets the progress bar repaint here and on every row, since the import runs
            ' on the UI thread.
            Application.DoEvents()


            UltraProgressBar1.Maximum = DS.Tables(0).Rows.Count


            For Each row As DataRow In DS.Tables(0).Rows
                UltraProgressBar1.Value += 1
                Application.DoEvents()
                ' Each box yields the value of its chosen column with a trailing space, an empty
                ' string if the box is empty, or Nothing if the cell is empty. A box text that is
                ' not a column name makes the lookup throw, which ends the loop in the catch below
                ' while keeping the rows already inserted.
                Dim feld0 As String = AddFieldValue(row, AdrFelder.Controls.Item("Combo0").Text, "Combo0")
                Dim feld1 As String = AddFieldValue(row, AdrFelder.Controls.Item("Combo1").Text, "Combo1")
                Dim feld2 As String = AddFieldValue(row, AdrFelder.Controls.Item("Combo2").Text, "Combo2")
                Dim feld3 As String = AddFieldValue(row, AdrFelder.Controls.Item("Combo3").Text, "Combo3")
                Dim feld4 As String = AddFieldValue(row, AdrFelder.Controls.Item("Combo4").Text, "Combo4")
                Dim feld5 As String = AddFieldValue(row, AdrFelder.Controls.Item("Combo5").Text, "Combo5")
                Dim feld6 As String = AddFieldValue(row, AdrFelder.Controls.Item("Combo6").Text, "Combo6")
                Dim feld7 As String = AddFieldValue(row, AdrFelder.Controls.Item("Combo7").Text, "Combo7")
                Dim feld8 As String = AddFieldValue(row, AdrFelder.Controls.Item("Combo8").Text, "Combo8")
                Dim feld9 As String = AddFieldValue(row, AdrFelder.Controls.Item("Combo9").Text, "Combo9")
                Dim feld10 As String = AddFieldValue(row, AdrFelder.Controls.Item("Combo10").Text, "Combo10")
                Dim feld11 As String = AddFieldValue(row, AdrFelder.Controls.Item("Combo11").Text, "Combo11")
                Dim feld12 As String = AddFieldValue(row, AdrFelder.Controls.Item("Combo12").Text, "Combo12")
                Dim feld13 As String = AddFieldValue(row, AdrFelder.Controls.Item("Combo13").Text, "Combo13")
                Dim feld14 As String = AddFieldValue(row, AdrFelder.Controls.Item("Combo14").Text, "Combo14")

                ' Each row is written straight to the database. Combo0 to Combo11 fill parameters
                ' two to thirteen, three single spaces and today's short date follow, and Combo12
                ' to Combo14 fill the last three.
                MDIForm.AdressenTableAdapter.Insert(" ", feld0, feld1, feld2, feld3, feld4, feld5, feld6, feld7, feld8, feld9, feld10, feld11, " ", " ", " ", Today.ToShortDateString, feld12, feld13, feld14)

            Next
            MessageBox.Show("Alle Adressen importiert!", "Adressen importieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            ' Refills the main form's Adressen table so that the newly inserted rows show up
            ' there.
            MDIForm.AdressenTableAdapter.Fill(MDIForm.TerminplanerDataSet.Adressen)

        Catch ex As Exception
            MessageBox.Show("Beim importieren ist leider ein Fehler aufgetreten: " & ex.Message.ToString, "Adressen importieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Builds one insert value from a sheet row. The combo box's text is the column name, and the
    ''' box is looked up again by name to decide whether any column was chosen. Example: box text
    ''' "Ort" and cell "Berlin" return "Berlin ".
    ''' </summary>
    Private Function AddFieldValue(ByVal row As DataRow, ByVal fieldName As String, ByVal name As String) As String
        If AdrFelder.Controls.Item(name).Text.Length > 0 Then
            If Not DBNull.Value.Equals(row(fieldName)) Then
                Return CStr(row(fieldName)) & " "
            Else
                Return Nothing
            End If

        End If
        Return ""
    End Function

End Class
