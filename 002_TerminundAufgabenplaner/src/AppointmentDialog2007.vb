Imports System.Globalization
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' Dialog for a single calendar appointment. Edits go to a temp copy and to
''' ExtendedAppointmentInfo, and reach the calendar only in Save. The modified flag decides whether
''' closing prompts to save.
''' </summary>
Public Class AppointmentDialog2007

    #Region "Private Member Variables"

    Private initialAppointment As Appointment = Nothing
    Private _tempAppointment As Appointment = Nothing
    Private calendarInfo As UltraCalendarInfo = Nothing
    Private calendarLook As UltraCalendarLook = Nothing
    Private isInitializing As Boolean = False
    Private modified As Boolean = False
    Private _isExistingAppointment As Boolean = False
    Private _reminder As Reminder = Nothing
    Private _extendedAppointmentInfo As ExtendedAppointmentInfo = Nothing
    Private _timeZonesVisible As Boolean = True
    Private _recurrence As AppointmentRecurrence = Nothing
    Private _Owner As String

    #End Region

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The temp copy is created lazily for today and is rebuilt from the dialog state on every read
    ''' while modified is set. UpdateAppointment does not clear modified, so repeated reads keep
    ''' reapplying the controls until Save or InitializeUI resets the flag.
    ''' </summary>
    Public ReadOnly Property Appointment() As Appointment
        Get

            ' If there is not a temp appointment then create one and
            ' update it based on the current state of the dialog.
            '
            If modified OrElse _tempAppointment Is Nothing Then

                If _tempAppointment Is Nothing Then
                    _tempAppointment = New Appointment(Date.Today, Date.Today)
                End If

                UpdateAppointment(_tempAppointment)

            End If

            Return _tempAppointment

        End Get
    End Property

    Public ReadOnly Property ExtendedAppointmentInfo() As ExtendedAppointmentInfo
        Get

            If _extendedAppointmentInfo Is Nothing Then
                _extendedAppointmentInfo = New ExtendedAppointmentInfo()
            End If

            Return _extendedAppointmentInfo

        End Get
    End Property

    Public Property Reminder() As Reminder
        Get
            Return _reminder
        End Get
        Set(ByVal value As Reminder)

            ' Return immediately if this is the same reminder that
            ' we are already displaying.
            '
            If value Is _reminder And isInitializing = False Then
                Return
            End If

            ' Update the reminder and mark the dialog as modified.
            '
            _reminder = value
            modified = True

            ' Update the combo displaying the current reminder.
            '
            Dim tool As ComboBoxTool = DirectCast(UltraToolbarsManager1.Tools("Event_Options_Reminder"), ComboBoxTool)

            Dim i As Integer
            For i = 0 To tool.ValueList.ValueListItems.Count - 1

                Dim valueListItem As ValueListItem = tool.ValueList.ValueListItems(i)
                ' DirectCast requires every item in the value list to carry a Reminder.
                ' PopulateReminderCombo adds only Reminder items.
                Dim vlReminder As Reminder = DirectCast(valueListItem.DataValue, Reminder)

                ' An item matches on Enabled, interval and units, never on object identity. The
                ' first match is selected, and when no item matches, the current selection stays
                ' unchanged.
                If vlReminder.Enabled = _reminder.Enabled AndAlso vlReminder.DisplayInterval = _reminder.DisplayInterval AndAlso vlReminder.DisplayIntervalUnits = _reminder.DisplayIntervalUnits Then

                    tool.SelectedIndex = i
                    Exit For

                End If
            Next i

        End Set
    End Property

    Private Shared ReadOnly Property TimeFormat() As Object
        Get

            ' Get short time format for the current culture.
            '
            Dim fmt As String = CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern

            ' Only the literal "ss" is removed. A pattern without seconds, such as "HH:mm", comes
            ' back unchanged.
            fmt = fmt.Replace("ss", String.Empty)

            Return fmt

        End Get
    End Property

    Public Property Recurrence() As AppointmentRecurrence
        Get
            Return _recurrence
        End Get
        Set(ByVal value As AppointmentRecurrence)

            ' Return immediately if this is the same recurrence that
            ' is already being edited.
            '
            If value Is _recurrence And isInitializing = False Then
                Return
            End If

            Me._recurrence = value
            modified = True

        End Set
    End Property

    Public ReadOnly Property IsEditingRootAppointment() As Boolean
        Get
            ' True when initialAppointment is not an occurrence but a recurrence is being edited.
            ' VerifyDialogForRecurrence disables the date and time controls in that case.
            Return (Me.initialAppointment.RecurringAppointmentRoot Is Nothing) AndAlso (Not Me.Recurrence Is Nothing)
        End Get
    End Property

    Public Overloads Sub Show(ByVal appointment As Appointment, ByVal calendarInfo As UltraCalendarInfo, ByVal calendarLook As UltraCalendarLook)

        Me.ShowHelper(appointment, calendarInfo, calendarLook)

    End Sub

    Private Sub ShowHelper(ByVal appt As Appointment, ByVal calendarInfo As UltraCalendarInfo, ByVal calendarLook As UltraCalendarLook)

        If appt Is Nothing Then
            Throw New ArgumentNullException("appointment")
        End If

        If calendarInfo Is Nothing Then
            Throw New ArgumentNullException("calendarInfo")
        End If

        If calendarLook Is Nothing Then
            Throw New ArgumentNullException("calendarLook")
        End If
        ' Deklar.Nummer values switch the captions and the visibility of optional fields.
        If Deklar.Nummer = "F69F99A2-7DA5-82B6-348C-B5021D4B" Then
            Me.UltraCombowas.Visible = True
            Me.UltraLabel6.Visible = True
        End If
        If Deklar.Nummer = "DE411712-7A37-67EE-3ACC-AECC0A2C" Then
            Me.lblSubject.Text = "OP Art"
            Me.UltraStrasse.Text = "Geburtstag"
            Me.lblLocation.Text = "Pat. ID"
            Me.lblLabel.Text = "Operateur"
        End If
        ' An appointment with no CalendarInfo is new and may be shown with any calendarInfo. An
        ' appointment that already belongs to another calendar is rejected.
        If (Not (appt.CalendarInfo) Is Nothing) AndAlso (appt.CalendarInfo IsNot calendarInfo) Then
            Throw New ArgumentException("The specified 'appointment' is not associated with the specified 'calendarInfo'")
        End If

        Me.initialAppointment = appt
        Me.calendarInfo = calendarInfo
        Me.calendarLook = calendarLook

        ' Check to see if this is an existing appointment or not. This
        ' tells the dialog whether a save is going to add a new 
        ' appointment or update an existing one.
        '
        Me._isExistingAppointment = (Not (Me.initialAppointment.CalendarInfo) Is Nothing)
        ' For this configured Deklar.Nummer value, new appointments are never all-day, and the
        ' maintenance number field replaces the category combo.
        If Deklar.Nummer = "5D0A1069-9C2B-FAED-F7EC-FA5D6FF9" Then
            If Not Me._isExistingAppointment Then
                Me.initialAppointment.AllDayEvent = False
                Me.chkAllDayEvent.Checked = False
            End If
            Me.UltraLabel4.Text = "Termin für:"
            Me.cboLabel.Visible = False
            Me.lblLabel.Text = "Wartungs-Nummer:"
            Me.UltraTextWartungsnummer.Visible = True
            If Me.UltraTextWartungsnummer.TextLength > 0 Then
                ButtonzeigeWartung.Visible = True
            Else
                ButtonzeigeWartung.Visible = False
            End If


        End If
        ' Only new appointments get a GUID here. The TextBoxID text handler writes it into
        ' ExtendedAppointmentInfo.ID and sets modified, which InitializeUI later clears.
        If Not _isExistingAppointment Then
            Dim newId As String = Guid.NewGuid().ToString()
            TextBoxID.Text = newId
        End If

        _Owner = appt.OwnerKey
        ' If the initialAppointment is part of a recurring series,
        ' then ask the user if we should edit the occurence or the 
        ' series.
        '
        If Not (Me.initialAppointment.RecurringAppointmentRoot Is Nothing) Then

            Dim descriptorType As RecurrenceEditTypeDialogType = _
                RecurrenceEditTypeDialogType.Edit

            Dim dialog As New RecurrenceEditTypeDialog(Me.initialAppointment, descriptorType)
            CType(dialog, Form).ShowDialog(Me)

            Select Case dialog.Result

                Case RecurrenceEditTypeDialogResult.Cancel
                    ' Cancel leaves before InitializeUI and MyBase.Show, so the form is never
                    ' shown.
                    Exit Sub

                Case RecurrenceEditTypeDialogResult.Series

                    ' Change the appointment from the occurence to the
                    ' series root and initialize the temp copy of the
                    ' recurrence with that of the series root.
                    '
                    Me.initialAppointment = Me.initialAppointment.RecurringAppointmentRoot
                    Me.Recurrence = Me.initialAppointment.Recurrence

                Case RecurrenceEditTypeDialogResult.Occurrence
                    Me.Recurrence = Me.initialAppointment.RecurringAppointmentRoot.Recurrence

            End Select
        End If

        ' Initialize the dialog UI.
        '
        Me.InitializeUI()

        ' Show the dialog.
        '
        MyBase.Show()
    End Sub

    Private Sub AnzeigenAlsLabelCombo()

        Dim items As Infragistics.Win.ValueListItemsCollection
        items = cboLabel.Items
        items.Clear()
        Dim art As ValueListItem = Nothing
        Dim lbl0 As AppointmentLabel = Nothing
        art = items.Add(New AppointmentLabel(My.Resources.TDialog10, Color.Transparent))
        lbl0 = DirectCast(art.DataValue, AppointmentLabel)
        art.Appearance.Image = lbl0.Image
        Dim listPerson As Infragistics.Win.ValueListItemsCollection
        For i1 = 0 To MDIForm.TerminplanerDataSet.Terminarten.Rows.Count - 1
            ' The "Color" column holds an ARGB integer. Items follow the Terminarten row order
            ' after the entry without a category, so row i is combo index i + 1.
            art = items.Add(New AppointmentLabel(CStr(MDIForm.TerminplanerDataSet.Terminarten.Rows(i1)("Art")), Color.FromArgb(CInt(MDIForm.TerminplanerDataSet.Terminarten.Rows(i1)("Color")))))

            lbl0 = DirectCast(art.DataValue, AppointmentLabel)
            art.Appearance.Image = lbl0.Image
        Next

        listPerson = UltraComboWer.Items
        listPerson.Clear()

        If Deklar.Nummer = "2B39E537-B539-10FB-38C1-B7E235F0" Then
            Dim art2 As ValueListItem = Nothing
            Dim lbl0Person As AppointmentLabel = Nothing
            For Each Owner As Owner In calendarInfo.Owners

                ' The owner named unbekannt is never listed. In this configuration, locked owners
                ' are left out as well.
                If Owner.Name = My.Resources.unbekannt Or Owner.Locked Then
                Else
                    Dim FarbeBackColor As Color = Owner.WorkingHourTimeSlotAppearance.BackColor
                    art2 = listPerson.Add(New AppointmentLabel(Owner.Name, FarbeBackColor))

                    lbl0Person = DirectCast(art2.DataValue, AppointmentLabel)

                    art2.Appearance.Image = lbl0Person.Image
                End If
            Next
        Else
            Dim art2 As ValueListItem = Nothing
            Dim lbl0Person As AppointmentLabel = Nothing
            For Each Owner As Owner In calendarInfo.Owners

                If Owner.Name = My.Resources.unbekannt Then
                Else
                    Dim FarbeBackColor As Color = Owner.WorkingHourTimeSlotAppearance.BackColor
                    art2 = listPerson.Add(New AppointmentLabel(Owner.Name, FarbeBackColor))

                    lbl0Person = DirectCast(art2.DataValue, AppointmentLabel)

                    art2.Appearance.Image = lbl0Person.Image

                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Staff color and owner key are taken over only when tab 6 or 7 of MDIForm.tabCalendarWartung
    ''' is selected. The name in ExtendedAppointmentInfo is always updated.
    ''' </summary>
    Private Sub UltraComboWer_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UltraComboWer.ValueChanged
        PersonWer = UltraComboWer.Text
        If MDIForm.tabCalendarWartung.Tabs(6).Selected Or MDIForm.tabCalendarWartung.Tabs(7).Selected Then
            ' The +1 offset maps a combo row back to calendarInfo.Owners. It holds only while the
            ' combo lists every owner except the one at index 0. Any other owner left out of the
            ' list shifts the mapping.
            _Owner = calendarInfo.Owners(UltraComboWer.SelectedIndex + 1).Key
            Dim lbl As AppointmentLabel = DirectCast(UltraComboWer.SelectedItem.DataValue, AppointmentLabel)
            Me.Appointment.Appearance.BackColor = lbl.Color
            Me.Appointment.Appearance.BackColor2 = lbl.Color
            Me.lblStatus.Text = String.Format("{0} {1} ", My.Resources.Termin, My.Resources.fuer) & calendarInfo.Owners(UltraComboWer.SelectedIndex + 1).Name
            Me.lblStatus.Appearance.BackColor = lbl.Color
        End If
        modified = True
    End Sub
    Private Sub InitializeUI()

        Try

            ' Mark the dialog as initializing.
            '
            Me.isInitializing = True
            ' The library's default subject is replaced with the German default before the caption
            ' is built.
            If Me.initialAppointment.Subject = "New Appointment" Then
                Me.initialAppointment.Subject = "neuer Termin"
            End If
            Dim subj As String = Me.initialAppointment.Subject
            Dim apploc As String = Me.initialAppointment.Location
            Dim appAd As Boolean = Me.initialAppointment.AllDayEvent

            ' Set the caption of the dialog to be the [Subject] - [Appointment].
            '
            Dim appInd As String = CStr(IIf(subj Is Nothing OrElse subj.Length = 0, "ohne Titel", subj))
            Dim evc As String = CStr(IIf(appAd, My.Resources.EventCaption, My.Resources.Termin))
            Me.Text = String.Format("{0} - {1}", appInd, evc)

            Dim lookScheme As Outlook2007ColorScheme = Me.calendarLook.Outlook2007ColorSchemes.DefaultScheme

            ' Add an entry for no category, and then entries for each
            ' of the categories.
            '
            AnzeigenAlsLabelCombo()

            PopulateAnzeigealsCombo()
            If Me._isExistingAppointment Then
                Me.UltraComboWer.Text = PersonWer
            Else
                Me.UltraComboWer.SelectedIndex = 0
                Me.cboLabel.SelectedIndex = 0
            End If
            If MDIForm.tabCalendarWartung.Tabs(6).Selected Or MDIForm.tabCalendarWartung.Tabs(7).Selected Then
                ' An empty _Owner falls back to the owner of the selected staff row, using the
                ' same +1 offset as UltraComboWer_ValueChanged.
                If _Owner = "" Then
                    _Owner = calendarInfo.Owners(UltraComboWer.SelectedIndex + 1).Key
                    Me.initialAppointment.OwnerKey = _Owner
                End If
                If initialAppointment.OwnerKey = "" Then
                    initialAppointment.OwnerKey = _Owner
                End If
            End If

            ' Set the background of the separator labels using the
            ' Outlook 2007 color scheme
            '
            Me.lblSeparator1.Appearance.BackColor = lookScheme.ControlBorderColor
            Me.lblSeparator2.Appearance.BackColor = lookScheme.ControlBorderColor

            ' Set the overall background and foreground color of this 
            ' status label using some of the colors from the
            ' Outlook 2007 color scheme.
            '
            Me.lblStatus.Appearance.BackColor = lookScheme.BaseColor
            Me.lblStatus.Appearance.BorderColor = lookScheme.SelectedTimeSlotBackColor
            Me.lblStatus.Appearance.ForeColor = lblStatus.Appearance.BorderColor
            Me.lblStatus.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle

            ' Set the relevant properties on the date time pickers.
            '
            Me.dtpStartTime.AllowNull = False
            Me.dtpEndTime.AllowNull = False

            ' Populate the reminder combo.
            '
            PopulateReminderCombo()

            ' Populate the appointment time combos.
            '
            PopulateAppointmentTimeCombos(True)

            ' Set the tab order of the controls.
            '
            SetTabOrder()

            ' Attach event handlers to the dialog.
            '
            HookDialogControlEvents(True)

            ' Update the notes control.
            '
            Me.txtDescription.Text = Me.initialAppointment.Description

            ' Populate the dialog fields based on the specified Appointment.
            '
            PopulateDialogFields()

            ' Re-read after PopulateDialogFields, so the status check below uses the appointment's
            ' stored owner.
            _Owner = Me.initialAppointment.OwnerKey

            ' Verify the displayed state of the appointment.
            '
            VerifyAppointmentStatus()
            VerifyAppointmentStartAndEndTime()
            ' Verify the ui elements that are affected by recurrence-related 
            ' modifications to the initialAppointment.
            '
            UltraToolbarsManager1.Tools("Event_Options_Recurrence").SharedProps.Enabled = Me.calendarInfo.AllowRecurringAppointments

            ' Set the proper selection on the barColor combo for the current appointment.
            '
            For i1 = 0 To MDIForm.GebuchtalsBindingSource.Count - 1
                ' The row's "farbe" value is compared with the bar color as ARGB. Without a match,
                ' the combo keeps index 0 from PopulateAnzeigealsCombo.
                If MDIForm.GebuchtalsBindingSource(i1)("farbe") = _
                            Me.initialAppointment.BarColor.ToArgb Then
                    Dim barColorComboBarColor As ComboBoxTool = DirectCast(UltraToolbarsManager1.Tools("Event_BarColor"), ComboBoxTool)

                    barColorComboBarColor.Text = MDIForm.GebuchtalsBindingSource(i1)("gebucht")
                    Exit For
                End If

            Next
            ' Mark the dialog as no longer initializing.
            '
        Finally
            ' Cleared in Finally so that an exception during loading does not leave the dialog
            ' stuck in initializing mode. Property setters such as Strasse set modified while the
            ' fields are loaded, so the reset makes a freshly opened dialog count as unchanged.
            Me.isInitializing = False

            ' Mark the dialog as no longer modified.
            '
            Me.modified = False

        End Try
    End Sub
    Private Sub UltraTextStrasse_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UltraTextStrasse.ValueChanged
        Strasse = UltraTextStrasse.Text
    End Sub
    Private Sub UltraTextTelefon_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UltraTextTelefon.ValueChanged
        Telefon = UltraTextTelefon.Text
    End Sub
    Private Sub UltraTextName_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UltraTextName.ValueChanged
        AName = UltraTextName.Text
    End Sub
    Private Sub UltraTextWartungsnummer_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UltraTextWartungsnummer.ValueChanged
        Wartungsnummer = UltraTextWartungsnummer.Text

        ' The button for showing the maintenance record appears only in this configuration, and
        ' only when a maintenance number is entered.
        If Deklar.Nummer = "5D0A1069-9C2B-FAED-F7EC-FA5D6FF9" Then
            If Me.UltraTextWartungsnummer.TextLength > 0 Then
                ButtonzeigeWartung.Visible = True
            Else
                ButtonzeigeWartung.Visible = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Rebuilt on every InitializeUI. Index 0 is always the disabled reminder.
    ''' </summary>
    Private Sub PopulateReminderCombo()

        ' Get a reference to the combo tool that displays the
        ' current reminder.
        '
        Dim tool As ComboBoxTool = DirectCast(UltraToolbarsManager1.Tools("Event_Options_Reminder"), ComboBoxTool)
        '
        ' Create the value list that will populate the combo.
        '
        Dim vl As New ValueList()

        Dim r As Reminder = Nothing

        ' Reminder main options.
        '
        ' No reminder.
        '
        r = New Reminder()
        r.DisplayIntervalUnits = DisplayIntervalUnits.Minutes
        r.DisplayInterval = 0
        r.Enabled = False
        ' Index 0 must stay the disabled reminder, because PopulateReminderCombo selects index 0
        ' as the default meaning no reminder. The 0-minute entry below is a different item,
        ' enabled and due at the start time.
        vl.ValueListItems.Add(r, My.Resources.keine)

        ' 0 minutes.
        '
        r = New Reminder()
        r.DisplayIntervalUnits = DisplayIntervalUnits.Minutes
        r.DisplayInterval = 0
        r.Enabled = True
        vl.ValueListItems.Add(r, "0 " & My.Resources.Minuten)

        ' 5 minutes.
        '
        r = New Reminder()
        r.DisplayIntervalUnits = DisplayIntervalUnits.Minutes
        r.DisplayInterval = 5
        r.Enabled = True
        vl.ValueListItems.Add(r, "5 " & My.Resources.Minuten)

        ' 10 minutes.
        '
        r = New Reminder()
        r.DisplayIntervalUnits = DisplayIntervalUnits.Minutes
        r.DisplayInterval = 10
        r.Enabled = True
        vl.ValueListItems.Add(r, "10 " & My.Resources.Minuten)

        ' 15 minutes.
        '
        r = New Reminder()
        r.DisplayIntervalUnits = DisplayIntervalUnits.Minutes
        r.DisplayInterval = 15
        r.Enabled = True
        vl.ValueListItems.Add(r, "15 " & My.Resources.Minuten)

        ' 30 minutes.
        '
        r = New Reminder()
        r.DisplayIntervalUnits = DisplayIntervalUnits.Minutes
        r.DisplayInterval = 30
        r.Enabled = True
        vl.ValueListItems.Add(r, "30 " & My.Resources.Minuten)

        ' 1 - 11 hours.
        '
        Dim i As Integer
        For i = 1 To 11
            r = New Reminder()
            r.DisplayIntervalUnits = DisplayIntervalUnits.Hours
            r.DisplayInterval = i
            r.Enabled = True
            ' The suffix resource n is appended only when i is greater than 1.
            vl.ValueListItems.Add(r, String.Format("{0} " & My.Resources.Stunde & "{1}", i, IIf(i = 1, String.Empty, My.Resources.n)))
        Next i

        ' 12 hours (0.5 day).
        '
        r = New Reminder()
        r.DisplayIntervalUnits = DisplayIntervalUnits.Hours
        r.DisplayInterval = 12
        r.Enabled = True
        vl.ValueListItems.Add(r, "0.5 " & My.Resources.Tage)

        ' 18 hours.
        '
        r = New Reminder()
        r.DisplayIntervalUnits = DisplayIntervalUnits.Hours
        r.DisplayInterval = 18
        r.Enabled = True
        vl.ValueListItems.Add(r, "18 " & My.Resources.Stunden)

        ' 1 - 4 days.
        '
        For i = 1 To 4
            r = New Reminder()
            r.DisplayIntervalUnits = DisplayIntervalUnits.Days
            r.DisplayInterval = i
            r.Enabled = True
            vl.ValueListItems.Add(r, String.Format("{0} " & My.Resources.Tag & "{1}", i, IIf(i = 1, String.Empty, My.Resources.e)))
        Next i

        ' Set the max number of drop down items to be as many as the items in 
        ' the valuelist.
        '
        vl.MaxDropDownItems = vl.ValueListItems.Count

        ' Set the combo's value list.
        '
        tool.ValueList = vl

        ' Select the first entry (no reminder).
        '
        tool.SelectedIndex = 0

    End Sub 'PopulateReminderCombo

    ''' <summary>
    ''' Items come from the Gebuchtals rows, and their "farbe" column holds an ARGB integer. An
    ''' empty table leaves the combo without a selectable item.
    ''' </summary>
    Private Sub PopulateAnzeigealsCombo()

        ' Get a reference to the combo tool that displays the
        ' bar color of the appointment.
        '
        Dim tool As ComboBoxTool = DirectCast(UltraToolbarsManager1.Tools("Event_BarColor"), ComboBoxTool)
        '
        ' Create the value list that will populate the combo.
        '
        Dim vl As New ValueList()
        Dim vli As Infragistics.Win.ValueListItemsCollection
        vli = vl.ValueListItems
        vli.Clear()
        Dim item As ValueListItem = Nothing
        Dim lbl As AppointmentLabel = Nothing

        For Each rowView As DataRow In MDIForm.TerminplanerDataSet.Gebuchtals.Rows
            item = vli.Add(New AppointmentLabel(CStr(rowView("gebucht")), Color.FromArgb(CInt(rowView("farbe")))))

            lbl = DirectCast(item.DataValue, AppointmentLabel)
            item.Appearance.Image = lbl.Image
        Next

        ' Set the max number of drop down items to be as many as the items in 
        ' the valuelist.
        '
        vl.MaxDropDownItems = vl.ValueListItems.Count

        ' Set the combo's value list.
        '
        tool.ValueList = vl

        ' Select the first entry.
        '
        tool.SelectedIndex = 0

    End Sub 'PopulateAnzeigealsCombo

    ''' <summary>
    ''' With initialize False, only the end list is rebuilt, from the start time currently selected.
    ''' </summary>
    Private Sub PopulateAppointmentTimeCombos(ByVal initialize As Boolean)

        ' Get the short time format of the current culture.
        '
        Dim fmt As String = CStr(AppointmentDialog2007.TimeFormat)

        Dim ts As String = String.Empty
        Dim time As Date = Date.Today
        Dim i As Integer
        ' Deklar.Intervall must be a positive number of minutes. For example, 15 gives 1440 / 15 =
        ' 96 steps, and the loops run 0 to 96, so 97 entries cover a full day including the
        ' following midnight. A value of 0 makes the quotient infinite and CInt throws an
        ' OverflowException.
        Dim numIntervals As Integer = CInt(1440 / CDbl(Deklar.Intervall))

        ' If initializing, prepopulate the start times in steps of the
        ' configured interval.
        '
        If initialize Then

            cboStartTime.Items.Clear()

            ' Prepopulate the start times for the whole day.
            '
            For i = 0 To numIntervals

                Dim ts1 As TimeSpan

                ts1 = TimeSpan.FromMinutes(i * CDbl(Deklar.Intervall))
                time = Date.Today.Add(ts1)
                ts = time.ToString(fmt)
                cboStartTime.Items.Add(ts)
                ' 480 minutes is 08:00, so the default start is 08:00 plus one interval, for
                ' example 08:15 for 15-minute steps. It is reassigned on every pass, so only the
                ' value after the last pass counts.
                cboStartTime.Value = TimeSpan.FromMinutes(480 + CDbl(Deklar.Intervall))
            Next i
        End If

        ' Prepopulate the end time combo. The dialog will add subsequent 
        ' end times as necessary if the start time changes.
        '
        Me.cboEndTime.Items.Clear()

        time = Date.Today
        Dim ts2 As TimeSpan = TimeSpan.Zero

        If (GetAppointmentTime(Me.cboStartTime, ts2) = True) Then
            time = time.Add(ts2)
        End If

        ' The end list starts at the current start time and advances in interval steps for a full
        ' day. For example, start 08:00 with 15-minute steps gives 08:00, 08:15 and so on up to
        ' 08:00 of the next day.
        For i = 0 To numIntervals

            Dim iv1 As Double = i * CDbl(Deklar.Intervall)

            time = Date.Today.Add(ts2)
            time = time.Add(TimeSpan.FromMinutes(iv1))
            Dim str1 As String = time.ToString(fmt)

            Me.cboEndTime.Items.Add(str1)
        Next i

        ' Set the default value of the end time to be one interval after the start 
        ' time.
        '
        SetAppointmentTime(Me.cboEndTime, ts2.Add(TimeSpan.FromMinutes(CDbl(Deklar.Intervall))))

        ' Set the drop down service and width.
        '
        If initialize Then

            ' A width of -1 leaves the drop-down width to the control.
            Me.cboEndTime.DropDownListWidth = -1
            Me.cboEndTime.DropDownListAlignment = Infragistics.Win.DropDownListAlignment.Left

        End If

    End Sub 'PopulateAppointmentTimeCombos

    Private Sub HookDialogControlEvents(ByVal hook As Boolean)

        If hook Then

            AddHandler Me.txtSubject.TextChanged, AddressOf Me.OnSubjectChanged
            AddHandler Me.txtDescription.TextChanged, AddressOf Me.OnDescriptionChanged
            AddHandler Me.cboLocation.ValueChanged, AddressOf Me.OnLocationPropChanged

            AddHandler Me.dtpStartTime.ValueChanged, AddressOf Me.OnAppointmentTimeChanged
            AddHandler Me.dtpEndTime.ValueChanged, AddressOf Me.OnAppointmentTimeChanged
            AddHandler Me.cboStartTime.ValueChanged, AddressOf Me.OnAppointmentTimeChanged
            AddHandler Me.cboEndTime.ValueChanged, AddressOf Me.OnAppointmentTimeChanged

            AddHandler Me.cboStartTime.Validating, AddressOf Me.OnAppointmentTimeValidating
            AddHandler Me.cboEndTime.Validating, AddressOf Me.OnAppointmentTimeValidating

            AddHandler Me.UltraToolbarsManager1.ToolValueChanged, AddressOf Me.OnToolValueChanged

            RemoveHandler Me.Closing, AddressOf Me.AppointmentDialog2007_Closing
            AddHandler Me.Closing, AddressOf Me.OnDialogClosing
            AddHandler Me.Closing, AddressOf Me.AppointmentDialog2007_Closing

        Else

            RemoveHandler Me.txtSubject.TextChanged, AddressOf Me.OnSubjectChanged
            RemoveHandler Me.txtDescription.TextChanged, AddressOf Me.OnDescriptionChanged
            RemoveHandler Me.cboLocation.ValueChanged, AddressOf Me.OnLocationPropChanged

            RemoveHandler Me.dtpStartTime.ValueChanged, AddressOf Me.OnAppointmentTimeChanged
            RemoveHandler Me.dtpEndTime.ValueChanged, AddressOf Me.OnAppointmentTimeChanged
            RemoveHandler Me.cboStartTime.ValueChanged, AddressOf Me.OnAppointmentTimeChanged
            RemoveHandler Me.cboEndTime.ValueChanged, AddressOf Me.OnAppointmentTimeChanged

            RemoveHandler Me.cboStartTime.Validating, AddressOf Me.OnAppointmentTimeValidating
            RemoveHandler Me.cboEndTime.Validating, AddressOf Me.OnAppointmentTimeValidating

            RemoveHandler Me.UltraToolbarsManager1.ToolValueChanged, AddressOf Me.OnToolValueChanged

            RemoveHandler Me.Closing, AddressOf Me.OnDialogClosing

        End If


    End Sub

    Private Sub OnDialogControlModified(ByVal control As Control)

        ' Do not mark the dialog as modified if it is being initialized.
        '
        If Me.isInitializing Then
            Return
        End If

        Me.modified = True

    End Sub 'OnDialogControlModified

    Private Sub SetTabOrder()

        ' Controls not listed here keep the tab index set in the designer.
        Me.lblSubject.TabIndex = 0
        Me.txtSubject.TabIndex = 1
        Me.UltraTextName.TabIndex = 2
        Me.UltraTextStrasse.TabIndex = 3
        Me.cboLocation.TabIndex = 4
        Me.UltraTextTelefon.TabIndex = 5
        Me.lblStartTime.TabIndex = 6
        Me.dtpStartTime.TabIndex = 7
        Me.cboStartTime.TabIndex = 8
        Me.chkAllDayEvent.TabIndex = 9
        Me.lblEndTime.TabIndex = 10
        Me.dtpEndTime.TabIndex = 11
        Me.cboEndTime.TabIndex = 12
        Me.txtDescription.TabIndex = 13

    End Sub 'SetTabOrder

    Private Sub PopulateDialogFields()

        ' Verify that we have an appointment to initialize the
        ' dialog from. If the Appointment property has not been
        ' set, then return without any more processing.
        '
        If Me.initialAppointment Is Nothing Then
            Return
        End If

        ' Set the subject, location, notes and allDayEvent.
        '
        Me.txtSubject.Text = Me.initialAppointment.Subject
        Me.cboLocation.Value = Me.initialAppointment.Location
        Me.txtDescription.Text = Me.initialAppointment.Description
        Me.chkAllDayEvent.Checked = Me.initialAppointment.AllDayEvent

        Dim startDateTime As Date = Me.initialAppointment.StartDateTime
        Dim endDateTime As Date = Me.initialAppointment.EndDateTime

        ' Set the start and end dates on the datetime pickers.
        '
        Me.dtpStartTime.Value = startDateTime.Date
        Me.dtpEndTime.Value = endDateTime.Date

        ' Select the proper start and end times in the combos
        '
        SetAppointmentTime(Me.cboStartTime, startDateTime.TimeOfDay)
        SetAppointmentTime(Me.cboEndTime, endDateTime.TimeOfDay)

        ' Set the reminder.
        '

        If Me.initialAppointment.HasReminder Then

            ' If the appointment has a reminder then set the reminder
            ' on the dialog to be a clone of this appointment's reminder.
            '
            Dim r As Reminder = Me.initialAppointment.Reminder
            ' The dialog edits its own Reminder, so changes in the combo do not touch the
            ' appointment before Save.
            Dim clone As New Reminder()

            clone.Enabled = r.Enabled
            clone.DisplayIntervalUnits = r.DisplayIntervalUnits
            clone.DisplayInterval = r.DisplayInterval

            Me.Reminder = clone
        End If
        ' Set the recurrence.
        '
        If Me.initialAppointment.IsRecurringAppointmentRoot Then
            ' The recurrence is copied into a new object so that editing does not change the
            ' appointment's recurrence before Save.
            Me.Recurrence = New AppointmentRecurrence()
            Me.Recurrence.InitializeFrom(Me.initialAppointment.Recurrence, False)
        ElseIf Not (Me.initialAppointment.RecurringAppointmentRoot Is Nothing) Then
            Me.Recurrence = New AppointmentRecurrence()
            Me.Recurrence.InitializeFrom(Me.initialAppointment.RecurringAppointmentRoot.Recurrence, False)
        Else
            Me.Recurrence = Nothing
        End If

        ' Verify the visibility of the ui based on whether or not this
        ' is an occurence that is being edited. If the initial appointment
        ' is an occurence in a recurrence series, then we do not allow editing
        ' end or start times, only the series as a whole.
        '
        VerifyDialogForRecurrence()

        Dim extendedInfo As ExtendedAppointmentInfo = Nothing

        ' Extract extended appointment information from the 
        ' initialAppointment's tag.
        '
        If (Not (Me.initialAppointment.Tag) Is Nothing) AndAlso (Me.initialAppointment.Tag.[GetType]() Is GetType(ExtendedAppointmentInfo)) Then

            extendedInfo = DirectCast(Me.initialAppointment.Tag, ExtendedAppointmentInfo)

            Me.Strasse = extendedInfo.Strasse
            Me.AName = extendedInfo.AName
            Me.artTermin = extendedInfo.ArtTermin

            Me.PersonWer = extendedInfo.PersonWer
            Me.Telefon = extendedInfo.Telefon
            Me.RepOwner = _Owner
            Me.KWert = extendedInfo.KWert
            Me.ID = extendedInfo.ID
            Me.Wartungsnummer = extendedInfo.Wartungsnummer

        Else

            Dim nd As UltraWinTree.UltraTreeNode

            ' Without extended info, the category comes from the active node of MDIForm.Artlist,
            ' and its index is used as the combo index. ActiveNode must not be Nothing.
            nd = MDIForm.Artlist.ActiveNode
            cboLabel.SelectedIndex = nd.Index
            RepOwner = _Owner


        End If
        If Deklar.komme_aus_Wartung Then

            If Deklar.Nummer = "63C7DFBA-A420-AFB7-A668-9356A686" Then
                If Not Deklar.WartungsTermin.IsObjektNull Then
                    Strasse = Deklar.WartungsTermin.Objekt
                End If

                If Not Deklar.WartungsTermin.IsMieterNull And Not Deklar.WartungsTermin.IsMieter_IDNull Then
                    AName = Deklar.WartungsTermin.Mieter_ID & " " & Deklar.WartungsTermin.Mieter
                End If
                If Not Deklar.WartungsTermin.IsEtageNull And Not Deklar.WartungsTermin.IsPLZNull Then
                    cboLocation.Text = Deklar.WartungsTermin.PLZ & " " & Deklar.WartungsTermin.Etage
                End If

                If Not Deklar.WartungsTermin.IsKontaktNull Then
                    Telefon = Deklar.WartungsTermin.Kontakt
                End If
                If Not Deklar.WartungsTermin.IsHandyNull Then
                    ' When there is no Handy value, the Bemerkung text below is appended to the
                    ' description already loaded from the appointment, after a line break.
                    txtDescription.Text = "Mobil " & Deklar.WartungsTermin.Handy
                End If
                If Not Deklar.WartungsTermin.IsBemerkungNull Then
                    txtDescription.Text = txtDescription.Text & vbCrLf & Deklar.WartungsTermin.Bemerkung
                End If
                Dim Objekt As String = Nothing
                If Not Deklar.WartungsTermin.IsgrundNull Then
                    Objekt = Deklar.WartungsTermin.grund
                End If

                If Not Deklar.WartungsTermin.IsGerätetypNull Then
                    Objekt = Objekt & " " & Deklar.WartungsTermin.Gerätetyp
                End If
                If Not Deklar.WartungsTermin.IsMieter_IDNull Then
                    Objekt = Objekt & " " & Deklar.WartungsTermin.Mieter_ID
                End If
                If Not Deklar.WartungsTermin.IsMieterNull Then
                    Objekt = Objekt & " " & Deklar.WartungsTermin.Mieter
                End If

                ' The pieces are joined with leading spaces, so a short result such as " 12" from
                ' only a Mieter_ID has 3 characters and falls back to "Wartung".
                If Objekt IsNot Nothing AndAlso Objekt.Length > 3 Then
                    txtSubject.Text = Objekt
                Else
                    txtSubject.Text = "Wartung"
                End If

            Else
                If Not Deklar.WartungsTermin.IsObjektNull Then
                    Strasse = Deklar.WartungsTermin.Objekt
                End If
                If Not Deklar.WartungsTermin.IsMieterNull Then
                    AName = Deklar.WartungsTermin.Mieter
                End If
                If Not Deklar.WartungsTermin.IsEtageNull Then
                    cboLocation.Text = Deklar.WartungsTermin.Etage
                End If

                If Not Deklar.WartungsTermin.IsKontaktNull Then
                    Telefon = Deklar.WartungsTermin.Kontakt
                End If
                If Not Deklar.WartungsTermin.IsBemerkungNull Then
                    txtDescription.Text = Deklar.WartungsTermin.Bemerkung
                End If

                If Not Deklar.WartungsTermin.IsGerätetypNull Then
                    txtSubject.Text = "Wartung " & Deklar.WartungsTermin.Gerätetyp
                Else
                    txtSubject.Text = "Wartung "
                End If
            End If

        End If

    End Sub 'PopulateDialogFields

    Private Sub SetAppointmentTime(ByVal comboEditor As UltraComboEditor, ByVal value As TimeSpan)

        Dim ganzeZahl As Integer = CInt(value.TotalMinutes)

        Dim time As Date = Date.Today.Add(value)

        ' TimeFormat is the culture's short time pattern without seconds, the same format used for
        ' the combo entries, so the value can match a list item.
        comboEditor.Value = time.[ToString](AppointmentDialog2007.TimeFormat)
        If comboEditor Is Me.cboStartTime Then
            ' Setting the start time also rebuilds the end list and resets the end time.
            Me.PopulateAppointmentTimeCombos(False)
        End If

    End Sub 'SetAppointmentTime

    Private Function GetAppointmentTime(ByVal comboEditor As UltraComboEditor, ByRef time As TimeSpan) As Boolean

        time = TimeSpan.Zero

        Try

            ' Parse the combo's text as a DateTime of today. Use the
            ' TimeOfDay property as the time.
            '
            Dim t As String = comboEditor.Text
            ' Parses with the current culture, so the combo texts must use the culture's time
            ' format. Any parse failure returns False, with time left at TimeSpan.Zero.
            Dim d As DateTime = Date.Parse(t)
            time = d.TimeOfDay

            Return True
        Catch
        End Try

        Return False

    End Function
    Public Sub Save(ByVal closeDialog As Boolean)

        ' A new appointment is saved even when nothing was changed.
        If modified Or Not _isExistingAppointment Then

            Dim dr As DialogResult = DialogResult.Yes

            Select Case dr

                Case DialogResult.Yes

                    ' For a new appointment we call the Appointment
                    ' property which creates a new temp object if
                    ' needed and then update that object based on
                    ' the current state of the dialog.
                    '
                    ' For an existing appointment, self.Appointment 
                    ' will just return the temp object without
                    ' modification. We then apply those
                    ' same modifications to the inital appointment.
                    '
                    ' That way for new appointments the logic
                    ' is in one central place (see that updateAppointment
                    ' method). 
                    '
                    ' An empty ID gets a fresh GUID. The TextBoxID text handler copies it into
                    ' ExtendedAppointmentInfo.ID before UpdateAppointment stores that info in Tag.
                    If TextBoxID.Text = Nothing Then
                        Dim newId As String = Guid.NewGuid().ToString()
                        TextBoxID.Text = newId
                    End If

                    Dim modifiedApt As Appointment = Me.Appointment

                    If _isExistingAppointment Then
                        Me.initialAppointment.DataKey = Date.Now.ToShortDateString
                        UpdateAppointment(Me.initialAppointment)
                        If Me.initialAppointment.Owner.Tag = True And Deklar.GoogleJaNein Then
                            MDIForm._Google.Google_Termin_update(Me.initialAppointment)
                        End If

                    Else

                        ' Appointments.Add returns the appointment now held by the calendar. From
                        ' here on, initialAppointment refers to it, and later saves take the
                        ' update branch.
                        Me.initialAppointment = Me.calendarInfo.Appointments.Add(modifiedApt)
                        Me.initialAppointment.DataKey = Date.Now.ToShortDateString
                        If Me.initialAppointment.Owner.Tag = True And Deklar.GoogleJaNein Then
                            MDIForm._Google.Termin_Google(Me.initialAppointment)
                            ' Only on the online-calendar path is the Termine table written back
                            ' and then refilled for today.
                            MDIForm.TermineTableAdapter.Update(MDIForm.TerminplanerDataSet.Termine)
                            MDIForm.TermineTableAdapter.FillByTime(MDIForm.TerminplanerDataSet.Termine, Today.ToShortDateString)
                        End If
                    End If

                    ' Set after a save so that a second Save updates the entry instead of adding
                    ' it again.
                    Me._isExistingAppointment = True


                    ' Set modified to false.
                    '
                    Me.modified = False

                Case DialogResult.No
                    '
                    ' If the user elected not to save any changes,
                    ' reset the modified flag.
                    '
                    If closeDialog Then
                        Me.modified = False

                    End If

                    '
                    ' Else if the user selected cancel then do nothing.
                    '
                Case DialogResult.Cancel
            End Select
        End If

        '
        ' Close the dialog if necesary.
        '
        If closeDialog Then
            Me.Close()
        End If

    End Sub

    Private Sub UpdateAppointment(ByVal apt As Appointment)

        ' Get the new start and end times for the appointment.
        '
        Dim startDateTime As Date = CDate(Me.dtpStartTime.Value)
        Dim endDateTime As Date = CDate(Me.dtpEndTime.Value)

        Dim startTime As TimeSpan = TimeSpan.Zero
        Dim endTime As TimeSpan = TimeSpan.Zero

        ' The Boolean results are ignored. Text that cannot be parsed leaves TimeSpan.Zero, so the
        ' picked date is used at midnight.
        Me.GetAppointmentTime(Me.cboStartTime, startTime)
        Me.GetAppointmentTime(Me.cboEndTime, endTime)

        startDateTime = startDateTime.Add(startTime)
        endDateTime = endDateTime.Add(endTime)

        ' Update the appointment all day event field. This
        ' must be done before setting the StartDateTime and EndDateTime
        ' properties because doing so will verify that the date/times
        ' conform to the timeslot boundaries (if the AllDayEvent flag is
        ' set then they do not).
        '
        apt.AllDayEvent = Me.chkAllDayEvent.Checked

        ' Update the start and end date times.
        '
        If Not apt.IsRecurringAppointmentRoot Then
            apt.StartDateTime = startDateTime
            apt.EndDateTime = endDateTime
        End If

        ' Update the subject, location and notes.
        '
        If Me.txtSubject.Text = "New Appointment" Then
            Me.txtSubject.Text = "neuer Termin"
        End If
        apt.Subject = Me.txtSubject.Text
        apt.Location = Me.cboLocation.Text
        apt.Description = Me.txtDescription.Text
        apt.OwnerKey = _Owner
        ' Update the reminder data.
        '
        Dim currentReminder As Reminder = Me.Reminder

        ' An enabled reminder is copied, and a disabled one removes the appointment's reminder.
        If Not (currentReminder Is Nothing) AndAlso currentReminder.Enabled Then
            apt.Reminder.DisplayInterval = currentReminder.DisplayInterval
            apt.Reminder.DisplayIntervalUnits = currentReminder.DisplayIntervalUnits
            apt.Reminder.Enabled = True
        ElseIf Not (currentReminder Is Nothing) Then
            apt.Reminder = Nothing
        End If


        ' An occurrence writes its recurrence to the series root, and any other appointment writes
        ' to itself.
        Dim rootApt As Appointment = CType(IIf(Me.initialAppointment.RecurringAppointmentRoot IsNot Nothing, Me.initialAppointment.RecurringAppointmentRoot, apt), Appointment)
        Dim existingRecurrence As AppointmentRecurrence = rootApt.Recurrence

        ' Check whether or not there is an existing recurrence attached to
        ' the initialAppointment, and how the current temp recurrence differs
        ' from it.
        '
        Select Case True

            ' Has existing recurrence, but dialog recurrence is null, so 
            ' remove existing recurrence from initialAppointment.
            '
            Case (Not (existingRecurrence) Is Nothing) AndAlso Me.Recurrence Is Nothing
                rootApt.Recurrence = Nothing
                Exit Select

                ' If both existing recurrence and dialog recurrence are not null, 
                ' use initializeFrom on the recurrence associate with the initial 
                ' appointment.
                '
            Case Not (existingRecurrence) Is Nothing
                existingRecurrence.InitializeFrom(Me.Recurrence, False)
                Exit Select

                ' If there is no existing recurrence, but there is a recurrence 
                ' on the dialog, then create a new recurrence and initialize from
                ' the dialog.
                '
            Case Else

                If Not (Me.Recurrence) Is Nothing Then
                    rootApt.Recurrence = New AppointmentRecurrence()
                    rootApt.Recurrence.InitializeFrom(Me.Recurrence, False)
                Else
                    rootApt.Recurrence = Nothing
                End If

                Exit Select
        End Select


        '
        ' Set the extended appointment info.
        '
        Dim extendedInfo As New ExtendedAppointmentInfo(apt)
        extendedInfo.InitializeFrom(Me.ExtendedAppointmentInfo)

        ' Set appointment.Tag to the extendedInfo.
        '
        apt.Tag = extendedInfo

        ' Set the appointment's bar color.
        '
        Dim barColorTool As ComboBoxTool = DirectCast(UltraToolbarsManager1.Tools("Event_BarColor"), ComboBoxTool)

        ' Requires the bar color combo to have a selected item. PopulateAnzeigealsCombo selects
        ' index 0, which exists only when Gebuchtals has at least one row.
        Dim barColorLabel As AppointmentLabel = DirectCast(barColorTool.SelectedItem.DataValue, AppointmentLabel)

        apt.BarColor = barColorLabel.Color

        ' Set the appointment's category (applies at least
        ' a backcolor of the time slots inwhich it is displayed).
        '
        If cboLabel.SelectedIndex < 0 Then
            cboLabel.SelectedIndex = 0
        End If

        Dim categoryLabel As AppointmentLabel = DirectCast(cboLabel.SelectedItem.DataValue, AppointmentLabel)

        apt.Appearance.BackColor = categoryLabel.Color

        ' For this configured Deklar.Nummer value, the staff member's color from UltraComboWer
        ' replaces the category color. Any exception, such as no selected staff member, leaves the
        ' category color in place.
        If Deklar.Nummer = "5D0A1069-9C2B-FAED-F7EC-FA5D6FF9" Then
            Try
                categoryLabel = DirectCast(UltraComboWer.SelectedItem.DataValue, AppointmentLabel)

                apt.Appearance.BackColor = categoryLabel.Color
            Catch ex As Exception

            End Try
        Else
            apt.Appearance.ForeColor = SystemColors.WindowText
            ' Owners.Item(_Owner) needs _Owner to be a key in calendarInfo.Owners.
            apt.Appearance.BorderColor = calendarInfo.Owners.Item(_Owner).HeaderAppearance.BackColor

        End If
        If MDIForm.tabCalendarWartung.Tabs(6).Selected Or MDIForm.tabCalendarWartung.Tabs(7).Selected Then

            ' In the configured branch, categoryLabel may hold the staff member's color rather
            ' than the category's.
            apt.Appearance.BackColor2 = categoryLabel.Color

        End If

    End Sub

    Private Sub cboLabel_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboLabel.ValueChanged
        artTermin = cboLabel.Text
        ' All-day appointments keep their fixed times when the type changes.
        If Me.Appointment.AllDayEvent Then Exit Sub

        If Not _isExistingAppointment Then
            If Not IsDBNull(MDIForm.TerminartenTableAdapter.gibTime(cboLabel.Text)) Then

                Dim iv As Integer = CInt(MDIForm.TerminartenTableAdapter.gibTime(cboLabel.Text))
                ' Reading Me.Appointment here rebuilds the temp copy from the current controls
                ' first.
                Dim d As Date = Me.Appointment.StartDateTime

                If iv > 0 Then
                    ' Only new appointments that are not all-day get an end time from the type's
                    ' duration in minutes. For example, start 09:00 with 45 gives 09:45. DBNull, 0
                    ' and negative values leave the end time unchanged.
                    cboEndTime.Text = d.AddMinutes(iv).ToShortTimeString
                End If
            End If
        End If
        modified = True
    End Sub


    Private Sub VerifyAppointmentStatus()

        ' Initialize the status label to be neutral.
        '
        Me.lblStatus.Text = String.Empty

        ' Indicate whether the dialog is editing something other than
        ' an occurence that is part of a recurrencing series.
        '
        If Not (Me.Recurrence Is Nothing) Then

            Me.lblStatus.Text = Me.TextLaden

        Else

            ' Verify that this appointment's start date is in the future.
            '
            If Me.initialAppointment.StartDateTime < Date.Now Then
                Me.lblStatus.Text = My.Resources.TDialog1

            Else

                ' Indicate if this appointment conflicts with other
                ' appointments currently on the calendar.
                '
                Me.initialAppointment.Owner = MDIForm.UltraCalendarInfo1.Owners.Item(_Owner)
                Me.lblStatus.Appearance.Image = Nothing
                Me.lblStatus.Text = String.Format("{0} {1} ", My.Resources.Termin, My.Resources.fuer) & Me.initialAppointment.Owner.Name & vbCrLf & Me.TextLaden
                Me.lblStatus.Appearance.BackColor = Me.initialAppointment.Owner.WorkingHourTimeSlotAppearance.BackColor
                Dim count As Integer = Me.calendarInfo.GetAppointmentsInRange(Me.initialAppointment.StartDateTime, Me.initialAppointment.EndDateTime, Me.initialAppointment.Owner).Count
                ' An existing appointment finds itself in its own time range. For it, a conflict
                ' needs a count above 1, for example itself plus one other entry giving 2. A new
                ' appointment conflicts with any single entry.
                If count > 1 Or (count > 0 AndAlso Not (Me._isExistingAppointment)) Then
                    Me.lblStatus.Text = My.Resources.TDialog2

                End If
            End If
        End If

        ' A status equal to the Terminstatus resource is replaced by a wording that names the
        ' owner or the maintenance context.
        If Me.lblStatus.Text = My.Resources.Terminstatus Then
            Me.lblStatus.Appearance.Image = Nothing
            If Deklar.komme_aus_Wartung = True Then
                Me.lblStatus.Text = My.Resources.Wartungstermin & " " & My.Resources.fuer & " " & Me.initialAppointment.Owner.Name
            Else

                If MDIForm.tabCalendarWartung.Tabs(6).Selected Or MDIForm.tabCalendarWartung.Tabs(7).Selected Then
                    Me.lblStatus.Text = String.Format("{0} {1} ", My.Resources.Termin, My.Resources.fuer) & "--BITTE AUSWÄHLEN!"
                Else
                    Me.lblStatus.Text = String.Format("{0} {1} ", My.Resources.Termin, My.Resources.fuer) & Me.initialAppointment.Owner.Name
                    Me.lblStatus.Appearance.BackColor = Me.initialAppointment.Owner.WorkingHourTimeSlotAppearance.BackColor
                End If
            End If
        End If

    End Sub

    Private Sub VerifyDialogForRecurrence()

        ' Verify whether or not this appointment/occurence is editable.
        '
        Dim editable As Boolean = Not Me.IsEditingRootAppointment

        ' Time and all-day controls are disabled while a series root with a recurrence is being
        ' edited.
        Me.dtpStartTime.Enabled = editable
        Me.dtpEndTime.Enabled = editable
        Me.cboStartTime.Enabled = editable
        Me.cboEndTime.Enabled = editable
        Me.chkAllDayEvent.Enabled = editable

        ' Verify the status of the appointment.
        '
        Me.VerifyAppointmentStatus()

    End Sub


    #Region "Assorted Event Handlers"

    Private Sub OnSubjectChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim subject As UltraTextEditor = CType(sender, UltraTextEditor)
        Me.OnDialogControlModified(subject)
    End Sub


    Private Sub OnDescriptionChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim notes As UltraTextEditor = CType(sender, UltraTextEditor)
        Me.OnDialogControlModified(notes)
    End Sub

    Private Sub OnLocationPropChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim locationEditor As UltraTextEditor = CType(sender, UltraTextEditor)
        Me.OnDialogControlModified(locationEditor)
    End Sub


    Private Sub OnAppointmentTimeChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctl As Control = DirectCast(sender, Control)

        ' If the sender was the start date and time combo then
        ' repopulate the end date and time combo appropriately.
        ' while preserving the currently selected end time.
        '
        If sender Is Me.cboStartTime Then
            Me.PopulateAppointmentTimeCombos(False)

            ' If the sender was the end time combo, then we need
            ' to account for the possibility that the user selected
            ' an end time that has lapsed to the next day.
            '
            ' If the user makes a time selection that lapses to
            ' the next calendar day we want to reflect that by advancing
            ' the EndDate.Value property.
            ' 
        ElseIf sender Is Me.cboEndTime Then

            ' Get the current start and end times.
            '
            Dim starTime As TimeSpan = TimeSpan.Zero
            Dim endTime As TimeSpan = TimeSpan.Zero

            Dim gotStartTime As Boolean = Me.GetAppointmentTime(Me.cboStartTime, starTime)
            Dim gotEndTime As Boolean = Me.GetAppointmentTime(Me.cboEndTime, endTime)

            ' If both the start and end times have been acquired, then 
            ' check to see if the end time is after the start time. If
            ' it is not, then we need to advance the end date to the 
            ' next day.
            '
            If gotStartTime AndAlso gotEndTime Then

                ' Subtract start from end to derive the length of the time
                ' interval.
                '
                Dim interval As TimeSpan = endTime.Subtract(starTime)

                ' If the TimeSpan interval is negative, then this means that
                ' the end time exceeds the start time and hence we need to
                ' advance the end date to the next day.
                '
                If interval.TotalMinutes < 0 Then
                    Dim endDate As DateTime = CDate(Me.dtpEndTime.Value)
                    Me.dtpEndTime.Value = endDate.AddDays(1)
                End If
            End If
        End If
        Me.OnDialogControlModified(ctl)
    End Sub

    Private Sub OnAppointmentTimeValidating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

        Dim cbo As UltraComboEditor = DirectCast(sender, UltraComboEditor)

        Dim time As TimeSpan = TimeSpan.Zero
        Dim success As Boolean = Me.GetAppointmentTime(cbo, time)

        If Not success Then

            ' Cancelling validation keeps the focus in the combo until it holds a parsable time.
            e.Cancel = True
            MessageBox.Show(Me, My.Resources.AppointmentTimeInvalid, My.Resources.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            DirectCast(cbo, Control).Select()
            cbo.SelectAll()
        End If

    End Sub

    Private Sub OnToolValueChanged(ByVal sender As Object, ByVal e As ToolEventArgs)

        ' An exact type comparison, so subclasses of ComboBoxTool are not handled here.
        If e.Tool.GetType() Is GetType(ComboBoxTool) Then

            ' Reminder combo
            '
            Dim tool As ComboBoxTool = TryCast(e.Tool, ComboBoxTool)
            If tool IsNot Nothing AndAlso tool.Key = "Event_Options_Reminder" Then
                Dim selectedReminder As Reminder = DirectCast(tool.Value, Reminder)
                Me.Reminder = selectedReminder

                Me.modified = True
            End If

            If tool IsNot Nothing AndAlso tool.Key = "Event_BarColor" Then


                Me.modified = True
            End If
        End If
    End Sub

    #End Region

    #Region "Close Dialog"

    Private Sub OnDialogClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

        If modified Then

            Dim dr As DialogResult = MessageBox.Show(Me, My.Resources.MsgSaveChanges, My.Resources.AppTitle, MessageBoxButtons.YesNoCancel)

            If dr = DialogResult.Cancel Then
                ' Cancel keeps the dialog open with its changes intact.
                e.Cancel = True
            ElseIf dr = DialogResult.Yes Then
                ' Save(False) is used because the form is already closing. Closing again from
                ' inside Save would start a second close.
                Me.Save(False)
            End If
        End If

    End Sub

    Private Sub OnCancelButtonClick(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key

            ' -------------- Event Actions ------------------------

            ' Save button
            '
            Case "Event_Actions_Save"
                Save(True)
                Exit Select

                ' Owners button
                '
            Case "Event_Actions_Owners"
                Exit Select

                ' -------------- Event ribbon tab options ------------------------

                ' Recurrence button
                '
            Case "Event_Options_Recurrence"

                Dim currentRecurrence As AppointmentRecurrence = Me.Recurrence
                Dim hasRecurrence As Boolean = Not (currentRecurrence Is Nothing)

                Dim apt As Appointment = Me.Appointment

                ' If this is a new recurrence then create one
                ' and set it into the appointment.
                '
                If Not hasRecurrence Then
                    currentRecurrence = New AppointmentRecurrence()
                    ' With no recurrence yet, a fresh one is attached to the temp appointment so
                    ' the recurrence dialog has something to edit.
                    apt.Recurrence = currentRecurrence
                End If

                Dim recurrenceDialog As New RecurrenceDialog2007(apt, currentRecurrence, True, hasRecurrence, currentRecurrence.Variances.Count > 0)

                recurrenceDialog.ShowDialog()
                ' OK copies the edited pattern into a new object. Cleared leaves Recurrence at
                ' Nothing and marks the dialog modified only if a recurrence existed before.
                If recurrenceDialog.Result = RecurrenceDialogResult.OK Or recurrenceDialog.Result = RecurrenceDialogResult.Cleared Then
                    Me.Recurrence = Nothing


                    If recurrenceDialog.Result = RecurrenceDialogResult.OK Then
                        Me.Recurrence = New AppointmentRecurrence()
                        Me.Recurrence.InitializeFrom(recurrenceDialog.Recurrence, False)
                        modified = True
                    ElseIf hasRecurrence Then
                        modified = True
                    End If
                    ' Verify the ui.
                    '
                    Me.VerifyDialogForRecurrence()
                End If
                ' The recurrence dialog is disposed after every result, including cancel.
                recurrenceDialog.Dispose()

                Exit Select

                ' Reminder button.
                '
            Case "Event_Options_Reminder"
                Exit Select

                ' -------------- AppMenu ribbon tab options ------------------------

            Case "AppMenu_Save"
                ' Save without closing the dialog.
                '
                Save(False)
                Exit Select
            Case "AppMenu_Delete"

                Dim dr As DialogResult = DialogResult.None

                Dim aptToDelete As Appointment = Me.initialAppointment

                ' If the appointment is a member of a recurring series, ask the user
                ' to select to either delete only this occurence or the whole series.
                '
                If Not (Me.initialAppointment.RecurringAppointmentRoot Is Nothing) Then

                    Dim editTypeDialog As New RecurrenceEditTypeDialog(aptToDelete, RecurrenceEditTypeDialogType.Delete)
                    editTypeDialog.ShowDialog(Me)


                    Select Case editTypeDialog.Result

                        Case RecurrenceEditTypeDialogResult.Cancel
                            Return

                        Case RecurrenceEditTypeDialogResult.Occurrence

                            ' Flag the occurrence as removed.
                            '
                            Me.initialAppointment.IsRemoved = True


                            ' Mark the dialog as no longer modified so
                            ' the user isn't prompted to save it when we
                            '  try to close it in the next step.
                            '
                            Me.modified = False

                            ' Close the dialog.
                            '
                            Me.Close()

                        Case RecurrenceEditTypeDialogResult.Series

                            ' If we are deleting the entire series then we will first
                            ' ask the user to confirm this action.
                            '
                            dr = MessageBox.Show(Me, My.Resources.MsgConfirmDelete, My.Resources.AppTitle, MessageBoxButtons.YesNo)

                            Select Case dr

                                Case DialogResult.No

                                    ' Take no action will return to the dialog.
                                    '
                                    Exit Select

                                Case DialogResult.Yes

                                    ' Remove the series root of the initial appointment
                                    ' from the calendar's collection.
                                    '
                                    Me.calendarInfo.Appointments.Remove(Me.initialAppointment.RecurringAppointmentRoot)

                                    ' Mark the dialog as no longer modified so
                                    ' the user isn't prompted to save it when we
                                    ' try to close it in the next step.
                                    '
                                    Me.modified = False

                                    ' Close the dialog.
                                    '
                                    Me.Close()

                            End Select


                    End Select
                Else

                    ' If the user created a new appointment and changed it,
                    ' then the delete button just closes the dialog.
                    '
                    If Not Me._isExistingAppointment AndAlso Me.modified Then
                        Me.modified = False
                        Me.Close()
                        Return
                    End If


                    ' If this is an appointment that the user has changed but neither added
                    ' or deleted, then post up a message asking them if they are sure they
                    ' want to delete it. Otherwise, we can just remove and close.
                    '
                    dr = DialogResult.Yes

                    If Me.modified Then
                        dr = MessageBox.Show(Me, My.Resources.MsgConfirmDelete, My.Resources.AppTitle, MessageBoxButtons.YesNo)
                    End If

                    Select Case dr

                        Case DialogResult.Yes

                            ' Delete the non-reccurring appointment and then close the
                            ' dialog.
                            '


                            If Me._isExistingAppointment Then
                                Me.calendarInfo.Appointments.Remove(aptToDelete)
                            End If

                            Me.modified = False
                            Me.Close()
                    End Select
                End If

                ' Close the dialog without saving.
                '
            Case "AppMenu_Close"

                ' Clearing the flag discards the changes without the save prompt.
                Me.modified = False
                Me.Close()


        End Select
    End Sub

    #End Region

    Friend ReadOnly Property TextLaden() As String
        Get

            ' Errors inside this getter are skipped. If the root lookup throws, recu keeps the
            ' appointment's own recurrence. A frequency that matches none of the branches returns
            ' Nothing.
            On Error Resume Next
            Dim appInfo As String = Nothing
            ' Verify that the appointment is part of a recurring series.
            '
            If Not (Me.Appointment.Recurrence Is Nothing) Then
                Dim recu As AppointmentRecurrence
                Dim prefix As String = My.Resources.MDialog1 & " "
                recu = Me.Appointment.Recurrence
                recu = Me.Appointment.RecurringAppointmentRoot.Recurrence
                If recu.PatternFrequency = RecurrencePatternFrequency.Daily Then
                    ' Me(recu) goes through the Default property MeldTäglich.
                    appInfo = prefix + Me(recu)
                End If
                If recu.PatternFrequency = RecurrencePatternFrequency.Weekly Then
                    appInfo = prefix + MeldWoche(recu)
                End If
                If recu.PatternFrequency = RecurrencePatternFrequency.Monthly Then
                    appInfo = prefix + MeldMonat(recu)
                End If
                If recu.PatternFrequency = RecurrencePatternFrequency.Yearly Then
                    appInfo = prefix + MeldJahr(recu)
                End If

            End If

            Return appInfo

        End Get

    End Property

    ' Daily.
    '
    Default Public ReadOnly Property MeldTäglich(ByVal recu As AppointmentRecurrence) As String
        Get

            Dim appInfo As String = Nothing

            If recu.PatternInterval = 1 Then
                appInfo = My.Resources.MDialog2 & " "
            Else

                appInfo = My.Resources.alle & " " & recu.PatternInterval & " " & My.Resources.Tage
            End If

            Return appInfo & Zeiten(recu) & TerminEnde(recu)
        End Get
    End Property

    ' Weekly.
    '
    Public ReadOnly Property MeldWoche(ByVal recu As AppointmentRecurrence) As String
        Get
            Dim days As String = Nothing

            Dim daysOfWeek As RecurrencePatternDaysOfWeek = recu.PatternDaysOfWeek

            ' Days are joined with the und resource in the fixed order Sunday through Saturday,
            ' regardless of the order in which they were picked.
            If (daysOfWeek And RecurrencePatternDaysOfWeek.Sunday) = RecurrencePatternDaysOfWeek.Sunday Then
                If days = Nothing Then
                    days = My.Resources.Sonntag
                Else
                    days += String.Format(" {0} {1}", My.Resources.und, My.Resources.Sonntag)
                End If
            End If

            If (daysOfWeek And RecurrencePatternDaysOfWeek.Monday) = RecurrencePatternDaysOfWeek.Monday Then

                If days = Nothing Then
                    days = My.Resources.Montag
                Else
                    days += String.Format(" {0} {1}", My.Resources.und, My.Resources.Montag)
                End If
            End If

            If (daysOfWeek And RecurrencePatternDaysOfWeek.Tuesday) = RecurrencePatternDaysOfWeek.Tuesday Then

                If days = Nothing Then
                    days = My.Resources.Dienstag
                Else
                    days += String.Format(" {0} {1}", My.Resources.und, My.Resources.Dienstag)
                End If
            End If

            If (daysOfWeek And RecurrencePatternDaysOfWeek.Wednesday) = RecurrencePatternDaysOfWeek.Wednesday Then

                If days = Nothing Then
                    days = My.Resources.Mittwoch
                Else
                    days += String.Format(" {0} {1}", My.Resources.und, My.Resources.Mittwoch)
                End If
            End If

            If (daysOfWeek And RecurrencePatternDaysOfWeek.Thursday) = RecurrencePatternDaysOfWeek.Thursday Then

                If days = Nothing Then
                    days = My.Resources.Donnerstag
                Else
                    days += String.Format(" {0} {1}", My.Resources.und, My.Resources.Donnerstag)
                End If

            End If


            If (daysOfWeek And RecurrencePatternDaysOfWeek.Friday) = RecurrencePatternDaysOfWeek.Friday Then

                If days = Nothing Then
                    days = My.Resources.Freitag
                Else
                    days += String.Format(" {0} {1}", My.Resources.und, My.Resources.Freitag)
                End If
            End If

            If (daysOfWeek And RecurrencePatternDaysOfWeek.Saturday) = RecurrencePatternDaysOfWeek.Saturday Then

                If days = Nothing Then
                    days = My.Resources.Samstag
                Else
                    days += String.Format(" {0} {1}", My.Resources.und, My.Resources.Samstag)
                End If
            End If

            Dim appInfo As String = Nothing

            ' The all-days and weekdays wordings below are reached only when PatternInterval is
            ' less than 1.
            If recu.PatternInterval = 1 Then
                ' Every week { on Tuesday, Thursday }
                '

                appInfo = String.Format("{0} {1} {2} {3}", My.Resources.jede, My.Resources.Woche, My.Resources.am, days)

            ElseIf recu.PatternInterval > 1 Then
                ' Every 3 weeks { on Monday }
                '
                appInfo = String.Format("{0} {1} {2} {3} {4}", My.Resources.alle, recu.PatternInterval, My.Resources.Wochen, My.Resources.am, days)

            ElseIf recu.PatternDaysOfWeek = (RecurrencePatternDaysOfWeek.Sunday Or RecurrencePatternDaysOfWeek.Monday Or RecurrencePatternDaysOfWeek.Tuesday Or RecurrencePatternDaysOfWeek.Wednesday Or RecurrencePatternDaysOfWeek.Thursday Or RecurrencePatternDaysOfWeek.Friday Or RecurrencePatternDaysOfWeek.Saturday) Then
                ' Every day in the week
                '


                appInfo = String.Format("{0} {1}", My.Resources.alle, My.Resources.Wochentage)


            ElseIf recu.PatternDaysOfWeek = (RecurrencePatternDaysOfWeek.Monday Or RecurrencePatternDaysOfWeek.Tuesday Or RecurrencePatternDaysOfWeek.Wednesday Or RecurrencePatternDaysOfWeek.Thursday Or RecurrencePatternDaysOfWeek.Friday) Then
                ' Every weekday
                '


                appInfo = String.Format("{0} {1}", My.Resources.alle, My.Resources.Arbeitstage)

            End If

            Return appInfo & Zeiten(recu) & TerminEnde(recu)
        End Get
    End Property

    ' Monthly.
    '
    Public ReadOnly Property MeldMonat(ByVal recu As AppointmentRecurrence) As String
        Get

            Dim day As String = Nothing

            ' day is set only when exactly one weekday flag is present. A combination of days
            ' leaves it Nothing, and the position stays empty in the formatted text.
            If recu.PatternDaysOfWeek = RecurrencePatternDaysOfWeek.Sunday Then
                day = My.Resources.Sonntag
            End If
            If recu.PatternDaysOfWeek = RecurrencePatternDaysOfWeek.Monday Then
                day = My.Resources.Montag
            End If
            If recu.PatternDaysOfWeek = RecurrencePatternDaysOfWeek.Tuesday Then
                day = My.Resources.Dienstag
            End If
            If recu.PatternDaysOfWeek = RecurrencePatternDaysOfWeek.Wednesday Then
                day = My.Resources.Mittwoch
            End If
            If recu.PatternDaysOfWeek = RecurrencePatternDaysOfWeek.Thursday Then
                day = My.Resources.Donnerstag
            End If
            If recu.PatternDaysOfWeek = RecurrencePatternDaysOfWeek.Friday Then
                day = My.Resources.Freitag
            End If
            If recu.PatternDaysOfWeek = RecurrencePatternDaysOfWeek.Saturday Then
                day = My.Resources.Samstag
            End If

            Dim appInfo As String = Nothing

            If recu.PatternType = RecurrencePatternType.WeekPattern Then

                If recu.PatternOccurrenceOfDayInMonth = RecurrencePatternOccurrenceOfDayInMonth.First Then

                    If recu.PatternInterval = 1 Then

                        ' The first Tuesday of every month
                        '
                        appInfo = String.Format("{0} {1} {2} {3} {4}", My.Resources.jeden, My.Resources.ersten, day, My.Resources.im, My.Resources.Monat)

                    End If

                    If recu.PatternInterval > 1 Then

                        ' The first Monday of every 3 months
                        '
                        appInfo = String.Format("{0} {1} {2} {3} {4} {5}", My.Resources.jeden, My.Resources.ersten, day, My.Resources.alle, recu.PatternInterval, My.Resources.Monate)

                    End If

                ElseIf recu.PatternOccurrenceOfDayInMonth = RecurrencePatternOccurrenceOfDayInMonth.Second Then

                    If recu.PatternInterval = 1 Then

                        ' The second Tuesday of every month
                        '
                        appInfo = String.Format("{0} {1} {2} {3} {4}", My.Resources.jeden, My.Resources.zweiten, day, My.Resources.im, My.Resources.Monat)

                    End If

                    If recu.PatternInterval > 1 Then

                        ' The second Monday of every 3 months
                        '
                        appInfo = String.Format("{0} {1} {2} {3} {4} {5}", My.Resources.jeden, My.Resources.zweiten, day, My.Resources.alle, recu.PatternInterval, My.Resources.Monate)

                    End If

                ElseIf recu.PatternOccurrenceOfDayInMonth = RecurrencePatternOccurrenceOfDayInMonth.Third Then

                    If recu.PatternInterval = 1 Then

                        ' The third Tuesday of every month
                        '
                        appInfo = String.Format("{0} {1} {2} {3} {4}", My.Resources.jeden, My.Resources.dritten, day, My.Resources.im, My.Resources.Monat)

                    End If

                    If recu.PatternInterval > 1 Then

                        ' The third Monday of every 3 months
                        '
                        appInfo = String.Format("{0} {1} {2} {3} {4} {5}", My.Resources.jeden, My.Resources.dritten, day, My.Resources.alle, recu.PatternInterval, My.Resources.Monate)

                    End If
                ElseIf recu.PatternOccurrenceOfDayInMonth = RecurrencePatternOccurrenceOfDayInMonth.Fourth Then
                    If recu.PatternInterval = 1 Then
                        ' The fourth Tuesday of every month
                        '
                        appInfo = String.Format("{0} {1} {2} {3} {4}", My.Resources.jeden, My.Resources.vierten, day, My.Resources.im, My.Resources.Monat)
                    End If

                    If recu.PatternInterval > 1 Then
                        ' The fourth Monday of every 3 months
                        '
                        appInfo = String.Format("{0} {1} {2} {3} {4} {5}", My.Resources.jeden, My.Resources.vierten, day, My.Resources.alle, recu.PatternInterval, My.Resources.Monate)

                    End If

                ElseIf recu.PatternOccurrenceOfDayInMonth = RecurrencePatternOccurrenceOfDayInMonth.Last Then

                    If recu.PatternInterval = 1 Then

                        ' The last Tuesday of every month
                        '
                        appInfo = String.Format("{0} {1} {2} {3} {4}", My.Resources.jeden, My.Resources.letzten, day, My.Resources.im, My.Resources.Monat)

                    End If

                    If recu.PatternInterval > 1 Then

                        ' The last Monday of every 3 months
                        '
                        appInfo = String.Format("{0} {1} {2} {3} {4} {5}", My.Resources.jeden, My.Resources.letzten, day, My.Resources.alle, recu.PatternInterval, My.Resources.Monate)

                    End If
                End If

            Else

                ' Recurs on a fixed day of the month
                '
                If recu.PatternInterval = 1 Then

                    ' The 11th of every month
                    '
                    appInfo = String.Format("{0} {1} {2} {3} .{4}", My.Resources.jeden, My.Resources.Monat, My.Resources.am, recu.PatternDayOfMonth, My.Resources.ten)

                End If

                If recu.PatternInterval > 1 Then

                    ' The 21st of every 3 months
                    '
                    appInfo = String.Format("{0} {1} {2} {3} .{4} {5} {6} {7}", My.Resources.jeden, My.Resources.Monat, My.Resources.am, recu.PatternDayOfMonth, My.Resources.ten, My.Resources.alle, recu.PatternInterval, My.Resources.Monate)

                End If

            End If

            Return appInfo & Zeiten(recu) & TerminEnde(recu)
        End Get

    End Property

    ' Yearly.
    '
    Public ReadOnly Property MeldJahr(ByVal recu As AppointmentRecurrence) As String
        Get
            Dim day As String = Nothing
            Dim appInfo As String = Nothing

            If recu.PatternDaysOfWeek = RecurrencePatternDaysOfWeek.Sunday Then
                day = My.Resources.Sonntag
            End If
            If recu.PatternDaysOfWeek = RecurrencePatternDaysOfWeek.Monday Then
                day = My.Resources.Montag
            End If
            If recu.PatternDaysOfWeek = RecurrencePatternDaysOfWeek.Tuesday Then
                day = My.Resources.Dienstag
            End If
            If recu.PatternDaysOfWeek = RecurrencePatternDaysOfWeek.Wednesday Then
                day = My.Resources.Mittwoch
            End If
            If recu.PatternDaysOfWeek = RecurrencePatternDaysOfWeek.Thursday Then
                day = My.Resources.Donnerstag
            End If
            If recu.PatternDaysOfWeek = RecurrencePatternDaysOfWeek.Friday Then
                day = My.Resources.Freitag
            End If
            If recu.PatternDaysOfWeek = RecurrencePatternDaysOfWeek.Saturday Then
                day = My.Resources.Samstag
            End If

            If recu.PatternType = RecurrencePatternType.WeekPattern Then
                If recu.PatternOccurrenceOfDayInMonth = RecurrencePatternOccurrenceOfDayInMonth.First Then

                    ' The first Tuesday in the given month
                    '
                    appInfo = String.Format("{0} {1} {2} {3} {4}", My.Resources.jeden, My.Resources.ersten, day, My.Resources.im, MonthsOfYear(recu.PatternMonthOfYear - 1))
                ElseIf recu.PatternOccurrenceOfDayInMonth = RecurrencePatternOccurrenceOfDayInMonth.Second Then

                    ' The second Tuesday in the given month
                    '
                    appInfo = String.Format("{0} {1} {2} {3} {4}", My.Resources.jeden, My.Resources.zweiten, day, My.Resources.im, MonthsOfYear(recu.PatternMonthOfYear - 1))
                ElseIf recu.PatternOccurrenceOfDayInMonth = RecurrencePatternOccurrenceOfDayInMonth.Third Then

                    ' The third Tuesday in the given month
                    '
                    appInfo = String.Format("{0} {1} {2} {3} {4}", My.Resources.jeden, My.Resources.dritten, day, My.Resources.im, MonthsOfYear(recu.PatternMonthOfYear - 1))
                ElseIf recu.PatternOccurrenceOfDayInMonth = RecurrencePatternOccurrenceOfDayInMonth.Fourth Then

                    ' The fourth Tuesday in the given month
                    '
                    appInfo = String.Format("{0} {1} {2} {3} {4}", My.Resources.jeden, My.Resources.vierten, day, My.Resources.im, MonthsOfYear(recu.PatternMonthOfYear - 1))
                ElseIf recu.PatternOccurrenceOfDayInMonth = RecurrencePatternOccurrenceOfDayInMonth.Last Then

                    ' The last Tuesday in the given month
                    '
                    appInfo = String.Format("{0} {1} {2} {3} {4}", My.Resources.jeden, My.Resources.letzten, day, My.Resources.im, MonthsOfYear(recu.PatternMonthOfYear - 1))
                End If


            Else

                appInfo = String.Format("{0} {1}. {2}", My.Resources.jeden, recu.PatternDayOfMonth, MonthsOfYear(recu.PatternMonthOfYear - 1))

            End If

            Return appInfo & Zeiten(recu) & TerminEnde(recu)
        End Get
    End Property

    Public ReadOnly Property Zeiten(ByVal recu As AppointmentRecurrence) As String
        Get
            ' Common string for all different kinds of recurrences.

            Dim result As String = String.Format(", {0} {1} {2} {3} {4} {5} {6}", My.Resources.beginnend, My.Resources.am, recu.RangeStartDate.ToShortDateString, My.Resources.von, Appointment.StartDateTime.ToShortTimeString, My.Resources.bis, Appointment.EndDateTime.ToShortTimeString)
            Return result
        End Get
    End Property

    Public ReadOnly Property TerminEnde(ByVal recu As AppointmentRecurrence) As String
        Get

            ' Verify that there is an existing end (aside from the start).
            '
            ' Ends {...} after 7 occurrences
            ' Ends {...} on 4/5/2003
            ' Ends {...} 
            '
            Dim appInfo As String = Nothing

            ' Exactly one of the three range limits below sets appInfo. Any other value returns
            ' Nothing.
            Dim endsString As String = String.Format(" {0} {1}", My.Resources.Uhr, My.Resources.an)

            ' No end date
            '
            If recu.RangeLimit = RecurrenceRangeLimit.NoEndDate Then
                appInfo = endsString & "."
            End If

            ' Ends {...} after XX occurrences
            '
            Dim MeldMaxOcc As String = String.Format(" {0} {1} {2} {3} {4}", My.Resources.und, My.Resources.endet, My.Resources.nach, recu.RangeMaxOccurrences, My.Resources.Terminen)

            If recu.RangeLimit = RecurrenceRangeLimit.NumberOfOccurrences Then
                appInfo = endsString & MeldMaxOcc
            End If

            ' Ends {...} on 4/5/2003
            '
            Dim enddate As String = String.Format(" {0} {1} {2} {3}.", My.Resources.und, My.Resources.endet, My.Resources.am, recu.RangeEndDate.ToLongDateString)

            If recu.RangeLimit = RecurrenceRangeLimit.EndDate Then
                appInfo = endsString & enddate
            End If

            Return appInfo
        End Get
    End Property

    Friend Shared ReadOnly Property MonthsOfYear() As String()

        Get
            Dim months As String() = New String(11) {}
            ' MonthNames has 13 entries, and the last is empty in a twelve-month calendar, so only
            ' the first 12 are copied.
            Dim monthNames As String() = CultureInfo.CurrentCulture.DateTimeFormat.MonthNames

            Dim i As Integer = 0
            Do While i < 12
                months(i) = monthNames(i)
                i += 1
            Loop

            Return months
        End Get

    End Property

    Public Property ID() As String
        Get
            Return Me.ExtendedAppointmentInfo.ID
        End Get
        Set(ByVal Value As String)
            ' The setters below write both ExtendedAppointmentInfo and the matching editor and
            ' mark the dialog modified. The editors' change handlers write back into the same
            ' property, so both sides hold the same text.
            ExtendedAppointmentInfo().ID = Value
            TextBoxID.Text = Value
            modified = True
        End Set
    End Property


    Public Property Strasse() As String
        Get
            Return Me.ExtendedAppointmentInfo.Strasse
        End Get
        Set(ByVal Value As String)
            ExtendedAppointmentInfo().Strasse = Value
            UltraTextStrasse.Text = Value
            modified = True
        End Set

    End Property

    Public Property KWert() As String
        Get
            Return Me.ExtendedAppointmentInfo.KWert
        End Get
        Set(ByVal Value As String)
            ExtendedAppointmentInfo().KWert = Value
            UltraCombowas.Text = Value
            modified = True
        End Set
    End Property


    Public Property Telefon() As String
        Get
            Return Me.ExtendedAppointmentInfo.Telefon
        End Get
        Set(ByVal Value As String)
            ExtendedAppointmentInfo().Telefon = Value
            UltraTextTelefon.Text = Value
            modified = True
        End Set
    End Property


    Public Property AName() As String
        Get
            Return Me.ExtendedAppointmentInfo.AName
        End Get
        Set(ByVal Value As String)
            ExtendedAppointmentInfo().AName = Value
            UltraTextName.Text = Value
            modified = True
        End Set
    End Property

    Public Property artTermin() As String
        Get
            Return Me.ExtendedAppointmentInfo.ArtTermin
        End Get
        Set(ByVal Value As String)
            ExtendedAppointmentInfo().ArtTermin = Value
            cboLabel.Text = Value
            modified = True
        End Set
    End Property

    Public Property PersonWer() As String
        Get
            Return Me.ExtendedAppointmentInfo.PersonWer
        End Get
        Set(ByVal Value As String)
            ExtendedAppointmentInfo().PersonWer = Value
            UltraComboWer.Text = Value
            modified = True
        End Set
    End Property


    Public Property RepOwner() As String
        Get
            Return Me.ExtendedAppointmentInfo.RepOwner
        End Get
        Set(ByVal Value As String)
            ' RepOwner has no editor and is stored only in ExtendedAppointmentInfo.
            ExtendedAppointmentInfo().RepOwner = Value
            modified = True
        End Set
    End Property

    Public Property Wartungsnummer() As String
        Get
            Return Me.ExtendedAppointmentInfo.Wartungsnummer
        End Get
        Set(ByVal Value As String)
            ExtendedAppointmentInfo().Wartungsnummer = Value
            UltraTextWartungsnummer.Text = Value
            modified = True
        End Set
    End Property


    Private Sub VerifyAppointmentStartAndEndTime()
        '
        ' This method will set the start and end time of the 
        ' appointment when it is allDayEvent. In that case the
        ' start and end times combo boxes are hidden and get
        ' default times.
        '
        ' Only if this is an allDayEvent.
        '
        If Me.Appointment.AllDayEvent Then


            ' We default the start and end times.
            '
            Me.cboStartTime.Text = "00:30"
            Me.cboEndTime.Text = "23:00"
        End If
    End Sub
    Private Sub chkAllDayEvent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllDayEvent.CheckedChanged
        ' The refusal applies only when the box is ticked, the user is not logged in, ModulZaehler
        ' is 1, and the dialog is not initializing. Loading an existing all-day appointment is
        ' therefore never blocked.
        If Deklar._ichbinAngemeldet = False And MDIForm.MeldStart.ModulZaehler = 1 And Me.isInitializing = False And Me.chkAllDayEvent.Checked Then
            MessageBox.Show("Sie sind nicht berechtigt 'Ganztagstermine' anzulegen!", "Sicherheit", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.chkAllDayEvent.Checked = False
        Else
            ' Verify the appointment times if this an all day event.
            '
            Me.VerifyAppointmentStartAndEndTime()

            ' Hide or show the start and end time combos based on the state
            ' of this checkbox.
            '
            Me.cboStartTime.Visible = Not Me.chkAllDayEvent.Checked
            Me.cboEndTime.Visible = Not Me.chkAllDayEvent.Checked
        End If

        ' Do not mark the dialog as dirty if we are initializing the 
        ' dialog.
        '
        If Not Me.isInitializing Then
            Me.modified = True
        End If
    End Sub

    Private Sub UltraCombowas_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCombowas.ValueChanged
        KWert = UltraCombowas.Text
    End Sub

    Private Sub ButtonAdresse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdresse.Click
        Dim AuswahlAdresse As New UeAdr
        AuswahlAdresse.GridAdresse.DataSource = MDIForm.AdressenBindingSource
        AuswahlAdresse.ShowDialog()
        If AuswahlAdresse.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Firma is put in front of the name only when it is set. A DBNull Strasse or
            ' TelefonZentrale leaves the current value in place.
            If Not IsDBNull(AuswahlAdresse.GridAdresse.ActiveRow.GetCellValue("Firma")) Then
                AName = AuswahlAdresse.GridAdresse.ActiveRow.GetCellValue("Firma") & " - " & AuswahlAdresse.GridAdresse.ActiveRow.GetCellValue("Vorname") & " " & AuswahlAdresse.GridAdresse.ActiveRow.GetCellValue("Nachname")
            Else
                AName = AuswahlAdresse.GridAdresse.ActiveRow.GetCellValue("Vorname") & " " & AuswahlAdresse.GridAdresse.ActiveRow.GetCellValue("Nachname")
            End If
            If Not IsDBNull(AuswahlAdresse.GridAdresse.ActiveRow.GetCellValue("Strasse")) Then
                Strasse = AuswahlAdresse.GridAdresse.ActiveRow.GetCellValue("Strasse")
            End If
            cboLocation.Text = AuswahlAdresse.GridAdresse.ActiveRow.GetCellValue("PLZOrt") & " " & AuswahlAdresse.GridAdresse.ActiveRow.GetCellValue("Ort")
            If Not IsDBNull(AuswahlAdresse.GridAdresse.ActiveRow.GetCellValue("TelefonZentrale")) Then
                Telefon = AuswahlAdresse.GridAdresse.ActiveRow.GetCellValue("TelefonZentrale")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Wired with Handles, this handler is attached when the form is constructed. InitializeUI
    ''' reattaches it after OnDialogClosing, so it runs after the save prompt and sees whether the
    ''' close was cancelled.
    ''' </summary>
    Private Sub AppointmentDialog2007_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Deklar.komme_aus_Wartung = True AndAlso Not e.Cancel Then
            Deklar.komme_aus_Wartung = False
            MDIForm.UltraToolbarsManager1.Ribbon.SelectedTab = MDIForm.UltraToolbarsManager1.Ribbon.Tabs("Wartung")
            MDIForm.UltraExplorerBar1.Groups("Wartung").Selected = True
            MDIForm.tabCalendarWartung.Tabs("alle_Wartungen").Selected = True
            Dim di As Date
            ' For this configured Deklar.Nummer value the next service is due six months after the
            ' appointment start. All others use one year. DateAdd clamps to the month end, so 31
            ' August plus six months gives the last day of February.
            If Deklar.Nummer = "63C7DFBA-A420-AFB7-A668-9356A686" Then
                di = DateAdd(DateInterval.Month, 6, Appointment.StartDateTime)
            Else
                di = DateAdd(DateInterval.Year, 1, Appointment.StartDateTime)
            End If


            ' FindByID returns Nothing when no Objekte row has this ID. The following assignments
            ' require the row to exist.
            If Me._isExistingAppointment AndAlso Not Me.modified Then
                Dim ro As TerminplanerDataSet.ObjekteRow = MDIForm.TerminplanerDataSet.Objekte.FindByID(Deklar.WartungsTermin.ID)
                ro.letzteWartung = Appointment.StartDateTime.ToShortDateString
                ro.Monteur = Appointment.Owner.Name
                ro.nächsteWartung = di.ToShortDateString
                MDIForm.Wartung_Speichern()
            End If
            MDIForm.NeuLaden()
            MDIForm.UltraGrid5.Refresh()
            MDIForm.WartungRot()

        End If
        ' Runs on every close attempt, whether or not the appointment came from maintenance.
        MDIForm.Synchron("True")


    End Sub


    Private Sub TextBoxID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxID.TextChanged
        ' Keeps ExtendedAppointmentInfo.ID in step with the text box. The ID setter writes the
        ' same text back.
        ID = TextBoxID.Text

    End Sub

    Private Sub ButtonzeigeWartung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonzeigeWartung.Click
        Dim proz As String = My.Settings.Wartungspfad & " /" & Me.UltraTextWartungsnummer.Text
        ' Runs the configured Wartungspfad with "/" and the maintenance number as its argument, in
        ' a minimized window that takes focus. A missing program makes Shell throw.
        Shell(proz, AppWinStyle.MinimizedFocus)
    End Sub

End Class
