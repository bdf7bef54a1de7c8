' Lets the user edit calendar participants (owners) from a grid, writing changes straight onto the
' owners of the calendar passed in and mirroring them onto a preview owner in TestCalendarInfo so
' that UltraDayView1 shows the result. ShowBearbeiten or ShowNeuOwner loads the Personen data and
' opens the form modally. Each row activation then refills the edit panel and hides every preview
' owner except the selected one. The panel is refilled under the isInitializing flag, which
' several change handlers check so that loading values does not write them back. The remaining
' handlers push each edit to both owners and mostly ask MDIForm to reload its person list.
Imports Microsoft.Win32

Public Class frmTeilnehmer
#Region "öffentliche Variabeln und Properties"
    ''' <summary>
    ''' Set while the panel is being filled or the dialog is closing; the work-day, working-time and
    ''' email handlers skip their write-back while it is True.
    ''' </summary>
    Public isInitializing As Boolean = False
    ''' <summary>
    ''' Calendar whose owners receive the edits; SelectedOwner looks owners up here by the grid
    ''' row's key.
    ''' </summary>
    Public _kalender As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
#End Region
#Region "private Variablen und Properties"
    ''' <summary>
    ''' Owner in TestCalendarInfo with the same key as the selected row, assigned by uservisible, so
    ''' preview edits show in UltraDayView1; Nothing until uservisible first finds a match.
    ''' </summary>
    Private testowner As Infragistics.Win.UltraWinSchedule.Owner = Nothing
    ''' <summary>
    ''' Resolves the grid's active row, or the first row when none is active, to the owner with that
    ''' row's key in _kalender.
    ''' </summary>
    Private ReadOnly Property SelectedOwner() As Infragistics.Win.UltraWinSchedule.Owner
        Get
            If GridTeilnehmer.ActiveRow Is Nothing Then
                ' If the first-row lookup throws (for example on an empty grid), execution resumes
                ' past the Return, so the getter ends without a value and yields Nothing.
                On Error Resume Next
                Return _kalender.Owners.Item(GridTeilnehmer.Rows(0).GetCellValue("Key"))
            Else
                Return _kalender.Owners.Item(GridTeilnehmer.ActiveRow.GetCellValue("key"))
            End If
        End Get
    End Property
#End Region


#Region "öffentliche Subs"
    ''' <summary>
    ''' Opens the dialog on the first participant, with that participant alone visible in the
    ''' preview.
    ''' </summary>
    Public Sub ShowBearbeiten(ByVal calendarInfo As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo)
        isInitializing = True
        _kalender = calendarInfo
        Datenanzeigen()
        ' Selecting row 0 does not activate it, so SelectedOwner falls back to row 0 through its
        ' no-active-row branch.
        GridTeilnehmer.Rows(0).Selected = True
        Me.InitializeEditPanel(Me.SelectedOwner)
        ' Runs after InitializeEditPanel, so testowner is still Nothing while the panel fills on
        ' this first load.
        uservisible(SelectedOwner.Key)

        ' The delete button appears only when both the number matches this constant and the login
        ' flag is set.
        If Nummer = "<ADMIN-LIZENZNUMMER>" Then
            If _ichbinAngemeldet = True Then
                Teilnehmerloeschen.Visible = True
            End If
        End If
        ' Blocks until the dialog closes, for example through cmdOk setting DialogResult.
        ShowDialog()
    End Sub
    ''' <summary>
    ''' Opens the dialog for an owner just created by the caller, adding it to the preview calendar
    ''' and selecting its grid row.
    ''' </summary>
    Public Sub ShowNeuOwner(ByVal calendarInfo As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo, ByVal owner As Infragistics.Win.UltraWinSchedule.Owner)
        isInitializing = True
        _kalender = calendarInfo
        Datenanzeigen()
        ' The preview calendar gets its owners from this form's own Personen fill, so the new
        ' owner has to be added to it here as well.
        Me.TestCalendarInfo.Owners.Add(owner.Key, owner.Name)
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        For Each row In GridTeilnehmer.Rows()
            ' Setting ActiveRow below raises AfterRowActivate, which fills the panel and sets
            ' testowner for this owner.
            If row.GetCellValue("Key") = owner.Key Then
                row.Selected = True
                GridTeilnehmer.ActiveRow = row
                ' Numbers the new row with this form's PersonenBindingSource count; with 5 bound
                ' rows the ID becomes 5.
                row.Cells("ID").Value = PersonenBindingSource.Count
            End If
        Next
        ShowDialog()
    End Sub
    ''' <summary>
    ''' Loads Personen from the database into the preview calendar and wires the grid, combos and
    ''' day view; both Show methods call it first.
    ''' </summary>
    Private Sub Datenanzeigen()

        PersonenTableAdapter.Connection.ConnectionString = Provider & MDIForm.DatenbankPfad
        PersonenTableAdapter.Fill(Me.TerminplanerDataSet.Personen)
        ' Binds the preview calendar's owners to the freshly filled local table, separate from the
        ' owners of _kalender.
        Me.TestCalendarInfo.DataBindingsForOwners.SetDataBinding(Me.TerminplanerDataSet, "Personen")
        Me.TestCalendarInfo.DataBindingsForOwners.BindingContextControl = Me
        Dim cosoty As Control
        ' Each combo editor in Ultra4 is handed to Zeiten before any owner values are put into it.
        For Each cosoty In Ultra4.Controls
            If TypeOf cosoty Is Infragistics.Win.UltraWinEditors.UltraComboEditor Then Zeiten(CType(cosoty, Infragistics.Win.UltraWinEditors.UltraComboEditor))
        Next cosoty

        txtEmailAddress.DataSource = MDIForm.KategorieBindingSource
        Me.UltraDayView1.CalendarInfo = Me.TestCalendarInfo
        Me.UltraDayView1.CalendarLook = MDIForm.ultraCalendarLook1
        Me.UltraDayView1.TimeSlotInterval = Intervall
        ' The grid shows MDIForm's binding source, while the preview owners come from this form's
        ' own dataset.
        Me.GridTeilnehmer.DataSource = MDIForm.PersonenBindingSource

    End Sub

#End Region
#Region "private Subs"

    ''' <summary>
    ''' Enables the matching from/to time combos for a weekday checkbox and, outside initialization,
    ''' stores the work-day flag on both owners.
    ''' </summary>
    Private Sub Arbeitstage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check1.CheckedChanged, Check2.CheckedChanged, Check3.CheckedChanged, Check4.CheckedChanged, Check5.CheckedChanged, Check6.CheckedChanged, Check7.CheckedChanged

        Dim owner As Infragistics.Win.UltraWinSchedule.Owner = SelectedOwner
        Dim Checkbox As Infragistics.Win.UltraWinEditors.UltraCheckEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraCheckEditor)

        Dim Ziele As Control
        For Each Ziele In Ultra4.Controls
            ' Mid from position 6 takes the text after "Check", so Check3 matches von3 and bis3;
            ' both match, so the body runs twice per change with the same values.
            If Ziele.Name = "von" & Mid(Checkbox.Name, 6) OrElse Ziele.Name = "bis" & Mid(Checkbox.Name, 6) Then
                Ziele.Enabled = Checkbox.Checked

                ' While the panel loads, only the combo enabling happens, not the owner update.
                If Me.isInitializing = False Then
                    Dim day As DayOfWeek = CType(Checkbox.Tag, DayOfWeek)

                    Dim settings As Infragistics.Win.UltraWinSchedule.DayOfWeekSettings = owner.DayOfWeekSettings(day)
                    ' The CheckState value is converted to Boolean: Unchecked (0) gives False, any
                    ' other state gives True.
                    settings.IsWorkDay = Checkbox.CheckState
                    testowner.DayOfWeekSettings(day).IsWorkDay = Checkbox.CheckState
                    ' ActivateDay gets a fixed reference date moved forward by the checkbox's Tag
                    ' in days, which makes the preview redraw that day.
                    TestCalendarInfo.ActivateDay(DateAdd(DateInterval.Day, CDbl(Checkbox.Tag), #2/19/2017#))
                End If

            End If

        Next Ziele

    End Sub

    ''' <summary>
    ''' Writes a weekday's start time to the selected owner and the preview owner; the combo's Tag
    ''' selects the weekday.
    ''' </summary>
    Private Sub Arbeitszeit_von_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles von1.ValueChanged, von2.ValueChanged, von3.ValueChanged, von4.ValueChanged, von5.ValueChanged, von6.ValueChanged, von7.ValueChanged
        If Me.isInitializing = False Then
            Dim owner As Infragistics.Win.UltraWinSchedule.Owner = SelectedOwner
            Dim Combobox As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)

            Dim Ziele As Control
            For Each Ziele In Ultra4.Controls
                ' Matches only the sending combo itself, so the update runs once and only for a
                ' sender that sits in Ultra4.
                If Ziele.Name = Combobox.Name Then
                    Dim day As DayOfWeek = CType(Combobox.Tag, DayOfWeek)
                    Dim settings As Infragistics.Win.UltraWinSchedule.DayOfWeekSettings = owner.DayOfWeekSettings(day)
                    settings.WorkDayStartTime = CDate(Combobox.Value)
                    testowner.DayOfWeekSettings(day).WorkDayStartTime = CDate(Combobox.Value)
                    TestCalendarInfo.ActivateDay(DateAdd(DateInterval.Day, CDbl(Combobox.Tag), #2/19/2017#))
                    ' Passes the new start time to Zeitenbis together with the combo that changed.
                    Zeitenbis(Combobox, CDate(Combobox.Value))
                End If
            Next Ziele
        End If
    End Sub
    ''' <summary>
    ''' Same as the start-time handler but for the end time, and without a follow-up call.
    ''' </summary>
    Private Sub Arbeitszeit_bis_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bis1.ValueChanged, bis2.ValueChanged, bis3.ValueChanged, bis4.ValueChanged, bis5.ValueChanged, bis6.ValueChanged, bis7.ValueChanged
        If Me.isInitializing = False Then
            Dim owner As Infragistics.Win.UltraWinSchedule.Owner = SelectedOwner
            Dim Combobox As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)

            Dim Ziele As Control
            For Each Ziele In Ultra4.Controls
                If Ziele.Name = Combobox.Name Then
                    Dim day As DayOfWeek = CType(Combobox.Tag, DayOfWeek)
                    Dim settings As Infragistics.Win.UltraWinSchedule.DayOfWeekSettings = owner.DayOfWeekSettings(day)
                    settings.WorkDayEndTime = CDate(Combobox.Value)
                    testowner.DayOfWeekSettings(day).WorkDayEndTime = CDate(Combobox.Value)
                    TestCalendarInfo.ActivateDay(DateAdd(DateInterval.Day, CDbl(Combobox.Tag), #2/19/2017#))
                End If

            Next Ziele
        End If

    End Sub

    ''' <summary>
    ''' Maps each color picker to one owner appearance, first on the real owner and then on the
    ''' preview owner; it does not check isInitializing, so it also runs while InitializeEditPanel
    ''' sets the pickers.
    ''' </summary>
    Private Sub Farbe_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraColorFarbe1.ValueChanged, _
                                                                UltraColorArbeit.ValueChanged, _
                                                                UltraColorFarbe2.ValueChanged, _
                                                                UltraColorNoArbeit.ValueChanged
        Dim owner As Infragistics.Win.UltraWinSchedule.Owner = SelectedOwner
        Dim Farbe As Infragistics.Win.UltraWinEditors.UltraColorPicker = CType(sender, Infragistics.Win.UltraWinEditors.UltraColorPicker)

        If Farbe.Name = "UltraColorFarbe1" Then
            owner.HeaderAppearance.BackColor = CType(UltraColorFarbe1.Value(), Color)
        End If
        If Farbe.Name = "UltraColorArbeit" Then
            owner.WorkingHourTimeSlotAppearance.BackColor = CType(UltraColorArbeit.Value, Color)
        End If
        If Farbe.Name = "UltraColorFarbe2" Then
            owner.HeaderAppearance.BackColor2 = CType(UltraColorFarbe2.Value, Color)
        End If
        If Farbe.Name = "UltraColorNoArbeit" Then
            owner.NonWorkingHourTimeSlotAppearance.BackColor = CType(UltraColorNoArbeit.Value, Color)
        End If

        ' Selected time slots always take Farbe2's color, whichever picker raised the event.
        owner.SelectedTimeSlotAppearance.BackColor = CType(UltraColorFarbe2.Value, Color)

        '''''''''''inizialsierter Farbton'''''''''''''
        If testowner Is Nothing Then Exit Sub
        ' Reached only once uservisible has set testowner, so on the first load only the real
        ' owner receives colors.
        If Farbe.Name = "UltraColorFarbe1" Then
            testowner.HeaderAppearance.BackColor = CType(UltraColorFarbe1.Value(), Color)
        End If
        If Farbe.Name = "UltraColorArbeit" Then
            testowner.WorkingHourTimeSlotAppearance.BackColor = CType(UltraColorArbeit.Value, Color)
        End If
        If Farbe.Name = "UltraColorFarbe2" Then
            testowner.HeaderAppearance.BackColor2 = CType(UltraColorFarbe2.Value, Color)
        End If
        If Farbe.Name = "UltraColorNoArbeit" Then
            testowner.NonWorkingHourTimeSlotAppearance.BackColor = CType(UltraColorNoArbeit.Value, Color)
        End If

        testowner.SelectedTimeSlotAppearance.BackColor = CType(UltraColorFarbe2.Value, Color)


    End Sub
    ''' <summary>
    ''' Copies the owner's properties into the panel controls under isInitializing, and disables the
    ''' editing groups for the unassigned placeholder owner.
    ''' </summary>
    Private Sub InitializeEditPanel(ByVal owner As Infragistics.Win.UltraWinSchedule.Owner)
        Try
            isInitializing = True
            ' Reads owner.Key before the Nothing check below, so a Nothing owner throws here and
            ' the Finally still clears the flag.
            If owner.Key = "{unassigned_owner}" Then
                Me.UltraGroupBox2.Enabled = False
                Me.UltraGroupBox3.Enabled = False
                Me.Ultra4.Enabled = False
            Else
                Me.UltraGroupBox2.Enabled = True
                Me.UltraGroupBox3.Enabled = True
                Me.Ultra4.Enabled = True
            End If


            ' The Else branch clears text fields and sets two checkboxes to Indeterminate instead
            ' of reading from an owner.
            If owner IsNot Nothing Then
                Me.txtName.Text = owner.Name
                Me.txtEmailAddress.Text = owner.EmailAddress
                Me.txtKey.Text = owner.Key
                Me.chkVisible.Checked = owner.Visible
                Me.chkLocked.Checked = owner.Locked
                Me.chkAppointmentActionsEnabled.Checked = owner.AppointmentActionsEnabledResolved
                UltraColorArbeit.Value = owner.WorkingHourTimeSlotAppearance.BackColor
                UltraColorFarbe1.Value = owner.HeaderAppearance.BackColor
                UltraColorFarbe2.Value = owner.HeaderAppearance.BackColor2
                UltraColorNoArbeit.Value = owner.NonWorkingHourTimeSlotAppearance.BackColor
                Me.Check1.Checked = owner.DayOfWeekSettings(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Monday).IsWorkDay
                Me.Check2.Checked = owner.DayOfWeekSettings(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Tuesday).IsWorkDay
                Me.Check3.Checked = owner.DayOfWeekSettings(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Wednesday).IsWorkDay
                Me.Check4.Checked = owner.DayOfWeekSettings(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Thursday).IsWorkDay
                Me.Check5.Checked = owner.DayOfWeekSettings(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Friday).IsWorkDay
                Me.Check6.Checked = owner.DayOfWeekSettings(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Saturday).IsWorkDay
                Me.Check7.Checked = owner.DayOfWeekSettings(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Sunday).IsWorkDay

                ' Times go into the combos as short time strings, and the handlers turn them back
                ' into dates with CDate.
                von1.Value = owner.DayOfWeekSettings(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Monday).WorkDayStartTime.ToShortTimeString
                von2.Value = owner.DayOfWeekSettings(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Tuesday).WorkDayStartTime.ToShortTimeString
                von3.Value = owner.DayOfWeekSettings(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Wednesday).WorkDayStartTime.ToShortTimeString
                von4.Value = owner.DayOfWeekSettings(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Thursday).WorkDayStartTime.ToShortTimeString
                von5.Value = owner.DayOfWeekSettings(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Friday).WorkDayStartTime.ToShortTimeString
                von6.Value = owner.DayOfWeekSettings(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Saturday).WorkDayStartTime.ToShortTimeString
                von7.Value = owner.DayOfWeekSettings(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Sunday).WorkDayStartTime.ToShortTimeString


                bis1.Value = owner.DayOfWeekSettings(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Monday).WorkDayEndTime.ToShortTimeString
                bis2.Value = owner.DayOfWeekSettings(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Tuesday).WorkDayEndTime.ToShortTimeString
                bis3.Value = owner.DayOfWeekSettings(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Wednesday).WorkDayEndTime.ToShortTimeString
                bis4.Value = owner.DayOfWeekSettings(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Thursday).WorkDayEndTime.ToShortTimeString
                bis5.Value = owner.DayOfWeekSettings(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Friday).WorkDayEndTime.ToShortTimeString
                bis6.Value = owner.DayOfWeekSettings(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Saturday).WorkDayEndTime.ToShortTimeString
                bis7.Value = owner.DayOfWeekSettings(Infragistics.Win.UltraWinSchedule.DayOfWeekEnum.Sunday).WorkDayEndTime.ToShortTimeString
            Else
                Me.txtName.Text = String.Empty
                Me.txtEmailAddress.Text = String.Empty
                Me.txtKey.Text = String.Empty
                Me.chkVisible.CheckState = CheckState.Indeterminate
                Me.chkAppointmentActionsEnabled.CheckState = CheckState.Indeterminate
            End If
            ' The Google checkbox is enabled only when GoogleJaNein is True; its checked state
            ' comes from owner.Tag.
            If GoogleJaNein = True Then
                CheckBoxUserGoogle.Enabled = True
                CheckBoxUserGoogle.Checked = owner.Tag

            Else
                CheckBoxUserGoogle.Enabled = False
            End If

        Finally
            ' Clears the flag even on an exception, so later edits are written back again.
            isInitializing = False
        End Try

    End Sub
    ''' <summary>
    ''' Shows only the preview owner whose key equals User, hides all others, and records it as
    ''' testowner.
    ''' </summary>
    Private Sub uservisible(ByVal User As String)
        Try
            Dim ownerEnumerator As Infragistics.Win.UltraWinSchedule.OwnersCollection.OwnerEnumerator = Me.TestCalendarInfo.Owners.GetEnumerator()

            ' If no key matches, all preview owners are hidden and testowner keeps its previous
            ' owner; any exception is swallowed.
            While ownerEnumerator.MoveNext()
                Dim owner As Infragistics.Win.UltraWinSchedule.Owner = ownerEnumerator.Current
                If owner.Key = User Then
                    owner.Visible = True
                    testowner = owner
                Else
                    owner.Visible = False
                End If
            End While
        Catch ex As Exception
        End Try
    End Sub

#End Region
#Region "Event-Handler"


    ''' <summary>
    ''' Fills the panel first and then switches the preview, the same order ShowBearbeiten uses.
    ''' </summary>
    Private Sub GridTeilnehmer_AfterRowActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridTeilnehmer.AfterRowActivate
        Me.InitializeEditPanel(Me.SelectedOwner)
        uservisible(SelectedOwner.Key)
    End Sub

    ''' <summary>
    ''' Applies visibility to the owner and stores it in the current user's registry, keyed by owner
    ''' key, under a path built from the database path.
    ''' </summary>
    Private Sub chkVisible_CheckedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkVisible.CheckedValueChanged
        Dim Person As Infragistics.Win.UltraWinSchedule.Owner = SelectedOwner
        Person.Visible = Me.chkVisible.Checked
        Dim Registrierung As RegistryKey = Nothing

        ' Backslashes in DatenbankPfad become nested subkeys, so each database has its own set of
        ' visibility values; CreateSubKey opens the key if it already exists.
        Registrierung = Registry.CurrentUser.CreateSubKey(APP_REGISTRY_PATH & "\" & "Teilnehmer" & "\" & MDIForm.DatenbankPfad)
        Registrierung.SetValue(Person.Key.ToString, Person.Visible)
        Registrierung.Close()

        MDIForm.Personen_laden()
    End Sub

    ''' <summary>
    ''' Sets the owner's Locked state and asks MDIForm to reload its person list.
    ''' </summary>
    Private Sub chkLocked_CheckedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLocked.CheckedValueChanged
        Dim owner As Infragistics.Win.UltraWinSchedule.Owner = SelectedOwner
        owner.Locked = Me.chkLocked.Checked
        MDIForm.Personen_laden()

    End Sub

    ''' <summary>
    ''' Not guarded by isInitializing, so filling txtName during panel load also writes the name
    ''' back and reloads the list.
    ''' </summary>
    Private Sub txtName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        Dim owner As Infragistics.Win.UltraWinSchedule.Owner = SelectedOwner
        owner.Name = Me.txtName.Text

        MDIForm.Personen_laden()
    End Sub

    ''' <summary>
    ''' Guarded, so loading the panel does not trigger a reload here.
    ''' </summary>
    Private Sub txtEmailAddress_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmailAddress.TextChanged
        If Me.isInitializing = False Then
            Dim Person As Infragistics.Win.UltraWinSchedule.Owner = SelectedOwner
            Person.EmailAddress = txtEmailAddress.Text

            MDIForm.Personen_laden()
        End If
    End Sub


    ''' <summary>
    ''' Converts the checkbox into an explicit DefaultableBoolean True or False, never Default.
    ''' </summary>
    Private Sub chkAppointmentActionsEnabled_CheckedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAppointmentActionsEnabled.CheckedValueChanged
        Dim owner As Infragistics.Win.UltraWinSchedule.Owner = SelectedOwner
        owner.AppointmentActionsEnabled = IIf(Me.chkAppointmentActionsEnabled.Checked, Infragistics.Win.DefaultableBoolean.True, Infragistics.Win.DefaultableBoolean.False)

    End Sub

    ''' <summary>
    ''' Keeps the Google flag in owner.Tag, where InitializeEditPanel reads it back; checking the
    ''' box asks MDIForm._Google to create a calendar named after the owner.
    ''' </summary>
    Private Sub CheckBoxUserGoogle_CheckStateChanged(sender As Object, e As EventArgs) Handles CheckBoxUserGoogle.CheckStateChanged
        Dim owner As Infragistics.Win.UltraWinSchedule.Owner = SelectedOwner
        owner.Tag = (CheckBoxUserGoogle.Checked)
        If CheckBoxUserGoogle.Checked = True Then
            MDIForm._Google.Kalender_anlegen(owner.Name)

        End If
    End Sub

    ''' <summary>
    ''' Starts MDIForm's synchronisation and then closes the dialog with OK.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOk.Click

        MDIForm.Synchron("True")
        ' Set before DialogResult so that the guarded handlers ignore any value changes raised
        ' while the form closes.
        isInitializing = True
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub
    ''' <summary>
    ''' Deletes the selected participant only after the user answers Yes to the confirmation.
    ''' </summary>
    Private Sub Teilnehmerloeschen_Click(sender As Object, e As EventArgs) Handles Teilnehmerloeschen.Click
        Dim antwort As DialogResult
        antwort = MessageBox.Show("Sind Sie ganz sicher? Wirklich löschen?", "Teilnehmner löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If antwort = Windows.Forms.DialogResult.Yes Then
            Dim owner As Infragistics.Win.UltraWinSchedule.Owner = SelectedOwner
            ' Removes the owner from MDIForm.UltraCalendarInfo1, not from the preview calendar.
            MDIForm.UltraCalendarInfo1.Owners.Remove(owner)
        End If
    End Sub
#End Region

End Class
