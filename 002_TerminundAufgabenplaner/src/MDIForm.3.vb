' Runs the main ribbon window's startup and shared helpers. On load the intro dialog opens
' modally, and Lade writes progress text into it and pumps messages so the text repaints. If the
' dialog raises Beenden, the application exits. Countdown and timer access goes through the Prüfer
' instance, with neutral fallbacks until it is assigned.
Imports System.Data.OleDb
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports Termin_und_Aufgabenplaner.TerminplanerDataSet
Imports Google.Apis.Calendar.v3.Data
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Drawing

Partial Public Class MDIForm
     
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private WithEvents gridsuch As GridControl
    Private WithEvents GridViewsuch As GridView
    Public WithEvents MeldStart As Intro_modul.meldLaden

    Public WithEvents Synprüfer As Prüfer

    ' Synchron schaltet den Countdown und die Timer des Prüfers; vor dem Laden gibt es ihn noch nicht.
    Private Property SZaehler As Integer
        Get
            Return If(Synprüfer Is Nothing, 0, Synprüfer.SZaehler)
        End Get
        Set(value As Integer)
            If Synprüfer IsNot Nothing Then Synprüfer.SZaehler = value
        End Set
    End Property
    Private ReadOnly Property SynchTim As Timer
        Get
            ' Until Synprüfer is set, each read gives a new Timer, so configuring or starting it
            ' affects no Prüfer.
            Return If(Synprüfer Is Nothing, New Timer, Synprüfer.SynchTim)
        End Get
    End Property
    Private ReadOnly Property Tim As Timer
        Get
            Return If(Synprüfer Is Nothing, New Timer, Synprüfer.Tim)
        End Get
    End Property

    Private Sub Lade(ByVal _Text As String)

        ' MeldStart must already exist from MDIForm_Load, or this line throws.
        MeldStart.Label2.Text = _Text
        Application.DoEvents()
    End Sub

    Private Sub TimerZeit_Tick(sender As Object, e As EventArgs) Handles TimerZeit.Tick
        StatusBar1.Panels.Item("Zeit").Text = Date.Now.ToShortTimeString()

    End Sub
    Public Function Bild(ColA As Color) As Image
        Dim wi As Integer = 25
        Dim hi As Integer = 15
        Dim b As New SolidBrush(ColA)
        Dim p As Pen = New Pen(SystemColors.WindowText)
        ' The fill covers all 25x15 pixels, while the outline uses width minus one and height
        ' minus one, so its right and bottom edges land on pixels 24 and 14 and stay inside the
        ' bitmap.
        Dim BMP As New Bitmap(wi, hi)

        Dim g As Graphics = Graphics.FromImage(CType(BMP, Image))

        g.FillRectangle(b, 0, 0, wi, hi)
        g.DrawRectangle(p, 0, 0, wi - 1, hi - 1)
        p.Dispose()
        b.Dispose()
        g.Dispose()
        Return BMP
    End Function
    Private Sub MDIForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        MeldStart = New Intro_modul.meldLaden()

        ' ShowDialog blocks Load until the intro dialog closes.
        MeldStart.ShowDialog()

    End Sub

    Private Sub MeldStart_beenden() Handles MeldStart.Beenden

        Deklar.formschliessen = False

        Application.Exit()

    End Sub

End Class
