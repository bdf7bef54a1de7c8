' Stand-in for DevExpress.XtraScheduler.Reporting (DevExpress WinForms, not to be had here): a print adapter that
' prints the scheduler's visible period as a plain list of days and appointments.
Imports System.Drawing.Printing

Namespace DevExpress.XtraScheduler.Reporting

    Public Class SchedulerControlPrintAdapter
        Public Sub New(control As SchedulerControl)
            SchedulerControl = control
            TimeInterval = control.VisibleInterval(control.ActiveViewType)
        End Sub

        Public ReadOnly Property SchedulerControl As SchedulerControl
        ''' <summary>The period printed; the control's visible period unless set.</summary>
        Public Property TimeInterval As TimeInterval

        ''' <summary>One line per day and per appointment of the period (occurrences included, the control's resource filter applied).</summary>
        Public Function GetLines() As List(Of String)
            Dim lines As New List(Of String)
            Dim apts = SchedulerControl.VisibleAppointments(TimeInterval)
            Dim day = TimeInterval.Start.Date
            While day < TimeInterval.End
                Dim d = day
                lines.Add(d.ToString("D"))
                For Each a In apts.Where(Function(x) x.Start < d.AddDays(1) AndAlso (x.End > d OrElse x.Start >= d))
                    Dim time = If(a.AllDay, "ganztägig", a.Start.ToString("t") & " - " & a.End.ToString("t"))
                    Dim res = If(SchedulerControl.DataStorage Is Nothing OrElse TypeOf a.ResourceId Is EmptyResourceId, "", SchedulerControl.DataStorage.Resources.GetResourceById(a.ResourceId).Caption)
                    lines.Add(vbTab & time & vbTab & res & vbTab & a.Subject & If(String.IsNullOrEmpty(a.Location), "", " (" & a.Location & ")"))
                Next
                day = day.AddDays(1)
            End While
            Return lines
        End Function

        ''' <summary>A document printing GetLines over as many pages as needed.</summary>
        Public Function CreatePrintDocument() As PrintDocument
            Dim doc As New PrintDocument With {.DocumentName = "Terminplan"}
            Dim lines As List(Of String) = Nothing
            Dim index = 0
            AddHandler doc.BeginPrint, Sub()
                                           lines = GetLines()
                                           index = 0
                                       End Sub
            AddHandler doc.PrintPage, Sub(s, e)
                                          Using font As New Font("Arial", 10), bold As New Font("Arial", 10, FontStyle.Bold)
                                              Dim y As Single = e.MarginBounds.Top
                                              Dim fmt As New StringFormat()
                                              fmt.SetTabStops(0, New Single() {20, 110, 120})
                                              While index < lines.Count AndAlso y + font.GetHeight(e.Graphics) <= e.MarginBounds.Bottom
                                                  Dim line = lines(index)
                                                  e.Graphics.DrawString(line, If(line.StartsWith(vbTab), font, bold), Brushes.Black, e.MarginBounds.Left, y, fmt)
                                                  y += font.GetHeight(e.Graphics) + 2
                                                  index += 1
                                              End While
                                          End Using
                                          e.HasMorePages = index < lines.Count
                                      End Sub
            Return doc
        End Function
    End Class
End Namespace
