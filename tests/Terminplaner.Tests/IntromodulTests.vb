Imports Intro_modul
Imports Xunit

' Job 1 (the splash) and job 2 (the licence screen) through meldLaden.
Public Class IntromodulTests
    <Fact>
    Public Sub OhneSeriennummerZeigtDemoUndWeiterDemoStartetLaden()
        Dim geladen As Boolean = False
        Dim handler As meldLaden.GeladenEventHandler = Sub() geladen = True
        AddHandler meldLaden.Geladen, handler
        Using meld As New meldLaden
            meld.Show()
            Assert.True(meld.PanelDemo.Visible)
            Assert.Equal("DEMO Version 11.0.2", meld.Label3.Text)
            meld.ButtonweiterDemo.PerformClick()
            Assert.True(Warten(Function() geladen))
            Assert.False(meld.Lizenz)
        End Using
        RemoveHandler meldLaden.Geladen, handler
    End Sub

    <Fact>
    Public Sub FreischaltenNurBeiGenau32Zeichen()
        Using meld As New meldLaden
            meld.Show()
            meld.ButtonhabeNummer.PerformClick()
            Dim box = meld.TextBoxSeriennummer
            Dim knopf = meld.Buttonfreischalten
            box.Text = New String("A"c, 31)
            Assert.False(knopf.Enabled)
            box.Text = New String("A"c, 32)
            Assert.True(knopf.Enabled)
        End Using
    End Sub
End Class
