Imports System.IO
Imports System.Reflection
Imports MySqlConnector
Imports Termin_und_Aufgabenplaner
Imports Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters
Imports Xunit

' The Adressen page, the address import from Excel, the addresses from a MySQL/MariaDB database.
Public Class AdressenTests

    ''' <summary>The addresses in the running start's database file.</summary>
    Private Shared Function Gespeichert() As List(Of TerminplanerDataSet.AdressenRow)
        Dim ta As New AdressenTableAdapter()
        ta.Connection.ConnectionString = Deklar.Provider & Deklar.DatenbankPfad
        Dim t As New TerminplanerDataSet.AdressenDataTable()
        ta.Fill(t)
        Return t.Rows.Cast(Of TerminplanerDataSet.AdressenRow)().ToList()
    End Function

    ''' <summary>A new address through the navigator's "Neue Adresse", its fields typed in, then "Daten speichern".</summary>
    Private Shared Sub NeueAdresse(haupt As MDIForm, firma As String, vorname As String)
        haupt.BindingNavigatorAddNewItem.PerformClick()
        haupt.TextBoxFirma.Text = firma
        haupt.TextBoxVorname.Text = vorname
        haupt.AdressenBindingNavigatorSaveItem.PerformClick()
    End Sub

    ''' <summary>A mouse click on a tool strip item: Mono's PerformClick raises no ItemClicked on its strip.</summary>
    Private Shared Sub Klicken(item As ToolStripItem)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, item.Bounds.X + item.Bounds.Width \ 2, item.Bounds.Y + item.Bounds.Height \ 2, 0)
        For Each name In {"OnMouseMove", "OnMouseDown", "OnMouseUp"}
            Eingeben(item.Owner, name, e)
        Next
    End Sub

    ' Add (today's date from InitNewRow), save, browse, edit, delete with the question.
    <Fact>
    Public Sub AdressenAnlegenBlaetternAendernUndLoeschen()
        Dim haupt = Starten()
        Try
            haupt.RibbonControl.SelectedPage = haupt.RibbonAdressen
            Assert.Same(haupt.TabAdressen, haupt.TabControlKalender.SelectedTabPage)
            NeueAdresse(haupt, "Holz GmbH", "Karl")
            NeueAdresse(haupt, "Stein AG", "Eva")
            Assert.Equal({"Adressen speichern: Ihre Adressen wurden gespeichert.", "Adressen speichern: Ihre Adressen wurden gespeichert."}, Meldungen)
            Dim t = Gespeichert()
            Assert.Equal({"Holz GmbH", "Stein AG"}, t.Select(Function(r) r.Firma).ToArray())
            Assert.Equal({"Karl", "Eva"}, t.Select(Function(r) r.Vorname).ToArray())
            Assert.All(t, Sub(r) Assert.Equal(Date.Today, r.Anlagedatum))

            haupt.BindingNavigatorMoveFirstItem.PerformClick()
            Assert.Equal("Holz GmbH", haupt.TextBoxFirma.Text)
            haupt.BindingNavigatorMoveNextItem.PerformClick()
            Assert.Equal("Stein AG", haupt.TextBoxFirma.Text)
            haupt.TextBoxOrt.Text = "Basel"
            haupt.AdressenBindingNavigatorSaveItem.PerformClick()
            Assert.Equal("Basel", Gespeichert()(1).Ort)

            Meldungen.Clear()
            Antworte(DialogResult.No)
            Klicken(haupt.BindingNavigatorDeleteItem)
            Assert.Equal({"Adresse löschen: Wollen Sie die aktuelle Adresse wirklich löschen?"}, Meldungen)
            Assert.Equal(2, Gespeichert().Count)
            Antworte(DialogResult.Yes)
            Klicken(haupt.BindingNavigatorDeleteItem)
            Assert.Equal("Holz GmbH", Assert.Single(Gespeichert()).Firma)
            Assert.EndsWith("Ihre Adressen wurden gespeichert.", Meldungen.Last())
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ' "Neue Adresse" again before saving, a move away and back, then one "Daten speichern": each address keeps what
    ' was typed (the field typed last too, the user's click on the navigator leaves the focus in it) and today's date.
    <Fact>
    Public Sub MehrereAdressenErstZumSchlussSpeichern()
        Dim haupt = Starten()
        Try
            haupt.RibbonControl.SelectedPage = haupt.RibbonAdressen
            Klicken(haupt.BindingNavigatorAddNewItem)
            haupt.TextBoxKDID.Text = "K-801" : haupt.TextBoxFirma.Text = "Holz GmbH" : haupt.BemerkungTextBox.Text = "erste"
            Klicken(haupt.BindingNavigatorAddNewItem)
            haupt.TextBoxKDID.Text = "K-802" : haupt.BemerkungTextBox.Text = "zweite"
            Klicken(haupt.BindingNavigatorMovePreviousItem)
            haupt.TextBoxOrt.Text = "Basel"
            Klicken(haupt.BindingNavigatorMoveNextItem)
            Klicken(haupt.BindingNavigatorMovePreviousItem)
            Assert.Equal("Basel", haupt.TextBoxOrt.Text)
            Klicken(haupt.AdressenBindingNavigatorSaveItem)
            Dim t = Gespeichert()
            Assert.Equal({"K-801", "K-802"}, t.Select(Function(r) r.KDNR))
            Assert.Equal({"erste", "zweite"}, t.Select(Function(r) r.Bemerkung))
            Assert.Equal("Basel", t(0).Ort)
            Assert.All(t, Sub(r) Assert.Equal(Date.Today, r.Anlagedatum))
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ' "in Adressen suchen" after adding, the new address current and further down than the matches: the grid keeps the
    ' matching rows, a found row clicked shows its address in the fields; the new one keeps today's date.
    <Fact>
    Public Sub AdressenSuchenNachDemAnlegen()
        Dim haupt = Starten()
        Try
            haupt.RibbonControl.SelectedPage = haupt.RibbonAdressen
            NeueAdresse(haupt, "Holz GmbH", "Karl")
            NeueAdresse(haupt, "Stein AG", "Eva")
            Klicken(haupt.BindingNavigatorAddNewItem)
            haupt.TextBoxFirma.Focus()
            haupt.TextBoxFirma.Text = "Holzbau KG"
            Dim suche = Alle(haupt.RibbonControl).OfType(Of TextBox)().Single(Function(c) c.Parent.Tag Is haupt.BarEditItem2)
            suche.Focus()
            Dim g = haupt.GridAdressen.Controls.OfType(Of DataGridView)().Single()
            Dim firmen = Function() g.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CType(r.DataBoundItem, DataRowView)("Firma")).ToArray()
            suche.Text = "Stein"
            Assert.Equal({"Stein AG"}, firmen())
            suche.Text = "holz"
            Assert.Equal({"Holz GmbH", "Holzbau KG"}, firmen())
            Hilfe.Klicken(g, g.Rows(0)) ' the first found row
            Assert.Equal({"Holz GmbH", "Karl"}, {haupt.TextBoxFirma.Text, haupt.TextBoxVorname.Text})
            suche.Text = ""
            Assert.Equal(3, firmen().Length)
            Assert.Equal("Holz GmbH", haupt.TextBoxFirma.Text)
            Klicken(haupt.AdressenBindingNavigatorSaveItem)
            Assert.Equal("Holzbau KG", Gespeichert()(2).Firma)
            Assert.All(Gespeichert(), Sub(r) Assert.Equal(Date.Today, r.Anlagedatum))
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ' The links: their button (inside the group "Kontakt-Daten", where the user can click it) switches them to
    ' editing, leaving switches back; the mail link opens with "MailTo:".
    <Fact>
    Public Sub WebUndMailLinks()
        Dim haupt = Starten()
        Try
            haupt.RibbonControl.SelectedPage = haupt.RibbonAdressen
            Dim r = CType(haupt.TerminplanerDataSet.Adressen.NewRow(), TerminplanerDataSet.AdressenRow)
            r.Firma = "Stein AG" : r.EMail = "eva@stein.example" : r.WWWAdresse = "www.stein.example"
            haupt.TerminplanerDataSet.Adressen.Rows.Add(r)
            Dim gruppe = haupt.GroupControl2
            For Each link In {haupt.LinkMail, haupt.Linkwww}
                Dim b = link.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.Cast(Of Control)()).OfType(Of Button)().Single()
                Assert.True(gruppe.ClientRectangle.Contains(gruppe.RectangleToClient(b.RectangleToScreen(b.ClientRectangle))), link.Name)
            Next
            Dim knopf = haupt.Linkwww.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.Cast(Of Control)()).OfType(Of Button)().Single()
            knopf.PerformClick()
            Assert.Equal(DevExpress.XtraEditors.Controls.TextEditStyles.Standard, haupt.Linkwww.Properties.TextEditStyle)
            Assert.Same(Cursors.IBeam, haupt.Linkwww.Cursor)
            Assert.True(haupt.Linkwww.ContainsFocus)
            haupt.TextBoxFirma.Focus()
            Assert.Equal(DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor, haupt.Linkwww.Properties.TextEditStyle)
            Assert.Same(Cursors.Hand, haupt.Linkwww.Cursor)

            Dim geoeffnet As Object = Nothing
            AddHandler haupt.LinkMail.OpenLink, Sub(s, e)
                                                     geoeffnet = e.EditValue
                                                     e.Handled = True
                                                 End Sub
            haupt.LinkMail.PerformOpenLink()
            Assert.Equal("MailTo:eva@stein.example", geoeffnet)
        Finally
            Beenden(haupt)
        End Try
    End Sub
    ''' <summary>A workbook (.xls or .xlsx by the extension) with one sheet: the header Firma, Vorname, Ort and three rows, the second without Firma.</summary>
    Private Shared Function Mappe(endung As String, blatt As String) As String
        Dim pfad = Path.Combine(Ordner, "Adressen" & endung)
        Dim buch As NPOI.SS.UserModel.IWorkbook = If(endung = ".xls", New NPOI.HSSF.UserModel.HSSFWorkbook(), CType(New NPOI.XSSF.UserModel.XSSFWorkbook(), NPOI.SS.UserModel.IWorkbook))
        Dim zeilen = {({"Firma", "Vorname", "Ort"}), ({"Holz GmbH", "Karl", "Freiburg"}), ({Nothing, "Ohne", "Firma"}), ({"Stein AG", Nothing, "Basel"})}
        Dim sheet = buch.CreateSheet(blatt)
        For z = 0 To zeilen.Length - 1
            Dim zeile = sheet.CreateRow(z)
            For sp = 0 To 2
                If zeilen(z)(sp) IsNot Nothing Then zeile.CreateCell(sp).SetCellValue(zeilen(z)(sp))
            Next
        Next
        Using f = File.Create(pfad)
            buch.Write(f)
        End Using
        Return pfad
    End Function

    ''' <summary>The control and all controls inside it.</summary>
    Private Shared Function Alle(c As Control) As List(Of Control)
        Dim liste As New List(Of Control) From {c}
        For i = 0 To Integer.MaxValue
            If i >= liste.Count Then Exit For
            liste.AddRange(liste(i).Controls.Cast(Of Control)())
        Next
        Return liste
    End Function

    ''' <summary>Answers the next file dialog with its "Open" button (Mono's dialog returns Cancel when only its DialogResult is set).</summary>
    Private Shared Sub OeffnenKlicken()
        Antworten.Enqueue(Function(f)
                              Alle(f).OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                              Return DialogResult.OK
                          End Function)
    End Sub

    ''' <summary>The backstage tab "Adressen importieren" chosen, its AdressImport page; ButtonExcel on the workbook (file dialog answered OK).</summary>
    Private Shared Function ImportSeite(haupt As MDIForm, Optional mappe As String = Nothing) As AdressImport
        BackstageTests.Waehlen(haupt, haupt.BackstageViewTabItem3)
        Dim imp = haupt.BackstageViewClientAdrImport.Controls.OfType(Of AdressImport)().Last()
        If mappe IsNot Nothing Then
            imp.OpenFileDialog1.FileName = mappe
            OeffnenKlicken()
            imp.ButtonExcel.PerformClick()
        End If
        Return imp
    End Function

    Private Shared Function Combo(imp As AdressImport, i As Integer) As ComboBox
        Return CType(imp.AdrFelder.Controls("Combo" & i), ComboBox)
    End Function

    ' The .xls read into fifteen field combos, three mapped, the rows with a Firma imported into Adressen.
    <Fact>
    Public Sub ExcelAdressenImportieren()
        Dim haupt = Starten()
        Try
            Dim imp = ImportSeite(haupt, Mappe(".xls", "Tabelle1"))
            Assert.True(imp.GroupAdr.Visible)
            For i = 0 To 14
                Assert.Equal({"Firma", "Vorname", "Ort"}, Combo(imp, i).Items.Cast(Of String)())
            Next
            Combo(imp, 1).Text = "Firma" : Combo(imp, 2).Text = "Vorname" : Combo(imp, 6).Text = "Ort"
            imp.ButtonImport.PerformClick()
            Assert.Equal("Adressen importieren: Alle Adressen importiert!", Meldungen.Last())
            Assert.Equal(1, imp.ProgressBarControl1.Properties.Maximum)
            Assert.True(imp.IsDisposed)
            Dim t = Gespeichert()
            Assert.Equal({"Holz GmbH ", "Stein AG "}, t.Select(Function(r) r.Firma).ToArray())
            Assert.Equal({"Freiburg ", "Basel "}, t.Select(Function(r) r.Ort).ToArray())
            Assert.Equal("Karl ", t(0).Vorname)
            Assert.True(t(1).IsNull("Vorname"))
            Assert.Equal("", t(0).Anrede)
            Assert.Equal(Date.Today, t(0).Anlagedatum)
            Assert.Equal(2, haupt.AdressenBindingSource.Count)
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ' The mapping saved to and loaded from Feldzuordnung.res (none saved: the notice); a workbook without Tabelle1.
    <Fact>
    Public Sub ZuordnungSpeichernLadenUndBlattOhneTabelle1()
        Dim haupt = Starten()
        Try
            Dim imp = ImportSeite(haupt, Mappe(".xlsx", "Tabelle1"))
            Assert.Equal(3, Combo(imp, 14).Items.Count)
            imp.ButtonFeldLaden.PerformClick()
            Assert.Equal("Adressen importieren: Sie haben keine Zuordnung gespeichert!", Meldungen.Last())
            Combo(imp, 1).Text = "Firma" : Combo(imp, 6).Text = "Ort"
            imp.ButtonFeldspeichern.PerformClick()
            Assert.Equal("Adressen importieren: Zuordnung wurde gespeichert!", Meldungen.Last())
            Assert.True(File.Exists(Deklar.appData & "Feldzuordnung.res"))
            Combo(imp, 1).Text = "" : Combo(imp, 6).Text = "Vorname"
            imp.ButtonFeldLaden.PerformClick()
            Assert.Equal("Firma", Combo(imp, 1).Text)
            Assert.Equal("Ort", Combo(imp, 6).Text)
            Assert.Equal("", Combo(imp, 0).Text)

            Dim falsch = ImportSeite(haupt, Mappe(".xlsx", "Blatt1"))
            Assert.StartsWith("Fehler: ", Meldungen.Last())
            Assert.Contains("Tabelle1$", Meldungen.Last())
            Assert.False(falsch.GroupAdr.Visible)
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ' "alle Adressen löschen" asks (No keeps them) and empties the table; refused when the addresses come from SQL.
    <Fact>
    Public Sub AlleAdressenLoeschenUndSqlAdressenOhneImport()
        Dim haupt = Starten()
        Try
            haupt.AdressenTableAdapter.Insert("", "Herr", "Holz GmbH", "Karl", "", "", "", "", "", "", "", "", "", "", Date.Today, "", "", "")
            Dim imp = ImportSeite(haupt)
            Antworte(DialogResult.No)
            imp.ButtonAdrLöschen.PerformClick()
            Assert.Equal("Adressen löschen: Sind Sie Sicher, dass Sie alle Adressen löschen wollen?", Meldungen.Last())
            Assert.Single(Gespeichert())
            Antworte(DialogResult.Yes)
            imp.ButtonAdrLöschen.PerformClick()
            Assert.Equal("Adressen löschen: alle Adressen wurden gelöscht!", Meldungen.Last())
            Assert.Empty(Gespeichert())
            Assert.Equal(0, haupt.TerminplanerDataSet.Adressen.Count)
            Assert.False(imp.ButtonAdrLöschen.Enabled)

            haupt.BackstageViewClientAdrImport.Controls.Clear()
            Deklar.SQLJa = True
            BackstageTests.Waehlen(haupt, haupt.BackstageViewTabItem3)
            Assert.StartsWith("NICHT MÖGLICH!", Meldungen.Last())
            Assert.Empty(haupt.BackstageViewClientAdrImport.Controls)
        Finally
            Deklar.SQLJa = False
            Beenden(haupt)
        End Try
    End Sub

    ' The MariaDB that .ci/run starts on loopback, its test database, table and user.
    Private Const Server = "127.0.0.1", Benutzer = "planer", Passwort = "planer-test", Datenbank = "terminplaner_test"

    ''' <summary>Fails at once with the reason when the MariaDB server is not there (bash .ci/run installs and starts it).</summary>
    Private Shared Function MariaDB(sql As String) As Integer
        Try
            Using con As New MySqlConnection($"server={Server};User ID={Benutzer};Password={Passwort};Database={Datenbank};Connection Timeout=5")
                con.Open()
                Return New MySqlCommand(sql, con).ExecuteNonQuery()
            End Using
        Catch ex As MySqlException
            Throw New Xunit.Sdk.XunitException($"MariaDB on {Server} with database {Datenbank} is not reachable (bash .ci/run starts it): {ex.Message}")
        End Try
    End Function

    ''' <summary>Opens frmSQL through its ribbon button and works it; a message box it opens meanwhile is answered and noted.</summary>
    Private Shared Sub SqlFormular(haupt As MDIForm, arbeit As Action(Of frmSQL))
        Antworten.Enqueue(Function(f)
                              Using wache As New Timer With {.Interval = 50}
                                  AddHandler wache.Tick, Sub()
                                                             For Each m In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x IsNot f).ToList()
                                                                 Meldungen.Add(m.Text & ": " & CStr(m.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(m)))
                                                                 m.DialogResult = DialogResult.OK
                                                             Next
                                                         End Sub
                                  wache.Start()
                                  arbeit(CType(f, frmSQL))
                              End Using
                              Return DialogResult.Cancel
                          End Function)
        haupt.BarButtonSQL.PerformClick()
    End Sub

    ''' <summary>Opens the combo's list as the user's click does (its DropDown handler fills it).</summary>
    Private Shared Sub Aufklappen(c As ComboBox)
        Eingeben(c, "OnDropDown", EventArgs.Empty)
    End Sub

    ' frmSQL with MySQL lists databases and tables, reads the table into 18 field combos and saves MySQLPfade.res;
    ' the next start loads the addresses from MariaDB, hides add/delete/save and reloads with "Aktualisieren"; frmSQL opened again
    ' shows MySQL ticked. The password box shows "*" for each character.
    <Fact>
    Public Sub MySqlAdressenVerbindenUndBeimStartLaden()
        MariaDB("DELETE FROM kunden WHERE Kundennummer = 'K-102'")
        Dim haupt = Starten()
        Dim datei = Deklar.DatenbankPfad
        Dim verdeckt As Char
        Try
            SqlFormular(haupt, Sub(sq)
                                   sq.CheckSQL.SetItemChecked(1, True)
                                   sq.ComboSQL.Text = Server : sq.UsernameTextBox.Text = Benutzer : sq.PasswordTextBox.Text = Passwort
                                   verdeckt = sq.PasswordTextBox.PasswordChar
                                   Aufklappen(sq.ComboDatenbank)
                                   sq.ComboDatenbank.SelectedIndex = sq.ComboDatenbank.FindStringExact(Datenbank)
                                   Aufklappen(sq.ComboAdressen)
                                   sq.ComboAdressen.SelectedIndex = sq.ComboAdressen.FindStringExact("kunden")
                                   sq.OK.PerformClick()
                                   Dim felder = Enumerable.Range(0, 18).Select(Function(i) CType(sq.AdrFelder.Controls("Combo" & i), ComboBox)).ToList()
                                   Assert.All(felder, Sub(c) Assert.Equal(13, c.Items.Count))
                                   Dim zuordnung = {"Nr", "Anrede", "Firma", "Vorname", "Name", "Strasse", "PLZ", "Ort", "Telefon", "", "", "", "Mail", "Web", "", "", "Seit", "Kundennummer"}
                                   For i = 0 To 17
                                       felder(i).Text = zuordnung(i)
                                   Next
                                   sq.ButtonSQLSave.PerformClick()
                               End Sub)
            Assert.Equal({"Adressen mit SQL-Datenbank verbinden: "}, Meldungen)
            Assert.Equal("*"c, verdeckt)
            Dim res As New Dictionary(Of String, String)
            Using leser As New Resources.ResourceReader(Path.Combine(Path.GetDirectoryName(datei), "MySQLPfade.res"))
                For Each e As DictionaryEntry In leser
                    res(CStr(e.Key)) = CStr(e.Value)
                Next
            End Using
            Assert.Equal({"True", Server, Datenbank, "kunden", "True", "Firma", "Seit"}, {res("SQLJANEIN"), res("ComboSQL"), res("Datenbank"), res("Adressen"), res("MySQL"), res("Firma"), res("Datum")})
            Beenden(haupt)

            haupt = Starten(datei)
            Assert.True(Deklar.SQLJa)
            Dim t = haupt.TerminplanerDataSet.Adressen
            Assert.Equal({"Holz GmbH", "Stein AG"}, t.Rows.Cast(Of TerminplanerDataSet.AdressenRow)().Select(Function(r) r.Firma).ToArray())
            Dim holz = CType(t.Rows(0), TerminplanerDataSet.AdressenRow)
            Assert.Equal({"Karl", "Berger", "79098", "Freiburg", "K-100", "www.holz.example"}, {holz.Vorname, holz.Nachname, holz.PLZOrt, holz.Ort, holz.KDNR, holz.WWWAdresse})
            Assert.Equal(New Date(2019, 4, 1), holz.Anlagedatum)
            Assert.True(t.Rows(1).IsNull("TelefonZentrale"))
            Assert.Empty(Gespeichert())
            Assert.False(haupt.BindingNavigatorAddNewItem.Available)
            Assert.False(haupt.BindingNavigatorDeleteItem.Available)
            Assert.False(haupt.AdressenBindingNavigatorSaveItem.Available)
            Assert.True(haupt.AdressenAktualisieren.Available)

            MariaDB("INSERT INTO kunden (Firma, Kundennummer) VALUES ('Neu KG', 'K-102')")
            haupt.AdressenAktualisieren.PerformClick()
            Assert.Equal(3, t.Count)
            Assert.Equal("Neu KG", CType(t.Rows(2), TerminplanerDataSet.AdressenRow).Firma)
            Dim haken = CheckState.Unchecked
            SqlFormular(haupt, Sub(sq) haken = sq.CheckSQL.GetItemCheckState(1)) ' opened again, the saved choice is ticked
            Assert.Equal(CheckState.Checked, haken)
        Finally
            MariaDB("DELETE FROM kunden WHERE Kundennummer = 'K-102'")
            Deklar.SQLJa = False
            Deklar.MySQLorSQL = False
            Beenden(haupt)
        End Try
    End Sub

    ' The SQL Server branches (no SQL Server here): the server list finds none, the database list runs to SqlClient's connection error message;
    ' saved settings without the MySQL choice make the start's SQLOLEDB read fail with its message, and the window still opens.
    <Fact>
    Public Sub SqlServerZweigeEndenMitDemVerbindungsfehler()
        Dim haupt = Starten()
        Dim datei = Deklar.DatenbankPfad
        Try
            Dim gefunden As Integer = -1
            SqlFormular(haupt, Sub(sq)
                                   sq.CheckSQL.SetItemChecked(0, True)
                                   Aufklappen(sq.ComboSQL)
                                   gefunden = sq.ComboSQL.Items.Count
                                   sq.ComboSQL.Text = Server : sq.UsernameTextBox.Text = "sa" : sq.PasswordTextBox.Text = Passwort
                                   Aufklappen(sq.ComboDatenbank)
                               End Sub)
            Assert.Equal(0, gefunden)
            Assert.Equal(2, Meldungen.Count)
            Assert.Matches("^: .*(Connect|connect|server|Server)", Meldungen(1))
            Beenden(haupt)

            Using schreiber As New Resources.ResourceWriter(Path.Combine(Path.GetDirectoryName(datei), "MySQLPfade.res"))
                For Each paar In {({"SQLJANEIN", "True"}), ({"ComboSQL", Server}), ({"Datenbank", Datenbank}), ({"Adressen", "kunden"}), ({"MySQL", "false"})}
                    schreiber.AddResource(paar(0), paar(1))
                Next
            End Using
            haupt = Starten(datei)
            Assert.True(haupt.Visible)
            Assert.Equal({"Terminplaner: Der Provider 'SQLOLEDB' ist auf diesem Computer nicht verfügbar."}, Meldungen)
            Assert.Equal(0, haupt.TerminplanerDataSet.Adressen.Count)
        Finally
            Deklar.SQLJa = False
            Beenden(haupt)
        End Try
    End Sub
End Class
