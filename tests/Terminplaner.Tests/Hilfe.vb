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
    ''' <summary>Exceptions of event handlers since the start (without a handler Mono ends all forms of the test host).</summary>
    Public Fehler As New List(Of Exception)

    Private Sub Merken(sender As Object, e As Threading.ThreadExceptionEventArgs)
        Fehler.Add(e.Exception)
    End Sub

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

    ''' <summary>Answers the modal dialogs of a form a test shows without a start (True), or stops (False).</summary>
    Public Sub Wachen(an As Boolean)
        Antworten.Clear()
        If an Then Meldungen.Clear()
        Waechter.Enabled = an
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
        Fehler.Clear()
        RemoveHandler Application.ThreadException, AddressOf Merken
        AddHandler Application.ThreadException, AddressOf Merken
        Waechter.Start()
        Dim haupt = Termin_und_Aufgabenplaner.My.MyProject.Forms.MDIForm
        haupt.Show()
        If warteAufFenster Then Warten(Function() haupt.IsDisposed OrElse (haupt.Visible AndAlso Not Deklar.IchLadeNoch), 30)
        Return haupt
    End Function

    ''' <summary>Closes the main window as the user does (the demo notice is answered).</summary>
    Public Sub Beenden(haupt As MDIForm)
        haupt.MeldStart = Nothing ' a later splash's shared Geladen event must not reach this window
        Application.OpenForms.OfType(Of Meldung).ToList().ForEach(Sub(m) m.Close()) ' a restart's notice
        If Not haupt.IsDisposed Then haupt.Close()
        If Not haupt.IsDisposed Then haupt.Dispose()
        Waechter.Stop()
        Antworten.Clear()
        Application.DoEvents() ' takes up the quit message of an Application.Exit, so the next test's dialogs run
    End Sub

    ''' <summary>Adds a participant as the participant panel's save does (row, Update, Fill, Personen_laden); returns its ID.</summary>
    Public Function TeilnehmerAnlegen(haupt As MDIForm, name As String, Optional farbe As String = "Red", Optional kategorie As Integer = 1) As Integer
        Dim personen = haupt.TerminplanerDataSet.Personen
        Dim zeile = CType(personen.NewRow(), TerminplanerDataSet.PersonenRow)
        zeile.Person = name : zeile.Kategorie = kategorie : zeile.Farbe = farbe
        personen.Rows.Add(zeile)
        haupt.PersonenTableAdapter.Update(personen)
        haupt.PersonenTableAdapter.Fill(personen)
        haupt.Personen_laden()
        Return personen.Rows.Cast(Of TerminplanerDataSet.PersonenRow)().First(Function(p) p.Person = name).ID
    End Function

    ''' <summary>Hands a control (or a tray icon) the user's mouse or key input through its protected handler (OnMouseDown, OnKeyPress, OnClick, ProcessDialogKey...) as its window does.</summary>
    Public Sub Eingeben(ziel As Object, methode As String, args As Object)
        ziel.GetType().GetMethod(methode, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {args.GetType()}, Nothing).Invoke(ziel, {args})
    End Sub

    ''' <summary>The user's click into the middle of a row's cell of a grid (the first unless told), handed on as the window does.</summary>
    Public Sub Klicken(g As DataGridView, zeile As DataGridViewRow, Optional spalte As Integer = 0)
        Dim r = g.GetCellDisplayRectangle(spalte, zeile.Index, False)
        For Each m In {"OnMouseDown", "OnClick", "OnMouseClick", "OnMouseUp"}
            Eingeben(g, m, New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0))
        Next
    End Sub

    ''' <summary>Runs aktion inside an open dialog; the message boxes it opens get the answers in turn, then OK (the watcher waits meanwhile).</summary>
    Public Sub ImDialog(dialog As Form, aktion As Action, ParamArray antworten As DialogResult())
        Dim rest As New Queue(Of DialogResult)(antworten)
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot dialog AndAlso x.Modal AndAlso x.Visible).ToList()
                                       Meldungen.Add(f.Text) : f.DialogResult = If(rest.Count > 0, rest.Dequeue(), DialogResult.OK)
                                   Next
                               End Sub
            t.Start()
            aktion()
        End Using
    End Sub

    ''' <summary>Raises a stand-in control's event as the control does on the user's action (for a right-click or a repaint).</summary>
    Public Sub Ausloesen(quelle As Object, ereignis As String, args As EventArgs)
        Dim typ = quelle.GetType()
        Do While typ.GetField(ereignis & "Event", BindingFlags.Instance Or BindingFlags.NonPublic) Is Nothing
            typ = typ.BaseType
        Loop
        CType(typ.GetField(ereignis & "Event", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(quelle), [Delegate]).DynamicInvoke(quelle, args)
    End Sub
End Module
