Imports System.IO
Imports JRO
Imports System.Runtime.InteropServices

Public Class Archivieren

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        If Lizenz = False Then
            MessageBox.Show(My.Resources.Resources.Demo1, My.Resources.Resources.Demo2, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim txtfrage As String = "Es ist wichtig, dass alle Terminplaner geschlossen sind!" & vbNewLine & _
                                 "wenn ein Terminplaner offen ist und er wärend der Datenübernahme synchronisiert," & vbNewLine & _
                                 "wird Ihre Datenbank defekt!"

        Dim mb As New DialogMeldung(My.Resources.Resources.repa5, "ACHTUNG! Dies ist wichtig!!", SystemIcons.Warning, _
                                    My.Resources.Resources.repa1 & vbNewLine & _
                                    My.Resources.Resources.repa2, txtfrage, "Ja", "Nein")
        mb.ShowDialog()

        If mb.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Sync is switched off before the copy because a sync during the transfer can damage
            ' the database; the already-exists exit switches it back on.
            MDIForm.Synchron("False")
            Me.Cursor = Cursors.WaitCursor
            ' The picker text is converted using the current culture, and passing
            ' ToShortDateString into the Date parameter drops the time of day.
            Dim _Datum As Date = DateTimePicker1.Text
            Me.Visible = False
            StarteArchiev(_Datum.ToShortDateString)
        End If

    End Sub

    Private Sub StarteArchiev(ByVal _Date As Date)

        Dim Meldung As New Meldung
        Meldung.Show()
        Dim newMDBfile As String = String.Empty

        Dim selDbFInfo As New FileInfo(DatenbankPfad)

        ' The month is not zero-padded: 15 March 2024 with the database in C:\Daten gives
        ' C:\Daten\Archiv3_2024.ri11.
        newMDBfile = String.Format("{0}\Archiv{1}_{2}.ri11", selDbFInfo.DirectoryName, _Date.Month, _Date.Year)
        Meldung.LabelMeldung.Text = My.Resources.Resources.repa6
        Application.DoEvents()

        ' One archive per month and year; an existing file aborts the run so it is never
        ' overwritten.
        If File.Exists(newMDBfile) Then
            MessageBox.Show(My.Resources.Resources.repa11, "Archivieren", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Meldung.Close()
            MDIForm.Synchron("True")
            Me.Visible = True
            Exit Sub
        End If

        ' copy master db to new path
        Try
            File.Copy(Deklar.DatenbankPfad, newMDBfile)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Archivieren", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Meldung.Close()
            MDIForm.Synchron("True")
            Me.Visible = True
            Exit Sub
        End Try

        Meldung.LabelMeldung.Text = String.Format(My.Resources.Resources.repa7, _Date.ToShortDateString)
        Application.DoEvents()

        ' Deletion runs only after the copy, so the archive still holds every removed row.
        MDIForm.TermineTableAdapter.DeletekleinerDatum(_Date.ToShortDateString)

        Meldung.LabelMeldung.Text = String.Format(My.Resources.Resources.repa8, _Date.ToShortDateString)
        Application.DoEvents()

        Try
            ' Failures here are swallowed, so archiving carries on with the appointments already
            ' deleted.
            MDIForm.AufgabenTableAdapter.DeleteAufgaben(_Date.ToShortDateString)
        Catch ex As Exception

        End Try

        Meldung.LabelMeldung.Text = My.Resources.Resources.repa9
        Application.DoEvents()

        Meldung.Close()

        MessageBox.Show(My.Resources.Resources.repa10, "Archivieren", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' master db compacten
        CompactAccessDB(DatenbankPfad, My.Resources.Resources.repa4, My.Resources.Resources.Fehler)

        ' The restart reloads the program on the compacted file.
        Application.Restart()

    End Sub

    ''' <summary>
    ''' Compacts into tempdb.ri11 beside the file, deletes the original, then renames the copy.
    ''' Nothing may hold the file open, and a leftover tempdb.ri11 makes the compaction fail. On any
    ''' error the original survives unless it was already deleted, and the caller restarts the program.
    ''' </summary>
    Public Shared Sub CompactAccessDB(ByVal filename As String, ByVal _Fehler As String, ByVal _Meldung As String)
        ' to compact files you must import namespace Jro.jetengine
        Try
            Dim sPath As String = Path.GetDirectoryName(filename)
            Dim sFile As String = Path.GetFileName(filename)

            Dim JE As New JRO.JetEngine

            ' conection string to old file to be compacted 
            Dim strSource As String = "Provider= Microsoft.Jet.OLEDB.4.0;Data Source=" & filename & ";"
            'conection string form new compacted file with a temp name (tempdb.ri11)
            Dim strdestination As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sPath & "\tempdb.ri11;"

            ' compact file(fromfile,tofile)
            JE.CompactDatabase(strSource, strdestination)

            'kill old file
            File.Delete(filename)

            ' rename new file to old filenames
            My.Computer.FileSystem.RenameFile(sPath & "\tempdb.ri11", sFile)

        Catch ex As Exception
            MessageBox.Show(_Fehler & vbNewLine & ex.Message.ToString, _Meldung, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
