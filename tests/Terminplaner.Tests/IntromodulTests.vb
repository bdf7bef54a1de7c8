Imports System.IO
Imports Intro_modul
Imports Xunit

' The splash and the licence screen through meldLaden.
Public Class IntromodulTests
    ''' <summary>
    ''' Without a serial number the splash shows the demo panel, and "weiter Demo" raises the shared
    ''' Geladen event.
    ''' </summary>
    <Fact>
    Public Sub OhneSeriennummerZeigtDemoUndWeiterDemoStartetLaden()
        Dim geladen As Boolean = False
        ' Geladen is a shared event, so the handler is removed after the test to keep it away from
        ' later splashes.
        Dim handler As meldLaden.GeladenEventHandler = Sub() geladen = True
        AddHandler meldLaden.Geladen, handler
        Using meld As New meldLaden
            meld.Show()
            Assert.True(meld.PanelDemo.Visible)
            Assert.Equal("DEMO Version 11.0.2", meld.Label3.Text)
            meld.ButtonweiterDemo.PerformClick()
            ' Warten pumps the message loop until Geladen has been raised; after 10 seconds it
            ' returns False and the test fails.
            Assert.True(Warten(Function() geladen))
            Assert.False(meld.Lizenz)
        End Using
        RemoveHandler meldLaden.Geladen, handler
    End Sub

    ''' <summary>
    ''' Boundary check: 31 characters leave the unlock button disabled and 32 enable it.
    ''' </summary>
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

    ''' <summary>The licence host can't be reached: freischalten reports keinWeb and stores nothing.</summary>
    <Fact>
    Public Sub FreischaltenOhneLizenzserverMeldetKeinWeb()
        ' This folder is never created. The Directory.Exists check at the end proves the failed
        ' unlock wrote no settings.
        Dim ordner = Path.Combine(Path.GetTempPath(), "Lizenz_" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", ordner)
        Using meld As New meldLaden
            meld.Show()
            meld.ButtonhabeNummer.PerformClick()
            Assert.True(meld.Panelfreischaltung.Visible)
            Assert.False(meld.PanelDemo.Visible)
            meld.TextBoxSeriennummer.Text = New String("A"c, 32)
            ' Clears Meldungen and starts the watcher, so only the dialogs raised by the unlock
            ' are recorded; Wachen(False) stops it again before the asserts.
            Wachen(True)
            meld.Buttonfreischalten.PerformClick()
            Wachen(False)
            ' The watcher records each dialog as "caption: text", so exactly one licensing message
            ' with the keinWeb text is expected.
            Assert.Equal({Intro_modul.My.Resources.Lizenzierung & ": " & Intro_modul.My.Resources.keinWeb}, Meldungen)
            Assert.False(meld.Lizenz)
            Assert.False(Directory.Exists(ordner))
        End Using
    End Sub

    ''' <summary>kaufen hands the shop address to Process.Start, which on Mono finds no opener for it (nothing starts, the
    ''' splash stays); Beenden raises the event on which the main window ends the program.</summary>
    <Fact>
    Public Sub KaufenUebergibtDieShopAdresseUndBeendenBeendet()
        Dim beendet As Integer = 0
        Dim handler As meldLaden.BeendenEventHandler = Sub() beendet += 1
        AddHandler meldLaden.Beenden, handler
        Try
            Using meld As New meldLaden
                meld.Show()
                ' The click passes on the Win32Exception from Process.Start, and the splash does
                ' not raise Beenden.
                Assert.Throws(Of ComponentModel.Win32Exception)(Sub() meld.Buttonkaufen.PerformClick())
                Assert.Equal(0, beendet)
                ' UltraButton1 sits on the licence panel that ButtonhabeNummer opens. One click
                ' must raise Beenden exactly once.
                meld.ButtonhabeNummer.PerformClick()
                meld.UltraButton1.PerformClick()
                Assert.Equal(1, beendet)
            End Using
        Finally
            ' In Finally, so the shared event loses this handler even when an assertion fails.
            RemoveHandler meldLaden.Beenden, handler
        End Try
    End Sub
End Class
