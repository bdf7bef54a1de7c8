Imports System.Drawing.Printing
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Reporting

Namespace Kalender.Drucken
    ''' <summary>
    ''' Print preview of the calendar for the print page of the backstage view: the appointments of the month
    ''' shown by the scheduler, one line each, printed through the standard print dialog.
    ''' </summary>
    Public Class MyDrucken

        ''' <summary>
        ''' Gives access to the scheduler control. Its Start date picks the month, and its storage
        ''' supplies the appointments and the participant names.
        ''' </summary>
        Private ReadOnly _adapter As SchedulerControlPrintAdapter
        Private _termine As List(Of Appointment)
        ''' <summary>
        ''' Index of the next appointment to print. It carries over from one PrintPage call to the
        ''' next, so each page continues where the last one stopped.
        ''' </summary>
        Private _naechster As Integer
        Private _von As Date
        Private _bis As Date

        Public Sub New(adapter As SchedulerControlPrintAdapter)
            InitializeComponent()
            _adapter = adapter
            Termine_laden()
            PrintPreviewControl1.Document = PrintDocument1
        End Sub

        Private Sub Termine_laden()
            Dim control As SchedulerControl = _adapter.SchedulerControl
            ' Takes the month of the control's start. A start of 17 March gives _von 1 March and
            ' _bis 1 April. The label shows 1 March to 31 March because _bis itself is excluded.
            _von = New Date(control.Start.Year, control.Start.Month, 1)
            _bis = _von.AddMonths(1)
            _termine = control.DataStorage.GetAppointments(_von, _bis).OrderBy(Function(a) a.Start).ToList()
            LabelZeitraum.Text = "Termine vom " & _von.ToShortDateString & " bis " & _bis.AddDays(-1).ToShortDateString & " (" & _termine.Count & ")"
        End Sub

        Private Function Teilnehmer(apt As Appointment) As String
            Dim r = _adapter.SchedulerControl.DataStorage.Resources.GetResourceById(apt.ResourceId)
            Return If(r Is Nothing, "", r.Caption)
        End Function

        ''' <summary>
        ''' The preview control and the later Print both run the document. The index must go back to
        ''' 0 at the start of each run, or the second run would print no lines.
        ''' </summary>
        Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint
            _naechster = 0
        End Sub

        Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
            Dim g = e.Graphics
            Dim r = e.MarginBounds
            Dim y As Single = r.Top
            Using titel As New Font("Arial", 14, FontStyle.Bold), schrift As New Font("Arial", 9)
                g.DrawString(LabelZeitraum.Text, titel, Brushes.Black, r.Left, y)
                y += titel.GetHeight(g) * 1.5F
                Dim zeile = schrift.GetHeight(g) * 1.2F
                ' Only whole lines that fit above the bottom margin are drawn; the rest go on the
                ' next page.
                Do While _naechster < _termine.Count AndAlso y + zeile <= r.Bottom
                    Dim apt = _termine(_naechster)
                    Dim zeit = If(apt.AllDay, "ganztägig", apt.Start.ToShortTimeString & " - " & apt.End.ToShortTimeString)
                    g.DrawString(apt.Start.ToShortDateString, schrift, Brushes.Black, r.Left, y)
                    ' The columns sit at fixed offsets of 80, 190 and 300 from the left margin, in
                    ' the same units as MarginBounds.
                    g.DrawString(zeit, schrift, Brushes.Black, r.Left + 80, y)
                    g.DrawString(Teilnehmer(apt), schrift, Brushes.Black, r.Left + 190, y)
                    Dim text = apt.Subject & If(String.IsNullOrEmpty(apt.Location), "", " (" & apt.Location & ")")
                    ' The subject is drawn into a rectangle one line high, reaching to the right
                    ' margin, so longer text is cut off rather than running into the next line.
                    g.DrawString(text, schrift, Brushes.Black, New RectangleF(r.Left + 300, y, r.Right - r.Left - 300, zeile))
                    y += zeile
                    _naechster += 1
                Loop
            End Using
            ' Another page is requested while appointments remain. With no appointments the single
            ' page holds only the title.
            e.HasMorePages = _naechster < _termine.Count
        End Sub

        Private Sub ButtonDrucken_Click(sender As Object, e As EventArgs) Handles ButtonDrucken.Click
            PrintDialog1.Document = PrintDocument1
            If PrintDialog1.ShowDialog() = DialogResult.OK Then PrintDocument1.Print()
        End Sub

    End Class
End Namespace
