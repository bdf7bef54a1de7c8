Imports System.IO
Imports System.IO.Compression
Imports System.Text
Imports Termin_und_Aufgabenplaner
Imports Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters
Imports Xunit

' The data layer: the table adapters on a copy of the starter database, the login blob, the Excel import source.
Public Class DatenTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance for each test, so every test gets its own copy: the constructor
    ''' makes it and Dispose deletes it.
    ''' </summary>
    Private ReadOnly datei As String = Path.Combine(Path.GetTempPath(), "Daten_" & Guid.NewGuid().ToString("N") & ".ri11")

    Public Sub New()
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Terminplaner.ri11"), datei)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(datei)
    End Sub

    ''' <summary>An adapter pointed at the copy as DatenbankenLaden does it.</summary>
    Private Function Adapter(Of T As {TabellenAdapter, New})() As T
        Dim a As New T()
        ' The Jet 4.0 connection string is written out here in full instead of being taken from
        ' Deklar.Provider.
        a.Connection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & datei
        Return a
    End Function

    ''' <summary>
    ''' Unlike the shared module's NeuerTermin, this sets no Wer and returns a plain DataRow; art is
    ''' written to EventType.
    ''' </summary>
    Private Function NeuerTermin(ds As TerminplanerDataSet, betreff As String, von As Date, Optional art As Integer = 0) As DataRow
        Dim r = ds.Termine.NewRow()
        r("Betreff") = betreff
        r("Uhrzeitvon") = von
        r("Uhrzeitbis") = von.AddHours(1)
        r("EventType") = art
        ds.Termine.Rows.Add(r)
        Return r
    End Function

    <Fact>
    Public Sub TermineFuellenAendernSpeichernWiederLesen()
        Dim ta = Adapter(Of TermineTableAdapter)()
        Dim ds As New TerminplanerDataSet()
        Dim von = New Date(2024, 3, 15, 9, 30, 0)
        Dim r = NeuerTermin(ds, "Zahnarzt", von)
        r("AlleTage") = True
        ta.Update(ds.Termine)
        ' After the insert, the row carries a positive Nummer, so the adapter brought the new key
        ' back into the row. The second Update therefore sends a change to that same row, which is
        ' why Single below finds one row, not two.
        Assert.True(CInt(r("Nummer")) > 0)
        r("Ort") = "Berlin"
        ta.Update(ds.Termine)

        Dim neu As New TerminplanerDataSet()
        ta.Fill(neu.Termine)
        Dim g = Assert.Single(neu.Termine.Rows.Cast(Of TerminplanerDataSet.TermineRow)())
        Assert.Equal(von, CDate(g("Uhrzeitvon")))
        Assert.Equal("Berlin", g("Ort"))
        Assert.True(CBool(g("AlleTage")))
        ' Erledigt and TerminTyp were never set, yet they come back as False and 0, the values a
        ' new row gets without them.
        Assert.False(CBool(g("Erledigt")))
        Assert.Equal(0, CInt(g("TerminTyp")))
        Assert.Equal(0, g.EventType)

        ' Delete only marks the row; the Update sends the deletion, and the Fill that follows
        ' clears the table first, so the count reflects the file.
        g.Delete()
        ta.Update(neu.Termine)
        ta.Fill(neu.Termine)
        Assert.Equal(0, neu.Termine.Rows.Count)
    End Sub

    <Fact>
    Public Sub FillBySelectLaesstErledigteAufgabenAus()
        Dim ta = Adapter(Of AufgabenTableAdapter)()
        Dim ds As New TerminplanerDataSet()
        ' Positional values in the table's column order: Nothing for the first column, then the
        ' date, the note and the done flag, and two further values.
        ds.Aufgaben.Rows.Add(Nothing, Date.Today, "offen", False, 0, 1)
        ds.Aufgaben.Rows.Add(Nothing, Date.Today, "erledigt", True, 0, 1)
        ta.Update(ds.Aufgaben)

        Dim neu As New TerminplanerDataSet()
        ' FillBySelect returns only the open task, while Fill returns both, so the filter lies in
        ' FillBySelect's query and not in the data.
        ta.FillBySelect(neu.Aufgaben)
        Assert.Equal("offen", Assert.Single(neu.Aufgaben.Rows.Cast(Of DataRow)())("Notiz"))
        ta.Fill(neu.Aufgaben)
        Assert.Equal(2, neu.Aufgaben.Rows.Count)
    End Sub

    ' Pr_fer's sync: ClearBeforeFill off, FillByTime from the last day merges changed rows into the table.
    <Fact>
    Public Sub FillByTimeMischtOhneDoppelte()
        Dim ta = Adapter(Of TermineTableAdapter)()
        Dim ds As New TerminplanerDataSet()
        NeuerTermin(ds, "alt", Date.Today.AddDays(-10))
        NeuerTermin(ds, "heute", Date.Today.AddHours(10))
        ta.Update(ds.Termine)
        ' Filled again so that ds holds the saved rows, unchanged, just as they are in the file.
        ta.Fill(ds.Termine)

        Dim anderer As New TerminplanerDataSet()
        ta.Fill(anderer.Termine)
        ' A second data set plays the other client: it changes "heute" and adds "morgen".
        anderer.Termine.Select("Betreff = 'heute'")(0)("Ort") = "Raum 2"
        NeuerTermin(anderer, "morgen", Date.Today.AddDays(1))
        ta.Update(anderer.Termine)

        ta.ClearBeforeFill = False
        ' The date is today at midnight, made by a round trip through the short date string. The
        ' rows from today on are the changed "heute" and the new "morgen". "heute" merges into the
        ' existing row by key, so the count is 3, not 4, and the merged rows arrive unchanged.
        ta.FillByTime(ds.Termine, CDate(Date.Now.ToShortDateString))
        Assert.Equal(3, ds.Termine.Rows.Count)
        Assert.Equal("Raum 2", ds.Termine.Select("Betreff = 'heute'")(0)("Ort"))
        Assert.False(ds.HasChanges)
    End Sub

    ' Archivieren: appointments and tasks before the date go, later ones and recurring series stay; Anzahl counts what is left.
    <Fact>
    Public Sub ArchivLoeschtNurAeltereZeilen()
        Dim tt = Adapter(Of TermineTableAdapter)()
        Dim at = Adapter(Of AufgabenTableAdapter)()
        Dim ds As New TerminplanerDataSet()
        NeuerTermin(ds, "alt", New Date(2023, 5, 2, 8, 0, 0))
        ' art 1 marks this one as a series; it is dated before the cut-off, yet it must survive
        ' the deletion.
        NeuerTermin(ds, "Serie", New Date(2023, 5, 3, 8, 0, 0), 1)
        NeuerTermin(ds, "neu", New Date(2024, 2, 1, 8, 0, 0))
        ds.Aufgaben.Rows.Add(Nothing, New Date(2023, 5, 2), "alt", False, 0, 1)
        ds.Aufgaben.Rows.Add(Nothing, New Date(2024, 2, 1), "neu", False, 0, 1)
        tt.Update(ds.Termine)
        at.Update(ds.Aufgaben)
        ' Anzahl counts all three appointments in the file before the deletion.
        Assert.Equal(3, tt.Anzahl)

        Dim stichtag As Date = New Date(2024, 1, 1)
        ' Both delete queries take the cut-off as a short date string, in the current culture's
        ' format.
        tt.DeletekleinerDatum(stichtag.ToShortDateString)
        at.DeleteAufgaben(stichtag.ToShortDateString)

        ' Two are left: the series and "neu".
        Assert.Equal(2, tt.Anzahl)
        tt.Fill(ds.Termine)
        Assert.Empty(ds.Termine.Select("Betreff = 'alt'"))
        at.Fill(ds.Aufgaben)
        Assert.Equal("neu", Assert.Single(ds.Aufgaben.Rows.Cast(Of DataRow)())("Notiz"))
    End Sub

    ' AdressImport: Insert in the adapter's argument order, then "alle Adressen löschen".
    <Fact>
    Public Sub AdressenEinfuegenUndAlleLoeschen()
        Dim ta = Adapter(Of AdressenTableAdapter)()
        ' The adapter's Insert takes eighteen values in its own argument order. The trailing
        ' spaces are kept, and the assertions below check that they come back unchanged.
        ta.Insert("Bem ", "Herr ", "Firma ", "Max ", "Muster ", "Weg 1 ", "12345 ", "Ort ", "01 ", "02 ", "03 ", "a@b.de ", " ", " ",
                  Today.ToShortDateString, "www ", "Rubrik ", "K7 ")
        Dim ds As New TerminplanerDataSet()
        ta.Fill(ds.Adressen)
        Dim r = Assert.Single(ds.Adressen.Rows.Cast(Of DataRow)())
        Assert.Equal("Bem ", r("Bemerkung"))
        ' The seventh argument ends up in PLZOrt.
        Assert.Equal("12345 ", r("PLZOrt"))
        Assert.Equal("K7 ", r("KDNR"))
        ' The date passed in as a short date string is read back as a Date equal to today.
        Assert.Equal(Today, CDate(r("Anlagedatum")))

        ta.AdrDelete()
        ta.Fill(ds.Adressen)
        Assert.Equal(0, ds.Adressen.Rows.Count)
    End Sub

    ' frmSicherheit writes the login serialized into Einstellungen.login; the start reads it back.
    <Fact>
    Public Sub LoginUeberEinstellungenZurueck()
        Dim ta = Adapter(Of EinstellungenTableAdapter)()
        Dim ds As New TerminplanerDataSet()
        ta.Fill(ds.Einstellungen)
        ' The starter database has an Einstellungen row with a display start at hour 7 and no
        ' login yet.
        Dim zeile = CType(ds.Einstellungen.Rows(0), TerminplanerDataSet.EinstellungenRow)
        Assert.Equal(7, zeile.AnzeigeStart.Hour)
        Assert.True(zeile.IsNull("login"))
        ' ObjectToByteArray turns the settings object into bytes for the login column;
        ' ByteArrayToObject below turns them back into an EinstellungenInfo.
        zeile.login = ObjectToByteArray(New EinstellungenInfo With {.Benutzer = "anna", .Passwort = "geheim", .Anmeldung = True})
        ta.Update(ds.Einstellungen)

        Dim neu As New TerminplanerDataSet()
        ta.Fill(neu.Einstellungen)
        Dim info = CType(ByteArrayToObject(CType(neu.Einstellungen.Rows(0), TerminplanerDataSet.EinstellungenRow).login), EinstellungenInfo)
        Assert.Equal("anna", info.Benutzer)
        Assert.Equal("geheim", info.Passwort)
        Assert.True(info.Anmeldung)
    End Sub

    <Fact>
    Public Sub GetDatenpfadMeldetObDieDateiDa()
        ' True only for a file that exists; a missing path and Nothing both give False.
        Assert.True(getDatenpfad(datei))
        Assert.False(getDatenpfad(datei & ".fehlt"))
        Assert.False(getDatenpfad(Nothing))
    End Sub

    ' AdressImport.ButtonExcel_Click: the sheet Tabelle1 through OleDbDataAdapter, columns named from the first row.
    <Fact>
    Public Sub ExcelTabelle1WirdGelesen()
        Dim xlsx = Path.ChangeExtension(datei, ".xlsx")
        Arbeitsmappe(xlsx)
        Try
            Dim programm = GetType(TerminplanerDataSet).Assembly
            ' The OleDb types are looked up by name in the program's assembly and created
            ' late-bound, with the ACE 12 provider and "Excel 12.0" as the extended property.
            Dim verbindung = Activator.CreateInstance(programm.GetType("System.Data.OleDb.OleDbConnection"),
                "Provider = Microsoft.ACE.OLEDB.12.0; data source=" & xlsx & "; Extended Properties=Excel 12.0;")
            Dim typ = programm.GetType("System.Data.OleDb.OleDbDataAdapter")
            Dim ds As New DataSet()
            ' The sheet is addressed as [Tabelle1$]; Fill opens and closes the connection by
            ' itself.
            Activator.CreateInstance(typ, "select * from [Tabelle1$]", verbindung).Fill(ds)
            Dim t = ds.Tables(0)
            ' The column names come from the first row of the sheet.
            Assert.Equal({"Name", "PLZ"}, t.Columns.Cast(Of DataColumn)().Select(Function(c) c.Caption).ToArray())
            Assert.Equal(2, t.Rows.Count)
            Assert.Equal("Muster", t.Rows(0)("Name"))
            ' The PLZ cell is numeric in the sheet, so it is compared as text through CStr.
            Assert.Equal("12345", CStr(t.Rows(0)("PLZ")))
            ' Row 3 has no B cell, so its PLZ is null.
            Assert.True(t.Rows(1).IsNull("PLZ"))

            ' A sheet name that is not in the workbook makes Fill throw.
            Dim falsch = Activator.CreateInstance(typ, "select * from [Blatt1$]", verbindung)
            Assert.ThrowsAny(Of Exception)(Sub() falsch.Fill(New DataSet()))
        Finally
            File.Delete(xlsx)
        End Try
    End Sub

    ''' <summary>A small .xlsx: sheet Tabelle1 with a header row, a full row and one without PLZ.</summary>
    Private Shared Sub Arbeitsmappe(pfad As String)
        ' The smallest package an Open XML reader accepts: content types, the package relationship
        ' to the workbook, the workbook with its single sheet Tabelle1, the workbook's
        ' relationship to sheet1.xml, and the sheet data, with the texts as inline strings.
        Dim teile As New Dictionary(Of String, String) From {
            {"[Content_Types].xml", "<Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/><Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/></Types>"},
            {"_rels/.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""r1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"" Target=""xl/workbook.xml""/></Relationships>"},
            {"xl/workbook.xml", "<workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships""><sheets><sheet name=""Tabelle1"" sheetId=""1"" r:id=""r1""/></sheets></workbook>"},
            {"xl/_rels/workbook.xml.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""r1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet"" Target=""worksheets/sheet1.xml""/></Relationships>"},
            {"xl/worksheets/sheet1.xml", "<worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><sheetData>" &
                "<row r=""1""><c r=""A1"" t=""inlineStr""><is><t>Name</t></is></c><c r=""B1"" t=""inlineStr""><is><t>PLZ</t></is></c></row>" &
                "<row r=""2""><c r=""A2"" t=""inlineStr""><is><t>Muster</t></is></c><c r=""B2""><v>12345</v></c></row>" &
                "<row r=""3""><c r=""A3"" t=""inlineStr""><is><t>Beispiel</t></is></c></row></sheetData></worksheet>"}}
        Using zip = ZipFile.Open(pfad, ZipArchiveMode.Create)
            For Each teil In teile
                ' UTF-8 without a byte order mark.
                Using w As New StreamWriter(zip.CreateEntry(teil.Key).Open(), New UTF8Encoding(False))
                    w.Write(teil.Value)
                End Using
            Next
        End Using
    End Sub
End Class
