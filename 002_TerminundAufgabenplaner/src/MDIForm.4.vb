Imports System.IO
Imports System.Net
Imports System.Resources
Imports System.Windows.Forms
Imports System.Security.Principal
Imports Microsoft.Win32
Imports System.Security.AccessControl
Imports System.Globalization
Imports System.Threading
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.GoogleCalendar
Imports System.Runtime.InteropServices

Partial Public Class MDIForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Designer"

#End Region

#Region "Private Methods"



#End Region

#Region "Events"
    ''' <summary>
    ''' Startup handler that runs when the splash form MeldStart raises Geladen. It restores the
    ''' stored settings, makes sure a database file can be reached, and optionally looks for a newer
    ''' version. It then hands off to DatenbankenLaden, which loads every table and builds the main
    ''' form. Each early exit closes the form and the application, so nothing after it runs.
    ''' </summary>
    Private Sub MeldStart_Geladen() Handles MeldStart.Geladen

        ' appdataPfad is appended without a separator, and "MyPfade.res" is appended to the result
        ' directly, so appdataPfad has to begin and end with a path separator.
        Deklar.appData = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & Deklar.appdataPfad
        Try
            ' The settings file is read only when wandler.getDatenpfad returns True for its path;
            ' otherwise the values already in Deklar stay as they are.
            If wandler.getDatenpfad(Deklar.appData & "MyPfade.res") Then
                Dim reader As New Resources.ResourceReader(Deklar.appData & "MyPfade.res")
                Dim Enume As System.Collections.IDictionaryEnumerator = reader.GetEnumerator
                While Enume.MoveNext
                    ' Keys other than the three below are skipped, so extra entries in the file
                    ' have no effect here.
                    Select Case Enume.Key
                        Case "DatenbankPfad"
                            Deklar.DatenbankPfad = Enume.Value.ToString
                        Case "GoogleJaNein"
                            Deklar.GoogleJaNein = CBool(Enume.Value)
                        Case "GoogleBenutzer"
                            Deklar.GoogleBenutzer = Enume.Value.ToString

                    End Select
                End While
                reader.Close()

                Dim dateiname As String = IO.Path.GetFileName(Deklar.DatenbankPfad)
                ' A database whose file name starts with "Archiv" is never synchronised with the
                ' Google calendar, whatever GoogleJaNein says in the file.
                If dateiname Like "Archiv*" Then
                    Deklar.GoogleJaNein = False
                End If

            End If
        Catch ex As Exception
            ' Any failure while reading, such as an unreadable file or a value CBool cannot
            ' convert, deletes the settings file. The next start then begins without it instead of
            ' failing the same way again.
            File.Delete(Deklar.appData & "MyPfade.res")
        End Try


        ' When HatDatenbank is not set, the path from the settings file is checked. Otherwise
        ' HatDatenbank replaces that path without any check.
        If Deklar.HatDatenbank = Nothing Then
            If wandler.getDatenpfad(Deklar.DatenbankPfad) = False Then
                ' The dialog offers two ways out: OK lets the user pick another database file, and
                ' Cancel ends the program.
                Dim dia As New DialogMeldung("Die Datenbank konnte nicht gefunden werden!", "Der Pfad " & Deklar.DatenbankPfad & " konnte nicht gefunden werden!", System.Drawing.SystemIcons.Warning, "Überprüfen Sie den Datenbank-Pfad" & vbCrLf & "oder wählen Sie eine andere Terminplaner-Datei aus.", "Vielleicht ist Ihr Netzwerk unterbrochen," & vbCrLf & "oder die Terminplaner.ri11 wurde verschoben." & vbCrLf & "prüfen Sie den genannten Pfad!", "OK", "abbrechen")
                dia.ShowDialog()
                Select Case dia.DialogResult
                    Case Windows.Forms.DialogResult.OK
                        OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                        OpenFileDialog1.Title = My.Resources.WoDatenbank
                        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                            Deklar.DatenbankPfad = OpenFileDialog1.FileName
                            ' The chosen file is written back at once so the next start finds it;
                            ' see Pfade_aktualisieren for what that file then holds.
                            Pfade_aktualisieren()
                        Else
                            ' formschliessen is set to False before every Close or Restart in this
                            ' class. Exit Sub keeps the rest of the startup from running while the
                            ' application shuts down.
                            Deklar.formschliessen = False
                            Me.Close() : Application.Exit() : Exit Sub
                        End If
                    Case Windows.Forms.DialogResult.Cancel
                        Deklar.formschliessen = False
                        Me.Close() : Application.Exit() : Exit Sub
                End Select
            End If
        Else
            Deklar.DatenbankPfad = Deklar.HatDatenbank
        End If

        'aktuelles update suchen.....
        Try
            If Deklar.updateprüfen = True Then
                Lade("Updates werden gesucht....")
                Dim wr As WebRequest = WebRequest.Create(Deklar.UpdateString)
                wr.Method = "GET"
                Dim responce As WebResponse = wr.GetResponse()
                ' The text from the update address is converted to an Integer and compared with
                ' the fourth part of the running assembly version. For example, the text "57"
                ' against a revision of 52 gives 57 > 52, so the update form opens. Any network or
                ' conversion error lands in the Catch below, and the start simply goes on.
                Dim Revision As Integer = ReadInternetFile(Deklar.UpdateString)
                If Revision > My.Application.Info.Version.Revision Then
                    MeldStart.Visible = False
                    Dim updateForm As New update()
                    updateForm.ShowDialog()
                    ' Cancel shows the splash again and the start continues. OK leaves the handler
                    ' before DatenbankenLaden, so the main form is not loaded in that case.
                    If updateForm.DialogResult = DialogResult.Cancel Then
                        updateForm.Close()
                        MeldStart.Visible = True
                    End If
                    If updateForm.DialogResult = DialogResult.OK Then
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception
            'update nicht  laden
        End Try

        ' The license flag is copied before loading because Aufbau_Termin_Form chooses the window
        ' title by it.
        Deklar.Lizenz = MeldStart.Lizenz

        DatenbankenLaden()

    End Sub
    ''' <summary>
    ''' Returns the whole response body as one string and closes the reader and response. Exceptions
    ''' from the request go to the caller.
    ''' </summary>
    Private Function ReadInternetFile(ByVal url As String) As String
        Dim wr As WebRequest = WebRequest.Create(url)
        wr.Method = "GET"
        Dim responce As WebResponse = wr.GetResponse()
        Dim reader As New StreamReader(responce.GetResponseStream)
        ReadInternetFile = reader.ReadToEnd()
        reader.Close()
        responce.Close()
    End Function
    ''' <summary>
    ''' The ResourceWriter creates the file anew, so after this call MyPfade.res holds only
    ''' DatenbankPfad. GoogleJaNein and GoogleBenutzer, which are read at startup, are not written
    ''' back. The folder is created first because the writer needs it to exist.
    ''' </summary>
    Private Sub Pfade_aktualisieren()
        If Not Directory.Exists(Deklar.appData) Then
            Directory.CreateDirectory(Deklar.appData)
        End If
        Dim writer As New ResourceWriter(Deklar.appData & "MyPfade.res")
        writer.AddResource("DatenbankPfad", Deklar.DatenbankPfad)
        writer.Close()
    End Sub


#End Region

#Region "Dateisystem und Aufbau"

    ''' <summary>
    ''' hier wird der eigentliche Ladevorgang durchgeführt
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub DatenbankenLaden()

        ' IchLadeNoch stays True until the end of Aufbau_Termin_Form and marks the whole load
        ' phase for any code that reads it.
        Deklar.IchLadeNoch = True
        ' Every table adapter gets the same connection string: Provider followed directly by the
        ' file path. Provider therefore has to end with the key that takes the data source.
        TermineTableAdapter.Connection.ConnectionString = Deklar.Provider & Deklar.DatenbankPfad
        EinstellungenTableAdapter.Connection.ConnectionString = Deklar.Provider & Deklar.DatenbankPfad
        PersonenTableAdapter.Connection.ConnectionString = Deklar.Provider & Deklar.DatenbankPfad
        TerminartenTableAdapter.Connection.ConnectionString = Deklar.Provider & Deklar.DatenbankPfad
        KategorieTableAdapter.Connection.ConnectionString = Deklar.Provider & Deklar.DatenbankPfad
        GebuchtalsTableAdapter.Connection.ConnectionString = Deklar.Provider & Deklar.DatenbankPfad
        FeiertageTableAdapter.Connection.ConnectionString = Deklar.Provider & Deklar.DatenbankPfad
        AufgabenTableAdapter.Connection.ConnectionString = Deklar.Provider & Deklar.DatenbankPfad
        Try

            'Kategories laden
            Lade("Lade die Kategorien...")
            ' DoEvents after each Lade lets the splash repaint its status text, since the fills
            ' run on the UI thread.
            Application.DoEvents()
            KategorieTableAdapter.Fill(TerminplanerDataSet.Kategorie)
            'Terminarten laden
            Lade("Lade die Terminarten...")
            Application.DoEvents()
            Terminarten_laden()

            'Personen laden
            Lade("Lade die Teilnehmer...")
            Application.DoEvents()
            PersonenTableAdapter.Fill(TerminplanerDataSet.Personen)
            'Aufgaben laden
            Lade("Lade die Aufgaben...")
            Application.DoEvents()
            AufgabenTableAdapter.FillBySelect(TerminplanerDataSet.Aufgaben)
            'Adressen laden
            Lade("Lade die Adressen...")
            Application.DoEvents()
            ' Addresses may come from an external server instead of this file; Adressen_Laden
            ' decides which.
            Adressen_Laden()

            'Rubriken laden
            Lade("Lade Rubriken...")
            Application.DoEvents()
            GebuchtalsTableAdapter.Fill(TerminplanerDataSet.Gebuchtals)
            Lade("Lade aktuelle Termin....")
            Application.DoEvents()
            TermineTableAdapter.Fill(TerminplanerDataSet.Termine)
            Lade("Lade die Einstellungen...")
            Application.DoEvents()
            EinstellungenTableAdapter.Fill(TerminplanerDataSet.Einstellungen)
            ' Only the first Einstellungen row is used. With an empty table, EinstellungenRow
            ' keeps whatever value it had before, and if that is Nothing the check after the Catch
            ' ends the program.
            If TerminplanerDataSet.Einstellungen.Rows.Count > 0 Then
                Deklar.EinstellungenRow = DirectCast(TerminplanerDataSet.Einstellungen.Rows(0), TerminplanerDataSet.EinstellungenRow)
            End If

        Catch ex As Exception
            ' Only this exact HResult is taken as a damaged database and leads to the repair,
            ' which restarts the application itself. Any other error is shown as a message, and
            ' the load goes on with whatever tables were filled.
            If ex.HResult = -2147467259 Then
                MessageBox.Show("Ihre Datenbank ist defekt und muss repariert werden!", "Datenbank Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Datenbank_Reparatur()
                Exit Sub
            Else
                MsgBox(ex.Message.ToString)
            End If
        End Try
        If Deklar.EinstellungenRow Is Nothing Then ' without the settings the form can't be set up: the start ends
            Deklar.formschliessen = False
            Me.Close() : Application.Exit() : Exit Sub
        End If
        Aufbau_Termin_Form()
    End Sub

    ''' <summary>
    ''' Repairs the database with JETCOMP.exe from the start folder. The file is first copied to
    ''' Terminplaner_defekt.ri11 as a backup, then moved to Terminplaner_Temp.ri11. The tool then
    ''' writes a new file under the original name from that temp copy. Afterwards the temp file is
    ''' removed and the application restarts.
    ''' </summary>
    Private Sub Datenbank_Reparatur()
        Dim Pfad As String = Path.GetDirectoryName(Deklar.DatenbankPfad)
        Dim Dateiname As String = Path.GetFileName(Deklar.DatenbankPfad)
        Dim defekt As String = Pfad & "\Terminplaner_defekt.ri11"
        Dim alt As String = Pfad & "\Terminplaner_Temp.ri11"
        ' Old backup and temp files are removed first because File.Copy and File.Move throw when
        ' the target already exists.
        If File.Exists(defekt) = True Then File.Delete(defekt)
        If File.Exists(alt) = True Then File.Delete(alt)
        File.Copy(Deklar.DatenbankPfad, defekt)
        File.Move(Deklar.DatenbankPfad, alt)
        Dim command As String = """" & Application.StartupPath & "\JETCOMP.exe"" -src:""" & alt & """ -dest:""" & Pfad & "\" & Dateiname & """ -v4 -L1 -y"
        ' Wait is True, so this call blocks until the tool ends, and the temp file is deleted only
        ' after the new file is written.
        Shell(command, AppWinStyle.MinimizedFocus, True)
        File.Delete(alt)
        Dim msb As New Meldung()
        msb.Label1.Text = "die Datenbank wurde repariert! Terminplaner wird neu gestartet!"
        msb.Show()
        msb.TopMost = True
        Application.DoEvents()
        ' DoEvents paints the message before the thread sleeps, which keeps it visible for three
        ' seconds before the restart.
        Thread.Sleep(3000)
        Deklar.formschliessen = False
        Application.Restart()
    End Sub
    ''' <summary>
    ''' Fills the Adressen table either from the local database or from a table on a server. The
    ''' server is used when MySQLPfade.res in the database's folder enables it. In the server case,
    ''' that file also gives the source column name for each address field, and every source row is
    ''' copied into a new local row.
    ''' </summary>
    Private Sub Adressen_Laden()
        Dim DB As New FileInfo(Deklar.DatenbankPfad)
        Dim DB_Datei As String = DB.Directory.ToString
        Dim SQL_Adr As String = Nothing
        Dim SQL_Name As String = Nothing
        Dim SQL_Pass As String = Nothing
        Dim SQL_DB As String = Nothing
        Dim Adressen As String = Nothing
        Dim ID_Adr As String = Nothing
        Dim Titel_feld As String = Nothing
        Dim Firma_Adr As String = Nothing
        Dim Vorname_Adr As String = Nothing
        Dim Nachname_Adr As String = Nothing
        Dim Strasse_Adr As String = Nothing
        Dim PLZ_Adr As String = Nothing
        Dim Ort_Adr As String = Nothing
        Dim Telzen_Adr As String = Nothing
        Dim TelDur_Adr As String = Nothing
        Dim Mobil_Adr As String = Nothing
        Dim Email_Adr As String = Nothing
        Dim WWW_Adr As String = Nothing
        Dim Rubrik_Adr As String = Nothing
        Dim Anmer_Adr As String = Nothing
        Dim Datum_Adr As String = Nothing
        Dim Kundenummer As String = Nothing

        ' This file is looked up in the database's own folder, not in the application data folder.
        ' Without it, SQLJa and MySQLorSQL keep whatever values they already had.
        If File.Exists(DB_Datei & "\MySQLPfade.res") Then
            Dim reader As New Resources.ResourceReader(DB_Datei & "\MySQLPfade.res")
            Dim Enume As System.Collections.IDictionaryEnumerator = reader.GetEnumerator
            While Enume.MoveNext
                Select Case Enume.Key
                    Case "SQLJANEIN"
                        Deklar.SQLJa = CBool(Enume.Value.ToString)
                    Case "ComboSQL"
                        SQL_Adr = Enume.Value.ToString
                    Case "Benutzer"
                        SQL_Name = Enume.Value.ToString
                    Case "Passwort"
                        SQL_Pass = Enume.Value.ToString
                    Case "Datenbank"
                        SQL_DB = Enume.Value.ToString
                    Case "Adressen"
                        Adressen = Enume.Value.ToString
                    Case "MySQL"
                        Deklar.MySQLorSQL = CBool(Enume.Value.ToString)
                End Select
            End While
            reader.Close()
        End If


        If Deklar.SQLJa Then
            Dim sqlConnection1 As OleDbConnection = New OleDbConnection()
            ' The connection values come straight from the file, and the table name from the
            ' Adressen key is placed directly into the SELECT.
            sqlConnection1.ConnectionString = "Provider=SQLOLEDB;Data Source=" & SQL_Adr & ";User ID=" & SQL_Name & ";Password=" & SQL_Pass & ";Initial Catalog=" & SQL_DB
            Dim da As New OleDbDataAdapter("Select * from " & Adressen, sqlConnection1)
            Dim ds As New DataSet()
            If Deklar.MySQLorSQL Then ' the MySQL choice saved by frmSQL: read through the MySQL client as frmSQL does
                Dim con1 As New MySqlConnection("server=" & SQL_Adr & "; User ID=" & SQL_Name & ";Password=" & SQL_Pass & "; Database=" & SQL_DB & ";")
                Dim da1 As New MySqlDataAdapter("Select * from " & Adressen, con1)
                ' Fill opens and closes the connection itself, so neither connection is opened
                ' explicitly here.
                da1.Fill(ds)
            Else
                da.Fill(ds)
            End If
            sqlConnection1.Close()
            ' The same file is read a second time, now for the column-name keys. Each value names
            ' the source column for one field of AdressenRow, and a key missing from the file
            ' leaves its variable Nothing.
            Dim reader As New Resources.ResourceReader(DB_Datei & "\MySQLPfade.res")
            Dim Enume As System.Collections.IDictionaryEnumerator = reader.GetEnumerator
            While Enume.MoveNext
                Select Case Enume.Key
                    Case "ID"
                        ID_Adr = Enume.Value.ToString
                    Case "Anrede"
                        Titel_feld = Enume.Value.ToString
                    Case "Firma"
                        Firma_Adr = Enume.Value.ToString
                    Case "Vorname"
                        Vorname_Adr = Enume.Value.ToString
                    Case "Nachname"
                        Nachname_Adr = Enume.Value.ToString
                    Case "Strasse"
                        Strasse_Adr = Enume.Value.ToString
                    Case "PLZ"
                        PLZ_Adr = Enume.Value.ToString
                    Case "Ort"
                        Ort_Adr = Enume.Value.ToString
                    Case "TelefonZ"
                        Telzen_Adr = Enume.Value.ToString
                    Case "TelefonD"
                        TelDur_Adr = Enume.Value.ToString
                    Case "Mobil"
                        Mobil_Adr = Enume.Value.ToString
                    Case "EMail"
                        Email_Adr = Enume.Value.ToString
                    Case "www"
                        WWW_Adr = Enume.Value.ToString
                    Case "Rubrik"
                        Rubrik_Adr = Enume.Value.ToString
                    Case "Anmerkung"
                        Anmer_Adr = Enume.Value.ToString
                    Case "Datum"
                        Datum_Adr = Enume.Value.ToString
                    Case "KDNR"
                        Kundenummer = Enume.Value.ToString
                End Select
            End While
            reader.Close()
            ' Counter starts at the row count and drops by one per added row, so the splash counts
            ' down. With 250 rows it first shows "Lade 250 Adressen...." and last "Lade 1
            ' Adressen....".
            Dim Counter As Integer = ds.Tables(0).Rows.Count
            For Each Zeile As DataRow In ds.Tables(0).Rows
                Lade("Lade " & Counter & " Adressen....")
                Application.DoEvents()
                'wenn Error dann continue für dass Ende...!
                On Error Resume Next
                Dim RowAdr As TerminplanerDataSet.AdressenRow = Nothing
                RowAdr = TerminplanerDataSet.Adressen.NewRow
                ' The remark column is tested here by name length and DBNull. Every other field
                ' goes through FieldValue, which decides whether its mapped value is copied.
                If Not Anmer_Adr.Length = 0 And Not DBNull.Value.Equals(Zeile.Item(Anmer_Adr)) Then
                    RowAdr.Bemerkung = Zeile.Item(Anmer_Adr)
                End If
                If FieldValue(Zeile, Titel_feld) Then
                    RowAdr.Anrede = Zeile.Item(Titel_feld)
                End If
                If FieldValue(Zeile, Firma_Adr) Then
                    RowAdr.Firma = Zeile.Item(Firma_Adr)
                End If
                If FieldValue(Zeile, Vorname_Adr) Then
                    RowAdr.Vorname = Zeile.Item(Vorname_Adr)
                End If
                If FieldValue(Zeile, Nachname_Adr) Then
                    RowAdr.Nachname = Zeile.Item(Nachname_Adr)
                End If
                If FieldValue(Zeile, Strasse_Adr) Then
                    RowAdr.Strasse = Zeile.Item(Strasse_Adr)
                End If
                If FieldValue(Zeile, PLZ_Adr) Then
                    RowAdr.PLZOrt = Zeile.Item(PLZ_Adr)
                End If
                If FieldValue(Zeile, Ort_Adr) Then
                    RowAdr.Ort = Zeile.Item(Ort_Adr)
                End If
                If FieldValue(Zeile, Telzen_Adr) Then
                    RowAdr.TelefonZentrale = Zeile.Item(Telzen_Adr)
                End If
                If FieldValue(Zeile, TelDur_Adr) Then
                    RowAdr.TelefonDurchwahl = Zeile.Item(TelDur_Adr)
                End If
                If FieldValue(Zeile, Mobil_Adr) Then
                    RowAdr.Mobil = Zeile.Item(Mobil_Adr)
                End If
                If FieldValue(Zeile, Email_Adr) Then
                    RowAdr.EMail = Zeile.Item(Email_Adr)
                End If
                If FieldValue(Zeile, Datum_Adr) Then
                    RowAdr.Anlagedatum = Zeile.Item(Datum_Adr)
                End If
                If FieldValue(Zeile, WWW_Adr) Then
                    RowAdr.WWWAdresse = Zeile.Item(WWW_Adr)
                End If
                If FieldValue(Zeile, Rubrik_Adr) Then
                    RowAdr.Rubrik = Zeile.Item(Rubrik_Adr)
                End If
                If FieldValue(Zeile, Kundenummer) Then
                    RowAdr.KDNR = Zeile.Item(Kundenummer)
                End If
                ' This method does not call Update on the Adressen table, so rows from the server
                ' exist only in the in-memory table.
                TerminplanerDataSet.Adressen.Rows.Add(RowAdr)
                Counter -= 1
            Next
            ' For server addresses the add and save items are hidden, and the refresh item is
            ' shown instead.
            AdressenBindingNavigator.AddNewItem.Visible = False
            BindingNavigatorDeleteItem.Visible = False ' the navigator's DeleteItem is unset: its own handler asks first
            AdressenBindingNavigatorSaveItem.Visible = False
            AdressenAktualisieren.Visible = True

        Else
            ' Without the server setting, the addresses come from the local database with the same
            ' connection string as the other tables.
            AdressenTableAdapter.Connection.ConnectionString = Deklar.Provider & Deklar.DatenbankPfad
            AdressenTableAdapter.Fill(TerminplanerDataSet.Adressen)


        End If

    End Sub
    ''' <summary>
    ''' Laden und einstellen der Termine und Aufgaben
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Aufbau_Termin_Form()

        ' Runs after all tables are filled and needs a non-Nothing EinstellungenRow, which
        ' DatenbankenLaden makes sure of before calling it. It applies the settings row to the
        ' scheduler and sets the window title by license and calendar name. It then optionally
        ' connects to the Google calendar, starts the sync checker, and ends the load phase before
        ' building the start page.
        Lade("konfiguriere die Einstellungen...")
        Application.DoEvents()

        Deklar.KalenderTitel = Deklar.EinstellungenRow.kalendername
        Lade("Binde die Teilnehmer ein...")
        Application.DoEvents()
        Personen_laden()
        Bilder_anzeigen()
        Deklar.Intervall = CStr(Deklar.EinstellungenRow.intervall)
        ' UserZahl sets how many resource columns the day and work-week views show side by side.
        SchedulerControl1.DayView.ResourcesPerPage = Deklar.EinstellungenRow.UserZahl
        SchedulerControl1.WorkWeekView.ResourcesPerPage = Deklar.EinstellungenRow.UserZahl
        ' The login column holds a serialized EinstellungenInfo. It is turned back into an object
        ' only when FieldValue accepts the column, and it supplies the user, password and login
        ' mode.
        If FieldValue(Deklar.EinstellungenRow, "login") Then
            Dim einstell As EinstellungenInfo
            einstell = CType(wandler.ByteArrayToObject(Deklar.EinstellungenRow.login), EinstellungenInfo)
            Deklar._Benutzer = einstell.Benutzer
            Deklar._Passwort = einstell.Passwort
            Deklar.Anmeldung = einstell.Anmeldung

        End If

        EinstellenForm()
        Application.DoEvents()
        Lade("Lade die Ansichten...")
        Application.DoEvents()
        Ansichten("RibbonTermin")
        ' synctime is stored in seconds and turned into milliseconds, with a floor of 30 seconds.
        ' For example, synctime 10 gives 10000, which is below 29900, so 30000 is used; synctime
        ' 45 stays at 45000.
        Deklar.SynTime = Deklar.EinstellungenRow.synctime * 1000
        If Deklar.SynTime < 29900 Then Deklar.SynTime = 30000
        Fensterstatus()
        If Deklar.Lizenz = True Then
            Try
                ' Licensed copies show the calendar name, or the default name from the resources,
                ' followed by the database path. The Catch falls back to the default name.
                If Not Deklar.KalenderTitel Is Nothing And Not Deklar.KalenderTitel = "" Then
                    Me.Text = Deklar.KalenderTitel & " -- (" & Deklar.DatenbankPfad & ")"
                Else
                    Me.Text = My.Resources.DorneRio & " (" & Deklar.DatenbankPfad & ")"
                End If
            Catch ex As Exception
                Me.Text = My.Resources.DorneRio & " (" & Deklar.DatenbankPfad & ")"
            End Try
            Deklar.Nummer = MeldStart.Nummer
        Else
            Me.Text = My.Resources.DorneRioDemo
        End If

        If Deklar.GoogleJaNein = True Then
            Lade("Verbinde mit Google-Kalender....")
            Application.DoEvents()
            ' The service that Google_Verbindung creates has to exist before it is handed to the
            ' sync component and GoogleSync runs.
            Google_Verbindung()
            MeldStart.Close()
            DxGoogleCalendarSync1.CalendarService = service
            GoogleSync()

        End If
        MeldStart.Close()
        ' IchLadeNoch is cleared only after the checker's timer is running and just before the
        ' first Synchron call.
        Synprüfer = New Prüfer()
        Synprüfer.Tim.Enabled = True

        Deklar.IchLadeNoch = False
        Synchron("True")
        Prüfer.bereitsSynchronisiert = True
        ' Going through the short date string drops the time, so zuletztaktualisiert holds today
        ' at midnight; a call at 14:35 stores 00:00 of the same day. Both conversions use the
        ' current culture, so the round trip holds.
        Prüfer.zuletztaktualisiert = CDate(Date.Now.ToShortDateString)
        SchedulerDataStorage1.Labels.ColorSaving = DXColorSavingType.Icalendar

        Aufbau_Startseite()

    End Sub
    ''' <summary>
    ''' Switches the resource photos on or off by mapping the resource image to the "Foto" column or
    ''' clearing that mapping, then reloads the storage. A refresh that throws with the HResult
    ''' checked below is treated as broken recurring appointments. The user can have these
    ''' corrected, after which the application restarts.
    ''' </summary>
    Friend Sub Bilder_anzeigen()
        Try
            If Deklar.EinstellungenRow.bilderzeigen = True Then
                SchedulerDataStorage1.Resources.Mappings.Image = "Foto"
                SchedulerControl1.DataStorage.RefreshData()
                SchedulerControl1.Refresh()

            Else
                SchedulerDataStorage1.Resources.Mappings.Image = ""
                SchedulerControl1.DataStorage.RefreshData()
                SchedulerControl1.Refresh()
            End If

        Catch ex As Exception
            If ex.HResult = -2146233088 Then
                Dim dialog As New DialogMeldung("Fehler in Termin-Datenbank", "Bei Ihren Wiederholungsterminen gibt es ein(ige) fehlerhafte Termine!" & vbCrLf & "diese werden in Ihrem Terminplaner nicht angezeigt," & vbCrLf & "verursachen jedoch eine Fehlermeldung" & vbCrLf & "Ich werde die Termine durchsuchen und korrigieren!",
                                                System.Drawing.SystemIcons.Error, "Wenn Sie 'OK' klicken, werde ich die fehlerhaften Termine korrigieren.", "", "OK", "")
                dialog.ShowDialog()
                If dialog.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' Termine1 is a second copy of the appointments, loaded from the same file. It
                    ' is searched for matching rows while Termine is being changed.
                    Termine1TableAdapter.Connection.ConnectionString = Deklar.Provider & Deklar.DatenbankPfad
                    Termine1TableAdapter.Fill(TerminplanerDataSet.Termine1)

                    For Each dr As TerminplanerDataSet.TermineRow In TerminplanerDataSet.Termine.Rows
                        ' For rows of EventType 3 or 4, the id from RecurrenceInfo is looked up in
                        ' the RecurrenceInfo of the Termine1 rows. The row is deleted when a match
                        ' with another EventType comes before any match with EventType 1. It is
                        ' kept when there is no match or when the first match has EventType 1.
                        ' Rows of EventType 2 are changed to 3.
                        If dr.EventType = 4 Or dr.EventType = 3 Then
                            Dim recInfo As String = GibdieID(dr.RecurrenceInfo)
                            ' A row whose RecurrenceInfo has no id gets back an empty string and
                            ' is left alone.
                            If recInfo.Length > 0 Then
                                For Each drr As TerminplanerDataSet.Termine1Row In TerminplanerDataSet.Termine1.Rows
                                    If InStr(drr.RecurrenceInfo, recInfo) Then
                                        If drr.EventType = 1 Then
                                            Exit For
                                        Else
                                            dr.Delete()

                                        End If

                                    End If
                                Next
                            End If
                        ElseIf dr.EventType = 2 Then
                            dr.EventType = 3
                        End If

                    Next
                    ' Update writes the deletions and type changes to the database, and Fill
                    ' reloads the table before the restart.
                    TermineTableAdapter.Update(TerminplanerDataSet.Termine)
                    TermineTableAdapter.Fill(TerminplanerDataSet.Termine)
                    Dim msb As New Meldung()
                    msb.Label1.Text = "der Terminplaner wird neu gestartet!"
                    msb.Show()
                    msb.TopMost = True
                    Application.DoEvents()
                    Thread.Sleep(3000)
                    Deklar.formschliessen = False
                    Application.Restart()
                End If

            End If
        End Try
    End Sub
    ''' <summary>
    ''' Returns the 36 characters that start one character after the end of "Id=", or "" when "Id="
    ''' is absent. For example, with "Id=" at index 10, the result runs from index 14 to index 49.
    ''' If fewer characters remain after that start point, Substring throws. IndexOf is
    ''' case-sensitive here, so "id=" is not found.
    ''' </summary>
    Public Function GibdieID(ByVal _Text As String) As String
        Dim geI As String = "Id="
        Dim StartPos As Integer = _Text.IndexOf(geI)
        If Not StartPos < 0 Then
            Dim TerminID As String = _Text.Substring(StartPos + geI.Length + 1, 36)
            Return TerminID
        Else
            Return ""

        End If
    End Function


#End Region

End Class
