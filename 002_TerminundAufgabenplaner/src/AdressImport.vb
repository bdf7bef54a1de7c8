' Imports addresses from an Excel worksheet into the address table. Opening a workbook reads the
' sheet Tabelle1 into the shared DataSet DS. It then builds fifteen combo boxes that list the
' sheet's column captions, so the user can map each address field to a column. That mapping can be
' saved to a resource file in appData and loaded back. Import drops rows whose first column is
' empty, reads each mapped field through AddFieldValue and inserts one address per remaining row
' through the main form's table adapter, so it depends on the Excel step having filled DS first.
Imports System.IO
Imports System.Resources
Imports System.Data.OleDb
Imports System.IO.Path

Public Class AdressImport
    ''' <summary>
    ''' Filled by ButtonExcel_Click and read by ButtonImport_Click; it stays Nothing until a
    ''' workbook has been loaded.
    ''' </summary>
    Public DS As DataSet

    Private Sub ButtonAdrLöschen_Click(sender As Object, e As EventArgs) Handles ButtonAdrLöschen.Click
        If MessageBox.Show("Sind Sie Sicher, dass Sie alle Adressen löschen wollen?", "Adressen löschen", MessageBoxButtons.YesNo,
                           MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' Deletes every address through the adapter's AdrDelete query, then refills so the
            ' main form's bound Adressen table matches the database again.
            MDIForm.AdressenTableAdapter.AdrDelete()
            MDIForm.AdressenTableAdapter.Fill(MDIForm.TerminplanerDataSet.Adressen)
            MessageBox.Show("alle Adressen wurden gelöscht!", "Adressen löschen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ButtonAdrLöschen.Enabled = False
        End If
    End Sub

    Private Sub ButtonExcel_Click(sender As Object, e As EventArgs) Handles ButtonExcel.Click
        ButtonAdrLöschen.Enabled = False
        Label1.Visible = False

        OpenFileDialog1.Filter = "Excel-Files (*.xls)|*.xls|Excel Worksheets|*.xlsx"
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Try
                Dim oleda As OleDbDataAdapter
                Dim oleconn As OleDbConnection = Nothing
                ' The extension is lowercased so that ".XLS" also matches; .xls files go through
                ' the Jet provider and .xlsx files through the ACE provider.
                Dim filext As String = LCase(GetExtension(OpenFileDialog1.FileName))

                If filext = ".xls" Then
                    oleconn = New OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source=" & OpenFileDialog1.FileName &
                        "; Extended Properties=Excel 8.0;")
                ElseIf filext = ".xlsx" Then
                    oleconn = New OleDbConnection("Provider = Microsoft.ACE.OLEDB.12.0; data source=" &
                        OpenFileDialog1.FileName & "; Extended Properties=Excel 12.0;")
                End If
                ' Only the sheet named Tabelle1 is read. With any other extension oleconn is still
                ' Nothing, so Fill fails and the Catch shows the message.
                oleda = New OleDbDataAdapter("select * from [Tabelle1$]", oleconn)
                DS = New DataSet
                oleda.Fill(DS)
                oleconn.Close()

                ' The combos are stacked 20 pixels apart: Combo0 sits at Y=15 and Combo14 at
                ' 15+14*20=295.
                Dim Y As Integer = 15
                For i = 0 To 14
                    ' Removing an existing combo of the same name keeps opening a second workbook
                    ' from adding duplicate controls.
                    If AdrFelder.Controls.ContainsKey("Combo" & i) Then AdrFelder.Controls("Combo" & i).Dispose()
                    Dim o As New System.Windows.Forms.ComboBox
                    o.Location = New System.Drawing.Point(144, Y)
                    o.Size = New Point(261, 21)
                    o.Name = "Combo" & i
                    ' Every combo gets all column captions, so any address field can be mapped to
                    ' any column.
                    For Z = 0 To DS.Tables(0).Columns.Count - 1
                        o.Items.Add(DS.Tables(0).Columns(Z).Caption)
                    Next
                    AdrFelder.Controls.Add(o)
                    Y = Y + 20
                Next
                GroupAdr.Visible = True
                ButtonFeldLaden.Visible = True
                ButtonFeldspeichern.Visible = True
            Catch ex As Exception
                MessageBox.Show(ex.Message.ToString, "Fehler")
            End Try
        End If
    End Sub

    Private Sub ButtonFeldspeichern_Click(sender As Object, e As EventArgs) Handles ButtonFeldspeichern.Click
        If Directory.Exists(appData) = False Then
            Directory.CreateDirectory(appData)
        End If

        ' Keys are the combo indexes "0" to "14" and values are the chosen column captions, which
        ' may be empty; the loader rebuilds "Combo" & key from each key.
        Dim writer As New Resources.ResourceWriter(appData & "Feldzuordnung.res")
        Try
            For i = 0 To 14
                writer.AddResource(i.ToString, AdrFelder.Controls("Combo" & i).Text)
            Next
        Finally
            writer.Close()
        End Try
        MessageBox.Show("Zuordnung wurde gespeichert!", "Adressen importieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ButtonFeldLaden_Click(sender As Object, e As EventArgs) Handles ButtonFeldLaden.Click
        If getDatenPfad(appData & "Feldzuordnung.res") = True Then
            Dim reader As New ResourceReader(appData & "Feldzuordnung.res")
            Try
                Dim dict As IDictionaryEnumerator = reader.GetEnumerator()
                While dict.MoveNext()
                    ' The combos must already exist, so a workbook has to be opened first;
                    ' otherwise the lookup yields Nothing and the Catch reports the error.
                    AdrFelder.Controls("Combo" & dict.Key).Text = dict.Value.ToString
                End While
            Catch ex As Exception
                MessageBox.Show(ex.Message.ToString, "Fehler")
            Finally
                reader.Close()
            End Try
        Else
            MessageBox.Show("Sie haben keine Zuordnung gespeichert!", "Adressen importieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub ButtonImport_Click(sender As Object, e As EventArgs) Handles ButtonImport.Click
        Try
            ' Delete only marks a row as deleted, so indexes stay valid during the loop;
            ' AcceptChanges then removes the marked rows.
            For i = 0 To DS.Tables(0).Rows.Count - 1
                If DS.Tables(0).Rows(i).IsNull(0) Then DS.Tables(0).Rows(i).Delete() ' Zeile löschen, wenn erste Spalte leer
            Next
            DS.Tables(0).AcceptChanges()
            ProgressBarControl1.Visible = True
            ButtonImport.Enabled = False
            Application.DoEvents()

            ProgressBarControl1.Properties.Maximum = DS.Tables(0).Rows.Count - 1
            For Each r As DataRow In DS.Tables(0).Rows
                ProgressBarControl1.Position = ProgressBarControl1.Position + 1
                System.Windows.Forms.Application.DoEvents()
                ' Each field reads the column named by its combo. With no column chosen it gets
                ' "", and with an empty cell it gets Nothing.
                Dim anrede As String = AddFieldValue(r, AdrFelder.Controls("Combo0").Text, "Combo0")
                Dim firma As String = AddFieldValue(r, AdrFelder.Controls("Combo1").Text, "Combo1")
                Dim vorname As String = AddFieldValue(r, AdrFelder.Controls("Combo2").Text, "Combo2")
                Dim nachname As String = AddFieldValue(r, AdrFelder.Controls("Combo3").Text, "Combo3")
                Dim strasse As String = AddFieldValue(r, AdrFelder.Controls("Combo4").Text, "Combo4")
                Dim plz As String = AddFieldValue(r, AdrFelder.Controls("Combo5").Text, "Combo5")
                Dim ort As String = AddFieldValue(r, AdrFelder.Controls("Combo6").Text, "Combo6")
                Dim telzentr As String = AddFieldValue(r, AdrFelder.Controls("Combo7").Text, "Combo7")
                Dim teldw As String = AddFieldValue(r, AdrFelder.Controls("Combo8").Text, "Combo8")
                Dim telmobil As String = AddFieldValue(r, AdrFelder.Controls("Combo9").Text, "Combo9")
                Dim bemerk As String = AddFieldValue(r, AdrFelder.Controls("Combo10").Text, "Combo10")
                Dim mail As String = AddFieldValue(r, AdrFelder.Controls("Combo11").Text, "Combo11")
                Dim www As String = AddFieldValue(r, AdrFelder.Controls("Combo12").Text, "Combo12")
                Dim rubrik As String = AddFieldValue(r, AdrFelder.Controls("Combo13").Text, "Combo13")
                Dim kundennr As String = AddFieldValue(r, AdrFelder.Controls("Combo14").Text, "Combo14")

                ' The argument order differs from the combo order: the remark comes first, and two
                ' single spaces and today's short date string are passed alongside the mapped
                ' fields.
                MDIForm.AdressenTableAdapter.Insert(bemerk, anrede, firma, vorname, nachname, strasse, plz, ort, telzentr, teldw, telmobil,
                                                mail, " ", " ", Today.ToShortDateString, www, rubrik, kundennr)
            Next

            MessageBox.Show("Alle Adressen importiert!", "Adressen importieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The form is disposed before the main form's address table is refilled.
            Dispose()
            MDIForm.AdressenTableAdapter.Fill(MDIForm.TerminplanerDataSet.Adressen)
        Catch ex As Exception
            MessageBox.Show("Beim importieren ist leider ein Fehler aufgetreten: " & ex.Message.ToString, "Adressen importieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Returns "" when no column is chosen for the combo name, Nothing when the cell is DBNull, and
    ''' otherwise the cell text with a trailing space, so "Berlin" becomes "Berlin ". A typed combo
    ''' text that names no column makes row(fieldName) throw, which ends the import in the caller's
    ''' Catch.
    ''' </summary>
    Private Function AddFieldValue(row As DataRow, fieldName As String, name As String) As String
        If AdrFelder.Controls(name).Text.Length > 0 Then
            If Not DBNull.Value.Equals(row(fieldName)) Then
                Return CStr(row(fieldName)) & " "
            Else
                Return Nothing
            End If
        Else
            Return ""
        End If
    End Function
End Class
