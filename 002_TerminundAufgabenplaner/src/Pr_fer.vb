' Periodically saves and reloads the appointment (Termine) and task (Aufgaben) tables against a
' database file, and shows a countdown to the next run in the status bar. The constructor sets the
' countdown from SynTime in milliseconds and starts a one-second timer. Each Tim tick then checks
' the licence and the file, pushes pending changes or refetches, and reloads fully when the
' scheduler holds more appointments than the database. The shared fields carry sync state across
' ticks and instances. Errors are appended to Fehler.txt.
Imports System.IO
<Serializable()> _
Public Class Prüfer
    ''' <summary>
    ''' Runs the sync every SynTime milliseconds. The constructor sets its interval but does not
    ''' start it.
    ''' </summary>
    Public WithEvents Tim As New Timer
    Public WithEvents SynchTim As New Timer
    Public Shared zuletztaktualisiert As DateTime
    ''' <summary>
    ''' Becomes True after a full save or reload, which turns on the refresh-only branch.
    ''' </summary>
    Public Shared bereitsSynchronisiert As Boolean = False
    Public SZaehler As Integer
    Public Sub New()

        ' SynTime is in milliseconds, so 60000 gives a 60-second countdown.
        SZaehler = SynTime / 1000
        Tim.Interval = SynTime
        SynchTim.Interval = 1000
        SynchTim.Start()
    End Sub

    Private Sub SynchTim_Tick(sender As Object, e As EventArgs) Handles SynchTim.Tick
        ' The counter has no lower bound. Only Tim_Tick resets it, so it can go negative.
        SZaehler -= 1
        MDIForm.StatusBar1.Panels("Synch").Text = "nächste Synchronisierung in " & SZaehler & " Sekunden"
    End Sub

    Private Sub Tim_Tick(sender As Object, e As EventArgs) Handles Tim.Tick
        ' The countdown is reset on every tick, even when the licence check then skips the work.
        SZaehler = SynTime / 1000
        If Lizenz = True Then
            Try
                ' Me(...) calls the default property GetDatenpfad, so this tests whether the
                ' database file exists.
                If Me(DatenbankPfad) = True Then
                    If GoogleJaNein = True Then MDIForm.GoogleSync() 'Die kommenden oder vergangenen Termine und Aufgaben von Google, können in die Datenbank geholt werden -> anschauen beim Synchronisieren unter Einstellungen-Google...
                    If MDIForm.TerminplanerDataSet.HasChanges = True Then
                        MDIForm.Synchron("synch")
                        ' Pausing Tim stops a tick from re-entering during the DoEvents calls
                        ' below.
                        Tim.Enabled = False
                        MDIForm.TermineTableAdapter.Update(MDIForm.TerminplanerDataSet.Termine) 'in der Datenbank wird jetzt aktualisiert
                        Application.DoEvents()
                        ' Replaces the rows instead of merging them. It is reset to False below
                        ' for Termine only.
                        MDIForm.TermineTableAdapter.ClearBeforeFill = True
                        MDIForm.TermineTableAdapter.Fill(MDIForm.TerminplanerDataSet.Termine) 'die aktualisierten Datensätze werden geladen

                        MDIForm.AufgabenTableAdapter.Update(MDIForm.TerminplanerDataSet.Aufgaben)
                        Application.DoEvents()
                        MDIForm.AufgabenTableAdapter.ClearBeforeFill = True
                        MDIForm.AufgabenTableAdapter.FillBySelect(MDIForm.TerminplanerDataSet.Aufgaben)
                        bereitsSynchronisiert = True
                        MDIForm.TermineTableAdapter.ClearBeforeFill = False
                        MDIForm.Synchron("True")
                        Tim.Enabled = True
                    ElseIf bereitsSynchronisiert = True Then
                        MDIForm.Synchron("synch")
                        Tim.Enabled = False
                        'die aktualisierten Datensätze werden geladen
                        MDIForm.TermineTableAdapter.FillByTime(MDIForm.TerminplanerDataSet.Termine, CDate(zuletztaktualisiert.ToShortDateString))
                        MDIForm.AufgabenTableAdapter.FillBySelect(MDIForm.TerminplanerDataSet.Aufgaben)
                        ' The time is dropped: 14:30 becomes midnight, so the next refresh reads
                        ' the whole day again.
                        zuletztaktualisiert = CDate(Date.Now.ToShortDateString)
                        MDIForm.Synchron("True")
                        Tim.Enabled = True
                    End If

                    ' This check runs after either branch. If the database has fewer rows than the
                    ' scheduler has appointments, Termine is fully reloaded.
                    If MDIForm.TermineTableAdapter.Anzahl < MDIForm.SchedulerDataStorage1.Appointments.Count Then 'hier wird angenommen, dass zuviele Termine in die Datenbank übertragen wurden
                        MDIForm.Synchron("synch")
                        Tim.Enabled = False
                        MDIForm.TermineTableAdapter.ClearBeforeFill = True
                        MDIForm.TermineTableAdapter.Fill(MDIForm.TerminplanerDataSet.Termine) 'die aktualisierten Datensätze werden geladen
                        MDIForm.TermineTableAdapter.ClearBeforeFill = False
                        bereitsSynchronisiert = True
                        zuletztaktualisiert = CDate(Date.Now.ToShortDateString)
                        MDIForm.Synchron("True")
                        Tim.Enabled = True
                    End If
                Else
                    MessageBox.Show(String.Format(My.Resources.kannnicht, vbCrLf), My.Resources.kannnicht1, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Catch ex As Exception
                ' The log is written next to the database file, using fixed file number 1.
                Dim archfi = New IO.FileInfo(DatenbankPfad)
                Dim archivdir As String = archfi.Directory.ToString
                FileOpen(1, archivdir & "\Fehler.txt", OpenMode.Append, OpenAccess.Write, OpenShare.LockWrite)
                PrintLine(1, My.Computer.Name & vbCrLf & ex.Message.ToString & " - " & Date.Now & vbCrLf & "-----------------")
                FileClose(1)
                MDIForm.Synchron("Fehler")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' As the default property, it lets an instance be indexed with a path. It returns whether the
    ''' file exists.
    ''' </summary>
    Default Public ReadOnly Property GetDatenpfad(ByVal pfad As String) As Boolean
        Get
            If File.Exists(pfad) = True Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
End Class
