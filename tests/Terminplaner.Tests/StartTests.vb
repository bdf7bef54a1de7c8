Imports System.IO
Imports Termin_und_Aufgabenplaner
Imports Xunit

' The start as "Terminplaner.exe Datei.ri11" runs it, and the missing-database branch.
Public Class StartTests
    ''' <summary>
    ''' Starten clicks "weiter Demo". The database given as argument is loaded and the demo title is
    ''' shown.
    ''' </summary>
    <Fact>
    Public Sub WeiterDemoLaedtDieDatenbankUndZeigtDasHauptfenster()
        Dim haupt = Starten()
        Try
            Assert.True(haupt.Visible)
            Assert.Equal(Termin_und_Aufgabenplaner.My.Resources.DorneRioDemo, haupt.Text)
            Assert.False(Deklar.Lizenz)
            ' DatenbankPfad comes from the argument that Starten handed over through HatDatenbank.
            Assert.Equal(Path.Combine(Ordner, "Terminplaner.ri11"), Deklar.DatenbankPfad)
            ' The starter database holds one settings row and one category.
            Assert.Equal(1, haupt.TerminplanerDataSet.Einstellungen.Rows.Count)
            Assert.Equal(1, haupt.TerminplanerDataSet.Kategorie.Rows.Count)
            Assert.NotNull(Deklar.EinstellungenRow)
        Finally
            Beenden(haupt)
        End Try
    End Sub

    <Fact>
    Public Sub OhneDatenbankFragtDialogMeldungUndAbbrechenSchliesst()
        ' Queued before Starten because the question comes up during start-up; Cancel ends the
        ' program.
        Antworte(DialogResult.Cancel)
        Dim haupt = Starten("")
        Try
            ' Either a disposed window or a hidden one counts as closed.
            Assert.True(Warten(Function() haupt.IsDisposed OrElse Not haupt.Visible))
            Assert.Contains(Meldungen, Function(m) m.StartsWith("Die Datenbank konnte nicht gefunden werden!"))
        Finally
            Beenden(haupt)
        End Try
    End Sub

    ' A database without its settings row ends the start instead of failing while the window is set up.
    <Fact>
    Public Sub OhneEinstellungenEndetDerStart()
        Dim datei = Kopie(), ds As New TerminplanerDataSet
        Dim ta = Adapter(Of TerminplanerDataSetTableAdapters.EinstellungenTableAdapter)(datei)
        ta.Fill(ds.Einstellungen)
        ' Removes the copy's only settings row before the start.
        ds.Einstellungen.Rows(0).Delete()
        ta.Update(ds.Einstellungen)
        ' Deklar is shared, so a row loaded by an earlier test would otherwise hide the missing
        ' one.
        Deklar.EinstellungenRow = Nothing ' as at the program's start
        Dim haupt = Starten(datei)
        Try
            ' No event handler raised an exception during the failed start.
            Assert.Empty(Fehler)
            Assert.True(haupt.IsDisposed OrElse Not haupt.Visible)
        Finally
            Beenden(haupt)
        End Try
    End Sub
End Class
