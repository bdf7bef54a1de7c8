' Shows a topmost reminder window for calendar appointments and lets the user open, dismiss or
' snooze the reminders listed in ListView1. The constructor stores the appointment and calendar
' info, then fills the snooze combo and the owner label. Selecting a row reloads Me.Appointment
' from the row's index column, and the open, dismiss and snooze handlers act on that appointment.
' ColorDataFilter converts between a Color in an editor and its ARGB integer in the owner.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports System.Windows.Forms

Public Class frmAlarm

    Inherits System.Windows.Forms.Form
    Public Appointment As Infragistics.Win.UltraWinSchedule.Appointment
    Public Appoints As New Collection
    Public UltraCalendarinfo As UltraCalendarInfo
    ''' <summary>
    ''' Index into UltraCalendarinfo's appointment binding list, taken from the third column of a
    ''' ListView1 row; it keeps its last value when the list is empty.
    ''' </summary>
    Public m_select As Integer = 0

    Public Sub New(ByVal appointment As Infragistics.Win.UltraWinSchedule.Appointment, ByVal info As UltraCalendarInfo)
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu
        Me.Appointment = appointment
        Me.UltraCalendarinfo = info
        ' Must follow the two assignments above, because Eintraege reads Me.Appointment.Owner.
        Me.Initialize()
        TopMost = True
    End Sub

    Private Sub Initialize()
        Me.PopulateReminderCombo()
        ' Index 0 is the first item added, so the default snooze offset is 5 minutes.
        Me.cboReminder.SelectedIndex = 0
        Me.Appointment = Me.Appointment
        Call Eintraege()

    End Sub
    Private Sub Eintraege()   
        fuerWen.Text = "   " & Me.Appointment.Owner.Name
        fuerWen.BackColor = Me.Appointment.Owner.WorkingHourTimeSlotAppearance.BackColor
    End Sub

#Region "Reminder"

    ''' <summary>
    ''' Each item carries a TimeSpan as its data value, which Erneuterinnern_Click reads back. The
    ''' label is a number plus a localized unit, in ascending order from 5 minutes to 2 weeks.
    ''' </summary>
    Private Sub PopulateReminderCombo()

        Me.cboReminder.Items.Clear()
        Me.cboReminder.Items.Add(New TimeSpan(0, 5, 0), "5 " & My.Resources.Alarm1)
        Me.cboReminder.Items.Add(New TimeSpan(0, 10, 0), "10 " & My.Resources.Alarm1)
        Me.cboReminder.Items.Add(New TimeSpan(0, 15, 0), "15 " & My.Resources.Alarm1)
        Me.cboReminder.Items.Add(New TimeSpan(0, 30, 0), "30 " & My.Resources.Alarm1)


        Me.cboReminder.Items.Add(New TimeSpan(1, 0, 0), "1 " & My.Resources.Alarm2)
        Me.cboReminder.Items.Add(New TimeSpan(2, 0, 0), "2 " & My.Resources.Alarm3)
        Me.cboReminder.Items.Add(New TimeSpan(4, 0, 0), "4 " & My.Resources.Alarm3)
        Me.cboReminder.Items.Add(New TimeSpan(8, 0, 0), "8 " & My.Resources.Alarm3)

        Me.cboReminder.Items.Add(New TimeSpan(1, 0, 0, 0), "1 " & My.Resources.Tag)
        Me.cboReminder.Items.Add(New TimeSpan(2, 0, 0, 0), "2 " & My.Resources.Tage)
        Me.cboReminder.Items.Add(New TimeSpan(3, 0, 0, 0), "3 " & My.Resources.Tage)
        Me.cboReminder.Items.Add(New TimeSpan(4, 0, 0, 0), "4 " & My.Resources.Tage)

        Me.cboReminder.Items.Add(New TimeSpan(7, 0, 0, 0), "1 " & My.Resources.Woche)
        Me.cboReminder.Items.Add(New TimeSpan(14, 0, 0, 0), "2 " & My.Resources.Wochen)

    End Sub
#End Region


    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

        ' With nothing selected, the first row is used. CInt throws if the third column is not
        ' numeric.
        If (Me.ListView1.SelectedItems.Count > 0) Then
            With Me.ListView1.SelectedItems
                Me.m_select = CInt(.Item(0).SubItems(2).Text)
            End With
        ElseIf Me.ListView1.Items.Count > 0 Then
            Me.m_select = CInt(Me.ListView1.Items(0).SubItems(2).Text)
        End If

        If Me.ListView1.Items.Count = 0 Then
            Me.Text = My.Resources.Alarm4
        Else
            ' The title shows the row count, for example "3 " followed by the Alarm5 text.
            Me.Text = Me.ListView1.Items.Count & " " & My.Resources.Alarm5
        End If

        ' The labels below show this appointment, which the other handlers then act on.
        Me.Appointment = Me.UltraCalendarinfo.Appointments.GetAppointmentFromBindingListIndex(Me.m_select)

        Label1.Text = Appointment.Subject
        Labelort.Text = My.Resources.Ort & ": " & Appointment.Location
        LabelBetreff.Text = My.Resources.beginnt & ": " & Appointment.StartDateTime.ToLongDateString & " " & My.Resources.um & " " & Appointment.StartDateTime.ToShortTimeString

    End Sub
    Private Sub Elementöffnen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Elementöffnen.Click

        ' Drops topmost so the appointment dialog can appear above this window.
        Me.TopMost = False
        MDIForm.UltraCalendarInfo1.DisplayAppointmentDialog(Me.Appointment)

    End Sub

    Private Sub schliessen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles schliessen.Click

        ' Errors are ignored. With no row selected nothing is reset or removed. The
        ' form closes only when no rows remain.
        On Error Resume Next

        If (Me.ListView1.SelectedItems.Count = 0) Then Exit Sub

        'Let the surface know that the reminder has already displayed
        Me.Appointment.Reminder.Reset(True)

        With Me.ListView1.SelectedItems
            .Item(0).Remove()
        End With

     
        Me.TopMost = False
        ' Closes only after the last row is dismissed, so further reminders stay visible.
        If Me.ListView1.Items.Count = 0 Then Me.Close()

    End Sub

    Private Sub AlleSchliessen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlleSchliessen.Click

        Dim i As Integer
        For i = 0 To ListView1.Items.Count - 1
            ' Selecting a row raises SelectedIndexChanged, the handler that assigns
            ' Me.Appointment, before the reset below.
            Me.ListView1.Items(i).Selected = True
            Me.Appointment.Reminder.Reset(True)
        Next

        Me.Close()
    End Sub

    Private Sub Erneuterinnern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Erneuterinnern.Click

        If (Me.ListView1.SelectedItems.Count = 0) Then Exit Sub

        'Reset the snoozed flag
        Me.Appointment.Reminder.ResetSnoozed()

        'Return the snooze time
        Dim offsetTimspan As System.TimeSpan = Me.cboReminder.SelectedItem.DataValue
        ' An appointment that is still snoozed gets its interval cleared before the new one is
        ' set. Otherwise the snooze time is first set to now, with seconds cut, so 14:37:52
        ' becomes 14:37:00.
        If Me.Appointment.Reminder.Snoozed Then
            'Reset the snoozeInterval
            Me.Appointment.Reminder.ResetSnoozeInterval()

            'Create a new snooze interval
            Me.Appointment.Reminder.Snooze(SnoozeIntervalUnits.Minutes, CInt(offsetTimspan.TotalMinutes))
            Me.Appointment.Reminder.Snoozed = True
        Else
            'Set the reminder's original source
            'this is needed when we are snoozing/dismissing the reminder
            Dim now As System.DateTime = System.DateTime.Now

            'This sample does not reminders for past items so we'll strip the seconds time portion
            Me.Appointment.Reminder.SnoozeTime = New DateTime(now.Year, now.Month, now.Day, now.Hour, now.Minute, 0)


            'Create a new snooze interval
            Me.Appointment.Reminder.Snooze(SnoozeIntervalUnits.Minutes, CInt(offsetTimspan.TotalMinutes))
            Me.Appointment.Reminder.Snoozed = True
        End If

        With Me.ListView1.SelectedItems
            .Item(0).Remove()
        End With

        ' The window stays open while other reminders remain.
        If Me.ListView1.Items.Count = 0 Then Me.Close()

    End Sub

End Class

Public Class ColorDataFilter

    Implements Infragistics.Win.IEditorDataFilter

    ''' <summary>
    ''' Converts bterween a cell value/editor value and a data value
    ''' </summary>
    ''' <param name="args">Contains conversion information and the value to convert</param>
    Function Convert(ByVal args As Infragistics.Win.EditorDataFilterConvertArgs) As Object Implements Infragistics.Win.IEditorDataFilter.Convert
        ' EditorToOwner stores the color as a signed ARGB integer, for example Color.Red becomes
        ' -65536. OwnerToEditor turns that integer back into a Color.
        Select Case args.Direction
            Case Infragistics.Win.ConversionDirection.EditorToOwner
                args.Handled = True
                Return (CType(args.Value, System.Drawing.Color)).ToArgb

            Case Infragistics.Win.ConversionDirection.OwnerToEditor
                args.Handled = True
                If args.Value Is DBNull.Value Then
                    ' A database null gives the integer 0 rather than a Color.
                    Return 0
                Else
                    Return Color.FromArgb(CInt(args.Value))
                End If
        End Select
        ' Any other direction returns 0 and leaves args.Handled unchanged.
        Return 0
    End Function

End Class
