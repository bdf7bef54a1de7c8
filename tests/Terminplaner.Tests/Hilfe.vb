Imports System.IO
Imports System.Reflection
Imports Termin_und_Aufgabenplaner

' Forms share one UI state: the tests run one after another.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

' Helpers of the tests: a message loop that runs until a condition holds, answers to the program's modal
' dialogs, and the program's start as "Terminplaner.exe Datei.ri11" does it.
Module Hilfe
    ''' <summary>Caption and text of each modal dialog answered so far.</summary>
    Public Meldungen As New List(Of String)
    ''' <summary>What to do with the next modal dialogs (a MessageBox, DialogMeldung or a form); none left: OK.</summary>
    Public Antworten As New Queue(Of Func(Of Form, DialogResult))
    ''' <summary>The folder of the running start: the database copy and the settings (XDG_CONFIG_HOME).</summary>
    Public Ordner As String
    Private WithEvents Waechter As New Timer With {.Interval = 50}

    Public Function Warten(bedingung As Func(Of Boolean), Optional sekunden As Integer = 10) As Boolean
        Dim ende = Date.Now.AddSeconds(sekunden)
        Do Until bedingung()
            If Date.Now > ende Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    Public Sub Antworte(ergebnis As DialogResult)
        Antworten.Enqueue(Function(f) ergebnis)
    End Sub

    ''' <summary>Clicks "weiter Demo" on the modal splash and answers the other modal dialogs.</summary>
    Private Sub Waechter_Tick(sender As Object, e As EventArgs) Handles Waechter.Tick
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal OrElse Not f.Visible Then Continue For
            Dim meld = TryCast(f, Intro_modul.meldLaden)
            If meld IsNot Nothing Then
                If meld.PanelDemo.Visible AndAlso Not meld.Timer1.Enabled Then meld.ButtonweiterDemo.PerformClick()
                Continue For
            End If
            Waechter.Stop()
            Dim text = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
            Meldungen.Add(f.Text & ": " & If(text Is Nothing, "", CStr(text.GetValue(f))))
            f.DialogResult = If(Antworten.Count > 0, Antworten.Dequeue()(f), DialogResult.OK)
            Waechter.Start()
        Next
    End Sub

    ''' <summary>Starts the main window through the splash's "weiter Demo" on datei, without one on a fresh copy of the starter database ("": no argument).</summary>
    Public Function Starten(Optional datei As String = Nothing, Optional warteAufFenster As Boolean = True) As MDIForm
        Ordner = Path.Combine(Path.GetTempPath(), "Terminplaner_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Ordner)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Ordner)
        If datei Is Nothing Then
            datei = Path.Combine(Ordner, "Terminplaner.ri11")
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Terminplaner.ri11"), datei)
        End If
        Deklar.HatDatenbank = datei
        Deklar.DatenbankPfad = Nothing
        Deklar.formschliessen = True
        Meldungen.Clear()
        Waechter.Start()
        Dim haupt = Termin_und_Aufgabenplaner.My.MyProject.Forms.MDIForm
        haupt.Show()
        If warteAufFenster Then Warten(Function() haupt.IsDisposed OrElse (haupt.Visible AndAlso Not Deklar.IchLadeNoch), 30)
        Return haupt
    End Function

    ''' <summary>Closes the main window as the user does (the demo notice is answered).</summary>
    Public Sub Beenden(haupt As MDIForm)
        haupt.MeldStart = Nothing ' a later splash's shared Geladen event must not reach this window
        If Not haupt.IsDisposed Then haupt.Close()
        If Not haupt.IsDisposed Then haupt.Dispose()
        Waechter.Stop()
        Antworten.Clear()
    End Sub
End Module
