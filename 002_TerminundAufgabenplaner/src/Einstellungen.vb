Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports Infragistics.Win.UltraMessageBox
''' <summary>
''' Settings dialog. Load pulls values from the shared calendar on MDIForm, from registry keys under
''' APP_REGISTRY_PATH, from the serialized EinstellungenInfo blob in the first Einstellungen row and
''' from two .res files. Some handlers push changes to MDIForm at once; EinstellungSpeichern writes
''' everything back. The SQL tab is a chain: pick a server, then a database, then a table, then map
''' 18 address fields to its columns.
''' </summary>
Public Class Einstellungen
    ''' <summary>
    ''' Owner names collected by Load in calendar order; Reihenfolge_laden binds the six Teil combos
    ''' to this list or to copies of it.
    ''' </summary>
    Public Teilnehmer As New ArrayList
    ''' <summary>
    ''' Read from MySQLPfade.res in Load, where the stored string "True" converts to Boolean. When
    ''' set, OK_Click builds its own OleDb connection and restores the saved column mapping.
    ''' </summary>
    Public SQLJANEIN As Boolean = False
    ''' <summary>
    ''' SQL Server connection opened by ComboDatenbank_DropDown and closed in that method's Finally
    ''' block.
    ''' </summary>
    Public con As SqlConnection = Nothing
    Public con1 As MySqlConnection = Nothing
    ''' <summary>
    ''' OLE DB connection that OK_Click reads through. It is built in OK_Click when SQLJANEIN is
    ''' set, otherwise in ComboAdressen_DropDown, so one of those must have run before OK_Click.
    ''' </summary>
    Public cn As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' Filled by OK_Click with the chosen address table; only the column captions of its first
    ''' table are used, to fill the mapping combos.
    ''' </summary>
    Public DS As DataSet
    ''' <summary>
    ''' Connection string built by ComboDatenbank_DropDown against the master catalog.
    ''' </summary>
    Public SQLVerbindung As String
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Asks for confirmation first; the dialog only closes when the user answers Yes.
        EinstellungSpeichern()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Calendar properties already changed live by the handlers below, such as LogicalDayOffset
        ' and the view column counts, are not reset before closing.
        MDIForm.Synchron("True")
        Me.Close()

    End Sub

    ''' <summary>
    ''' Order matters here: the owner loop fills Teilnehmer before Reihenfolge_laden binds it, and
    ''' EinstellungenRow is assigned here and reused later by EinstellungSpeichern.
    ''' </summary>
    Private Sub Einstellungen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The same fixed comparison on Nummer also picks the MySQL branch in OK_Click,
        ' ComboDatenbank_DropDown and ComboAdressen_DropDown.
        If Nummer = "LIZENZNUMMER-PLATZHALTER" Then
            LabelWartungssoftware.Visible = True
            TextBoxWPfad.Visible = True
        End If
        UltraDayView1.CalendarInfo = MDIForm.UltraCalendarInfo1
        UltraDayView1.CalendarLook = MDIForm.ultraCalendarLook1
        UltraDayView1.TimeSlotInterval = Intervall
        UltraDayView2.CalendarInfo = MDIForm.UltraCalendarInfo1
        UltraDayView2.CalendarLook = MDIForm.ultraCalendarLook1
        UltraDayView2.TimeSlotInterval = Intervall
        ComboBox1.Text = Intervall & " Minuten"
        ' Fixed midnight start value; only its time part is used. The loop adds 0 to 23 hours, so
        ' an item's index equals its hour, e.g. index 8 shows the 08:00 time plus " Uhr" in the
        ' culture's short time format. ComboStart_SelectedIndexChanged relies on this.
        Dim Einundzwanzig As Date = "11.11.2011 00:00"
        For Index As Integer = 0 To 23
            Dim Wert As Date = DateAdd(DateInterval.Hour, Index, Einundzwanzig)
            ComboStart.Items.Add(Wert.ToShortTimeString & " Uhr")
        Next
        ' EStart is a stored hour index. Changing SelectedIndex raises
        ' ComboStart_SelectedIndexChanged, which sets LogicalDayOffset from it.
        ComboStart.SelectedIndex = EStart
        ComboStunden.Text = EStunden

        ' holen der Owner
        Dim Kalender = MDIForm.UltraCalendarInfo1
        ' Node keys are owner keys, which treTeilnehmer_AfterCheck uses to look the owner up
        ' again.
        treTeilnehmer.Nodes.Clear()
        ' Without a calendar every later step is skipped, including the settings and SQL loading.
        If Kalender Is Nothing Then
            Exit Sub
        End If

        For Each Owner As Infragistics.Win.UltraWinSchedule.Owner In Kalender.Owners
            Teilnehmer.Add(Owner.Name)
            ' From here until On Error GoTo 0, an error in the loop body is ignored and the next
            ' statement runs.
            On Error Resume Next
            Dim mNode As Infragistics.Win.UltraWinTree.UltraTreeNode = treTeilnehmer.Nodes.Add(Owner.Key, Owner.Name)
            ' Unassigned owners still get a node, but it is hidden.
            If Owner.IsUnassigned Then
                mNode.Visible = False
            End If
            Dim key As Microsoft.Win32.RegistryKey = Nothing
            ' CreateSubKey opens or creates the key. Values are stored by treTeilnehmer_AfterCheck
            ' as the strings "True"/"False", so comparing with True converts them back; a missing
            ' value gives Nothing, which leaves the node unchecked.
            key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(APP_REGISTRY_PATH & "\Alarmlist")
            If key.GetValue(Owner.Key) = True Then
                mNode.CheckedState = CheckState.Checked
            End If
        Next
        On Error GoTo 0
        Dim key1 As Microsoft.Win32.RegistryKey = Nothing
        key1 = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(APP_REGISTRY_PATH & "\Ansicht")
        ' Default of 7 views when no Userzahl value exists; the next assignment then applies the
        ' stored value.
        If key1.GetValue("Userzahl") = Nothing Then
            Userzahl.SelectedText = 7
        End If
        Userzahl.SelectedText = key1.GetValue("Userzahl")
        ' CheckBoxFarbverlauf_CheckedChanged stores the Boolean as text, hence the string
        ' comparison.
        If key1.GetValue("Farbverlauf") = "True" Then
            CheckBoxFarbverlauf.Checked = True
        Else
            CheckBoxFarbverlauf.Checked = False
        End If
        ' CInt throws if Userzahl.Text is not numeric, ending Load at this point.
        UltraDayView1.PreferredInViewColumnCount = CInt(Userzahl.Text)
        UltraDayView1.PreferredInViewGroupCount = CInt(Userzahl.Text)
        UltraDayView2.PreferredInViewColumnCount = CInt(Userzahl.Text)
        UltraDayView2.PreferredInViewGroupCount = CInt(Userzahl.Text)
        ' GroupFarbe holds an ARGB integer; UltraColor1_ColorChanged and EinstellungSpeichern
        ' store it back with ToArgb.
        UltraColor1.Color = Color.FromArgb(GroupFarbe)
        UltraDayView1.AllDayEventAreaAppearance.BackColor = UltraColor1.Color
        UltraDayView1.Refresh()
        UltraDayView2.AllDayEventAreaAppearance.BackColor = UltraColor1.Color
        UltraDayView2.Refresh()
        ' The checkboxes mirror the work days; EinstellungSpeichern writes them back and also
        ' encodes them in Worktage.
        UltraMo.Checked = MDIForm.UltraCalendarInfo1.DaysOfWeek(DayOfWeek.Monday).IsWorkDay
        UltraDi.Checked = MDIForm.UltraCalendarInfo1.DaysOfWeek(DayOfWeek.Tuesday).IsWorkDay
        UltraMi.Checked = MDIForm.UltraCalendarInfo1.DaysOfWeek(DayOfWeek.Wednesday).IsWorkDay
        UltraDo.Checked = MDIForm.UltraCalendarInfo1.DaysOfWeek(DayOfWeek.Thursday).IsWorkDay
        UltraFr.Checked = MDIForm.UltraCalendarInfo1.DaysOfWeek(DayOfWeek.Friday).IsWorkDay
        UltraSa.Checked = MDIForm.UltraCalendarInfo1.DaysOfWeek(DayOfWeek.Saturday).IsWorkDay
        UltraSo.Checked = MDIForm.UltraCalendarInfo1.DaysOfWeek(DayOfWeek.Sunday).IsWorkDay

        ' Needs Teilnehmer filled by the owner loop above.
        Reihenfolge_laden()
        ' Assumes the Einstellungen table has at least one row; Rows(0) throws on an empty table.
        EinstellungenRow = CType(MDIForm.TerminplanerDataSet.Einstellungen.Rows(0), TerminplanerDataSet.EinstellungenRow)
        ' The alledaten byte array is deserialized by wandler into EinstellungenInfo, which
        ' carries login data, title and sync time.
        Dim Einstellungeninfo As EinstellungenInfo = CType(wandler.ByteArrayToObject(EinstellungenRow.alledaten), EinstellungenInfo)
        _Benutzer = Einstellungeninfo.Benutzer
        _Passwort = Einstellungeninfo.Passwort
        CheckBoxAnmeldung.Checked = Einstellungeninfo.Anmeldung
        TextBoxTitel.Text = Einstellungeninfo.Titel
        ' SynTime is stored in milliseconds and shown in seconds, e.g. 30000 becomes 30; saving
        ' multiplies by 1000 again.
        ComboBoxSyn.Text = Einstellungeninfo.SynTime / 1000
        ' Three cases: logged in with a stored password shows the login group; a stored password
        ' without login shows the Anmelden tab and a hint instead; no password shows the group for
        ' first setup. An empty string also equals Nothing in VB, while a one-character password
        ' matches no branch.
        If _ichbinAngemeldet And Len(_Passwort) > 1 Then
            UltraGroupAnmeldung.Visible = True
            TextBoxBenutzer.Text = _Benutzer
        ElseIf _ichbinAngemeldet = False And Len(_Passwort) > 1 Then
            MDIForm.UltraToolbarsManager1.Ribbon.Tabs("Anmelden").Visible = True
            UltraGroupAnmeldung.Visible = False
            LabelerstAnmelden.Visible = True
        ElseIf _ichbinAngemeldet = False And _Passwort = Nothing Then
            UltraGroupAnmeldung.Visible = True
        End If

        ' ResourceReader throws if MyPfade.res is missing. The file is written by
        ' EinstellungSpeichern, and only two of its keys are read here.
        Dim appDataLeser As New System.Resources.ResourceReader(appData & "MyPfade.res")
        For Each EinzelneZeile As DictionaryEntry In appDataLeser
            Select Case EinzelneZeile.Key
                Case "GoogleJaNein"
                    ' The stored "True"/"False" text converts to Boolean; changing Checked raises
                    ' CheckGooglesyn_CheckedChanged, which toggles the Google fields and
                    ' GoogleJaNein.
                    CheckGooglesyn.Checked = EinzelneZeile.Value.ToString
                Case "GoogleBenutzer"
                    TextBoxGoogleBenutzer.Text = EinzelneZeile.Value.ToString
            End Select
        Next
        appDataLeser.Close()

        ' MySQLPfade.res is optional and lives in the database file's folder, not in appData.
        Dim info As New System.IO.FileInfo(MDIForm.DatenbankPfad)
        Dim Pfad As String = info.Directory.ToString()
        If System.IO.File.Exists(Pfad & "\MySQLPfade.res") Then
            Dim appData1 As New System.Resources.ResourceReader(Pfad & "\MySQLPfade.res")
            For Each EinzelneZeile1 As DictionaryEntry In appData1
                Select Case EinzelneZeile1.Key
                    Case "SQLJANEIN"
                        SQLJANEIN = EinzelneZeile1.Value.ToString
                    Case "ComboSQL"
                        ComboSQL.Text = EinzelneZeile1.Value.ToString
                    Case "Benutzer"
                        UsernameTextBox.Text = EinzelneZeile1.Value.ToString
                    Case "Passwort"
                        PasswordTextBox.Text = EinzelneZeile1.Value.ToString
                    Case "Datenbank"
                        ComboDatenbank.Text = EinzelneZeile1.Value.ToString
                    Case "Adressen"
                        ComboAdressen.Text = EinzelneZeile1.Value.ToString

                End Select
            Next

            appData1.Close()
            ' With stored SQL settings, OK can load the table and mapping straight away.
            OK.Enabled = True

        End If

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Maps the list position to minutes: 0→5, 1→10, 2→15, 3→20, 4→30, 5→60. The value goes
        ' into the bound row as text and into the preview view only; other indexes change nothing.
        If ComboBox1.SelectedIndex = 0 Then

            MDIForm.EinstellungenBindingSource(0)("Intervall") = "5"
            UltraDayView1.TimeSlotInterval = 5
        End If
        If ComboBox1.SelectedIndex = 1 Then

            MDIForm.EinstellungenBindingSource(0)("Intervall") = "10"
            UltraDayView1.TimeSlotInterval = 10
        End If
        If ComboBox1.SelectedIndex = 2 Then

            MDIForm.EinstellungenBindingSource(0)("Intervall") = "15"
            UltraDayView1.TimeSlotInterval = 15

        End If
        If ComboBox1.SelectedIndex = 3 Then

            MDIForm.EinstellungenBindingSource(0)("Intervall") = "20"
            UltraDayView1.TimeSlotInterval = 20

        End If
        If ComboBox1.SelectedIndex = 4 Then

            MDIForm.EinstellungenBindingSource(0)("Intervall") = "30"
            UltraDayView1.TimeSlotInterval = 30
        End If
        If ComboBox1.SelectedIndex = 5 Then

            MDIForm.EinstellungenBindingSource(0)("Intervall") = "60"
            UltraDayView1.TimeSlotInterval = 60
        End If
    End Sub
    ''' <summary>
    ''' On No nothing is saved and the dialog stays open.
    ''' </summary>
    Sub EinstellungSpeichern()
        If MessageBox.Show(My.Resources.speichern1, My.Resources.speichern, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            MDIForm.UltraDayView1.AllDayEventAreaAppearance.BackColor = Color.FromArgb(GroupFarbe)
            MDIForm.UltraDayView1.Refresh()

            ' The color is stored as an ARGB integer in the bound row; the database write happens
            ' at EndEdit/Update below.
            MDIForm.EinstellungenBindingSource(0)("GroupFarbe") = UltraColor1.Color.ToArgb

            MDIForm.UltraCalendarInfo1.DaysOfWeek(DayOfWeek.Monday).IsWorkDay = UltraMo.Checked
            MDIForm.UltraCalendarInfo1.DaysOfWeek(DayOfWeek.Tuesday).IsWorkDay = UltraDi.Checked
            MDIForm.UltraCalendarInfo1.DaysOfWeek(DayOfWeek.Wednesday).IsWorkDay = UltraMi.Checked
            MDIForm.UltraCalendarInfo1.DaysOfWeek(DayOfWeek.Thursday).IsWorkDay = UltraDo.Checked
            MDIForm.UltraCalendarInfo1.DaysOfWeek(DayOfWeek.Friday).IsWorkDay = UltraFr.Checked
            MDIForm.UltraCalendarInfo1.DaysOfWeek(DayOfWeek.Saturday).IsWorkDay = UltraSa.Checked
            MDIForm.UltraCalendarInfo1.DaysOfWeek(DayOfWeek.Sunday).IsWorkDay = UltraSo.Checked

            ' Builds a seven-character string Monday to Sunday from CheckState values (0
            ' unchecked, 1 checked, 2 indeterminate); e.g. Monday to Friday checked gives
            ' "1111100".
            Worktage = CStr(UltraMo.CheckState) + CStr(UltraDi.CheckState) + CStr(UltraMi.CheckState) + CStr(UltraDo.CheckState) + CStr(UltraFr.CheckState) + CStr(UltraSa.CheckState) + CStr(UltraSo.CheckState)
            ' Deserializes a fresh copy from the row; fields not assigned below keep their stored
            ' values.
            Dim Einstellungeninfo As EinstellungenInfo = CType(wandler.ByteArrayToObject(EinstellungenRow.alledaten), EinstellungenInfo)
            Einstellungeninfo.Passwort = _Passwort
            Einstellungeninfo.Benutzer = _Benutzer
            Einstellungeninfo.Arbeitstage = Worktage
            Einstellungeninfo.Anmeldung = CheckBoxAnmeldung.Checked
            Einstellungeninfo.Titel = TextBoxTitel.Text
            ' CInt throws on non-numeric text; e.g. "30" becomes 30000 ms.
            Einstellungeninfo.SynTime = (CInt(ComboBoxSyn.Text)) * 1000
            If CheckBoxAnmeldung.Checked = True Then
                MDIForm.UltraToolbarsManager1.Ribbon.Tabs("Anmelden").Visible = True
            End If

            ' Reserialized into the row before EndEdit/Update so the adapter writes the new blob.
            EinstellungenRow.alledaten = wandler.ObjectToByteArray(Einstellungeninfo)
            EinstellungenRow.start = ComboStart.SelectedIndex

            ' EndEdit commits the values the handlers wrote into the bound row (Intervall,
            ' GroupFarbe, stunden); Update then writes the Einstellungen table to the database.
            MDIForm.EinstellungenBindingSource.EndEdit()
            MDIForm.EinstellungenTableAdapter.Update(MDIForm.TerminplanerDataSet.Einstellungen)

            ' GoogleJaNein is set by CheckGooglesyn_CheckedChanged.
            If GoogleJaNein Then
                MDIForm._Google.kommtvonEinstellungen = True
            End If
            MDIForm.UltraDayView1.TimeSlotInterval = Intervall

            MDIForm.Deklari()
            MDIForm.EinstellungNeu()
            ' Stores six owner keys under value names "1" to "6". GibOwner converts each shown
            ' name back to a key; a name with no matching owner stores the unbekannt resource
            ' text.
            Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(APP_REGISTRY_PATH & "\Reihenfolge")
            key.SetValue("1", GibOwner(Teil1.Text))
            key.SetValue("2", GibOwner(Teil2.Text))
            key.SetValue("3", GibOwner(Teil3.Text))
            key.SetValue("4", GibOwner(Teil4.Text))
            key.SetValue("5", GibOwner(Teil5.Text))
            key.SetValue("6", GibOwner(Teil6.Text))
            key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(APP_REGISTRY_PATH & "\Ansicht")
            key.SetValue("Userzahl", Userzahl.Text)

            ' ResourceWriter cannot create its file in a missing folder, so the folder is created
            ' first.
            If System.IO.Directory.Exists(appData) = False Then
                System.IO.Directory.CreateDirectory(appData)
            End If
            ' The writer replaces the whole file, so only these three keys remain in it; Close
            ' writes the file.
            Dim appData2 As New System.Resources.ResourceWriter(appData & "MyPfade.res")

            appData2.AddResource("DatenbankPfad", MDIForm.DatenbankPfad)
            appData2.AddResource("GoogleJaNein", CheckGooglesyn.Checked)
            appData2.AddResource("GoogleBenutzer", TextBoxGoogleBenutzer.Text)
            appData2.Close()
            MDIForm.Synchron("True")
            Me.Close()
        End If

    End Sub

    Private Sub ComboStart_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboStart.SelectedIndexChanged
        ' The current offset read here is overwritten. With the index equal to the hour, index 7
        ' gives 7*60 = 420 minutes, i.e. the logical day starts at 07:00; minutes are always 0.
        Dim ArbeitsZeitbeginn As TimeSpan = MDIForm.UltraCalendarInfo1.LogicalDayOffset
        Dim ArbeitszeitStunde As Integer = Integer.Parse(CStr(ComboStart.SelectedIndex))
        Dim ArbeitszeitMinute As Integer = 0
        ArbeitsZeitbeginn = TimeSpan.FromMinutes((ArbeitszeitStunde * 60) + (ArbeitszeitMinute))

        MDIForm.UltraCalendarInfo1.LogicalDayOffset = ArbeitsZeitbeginn
    End Sub

    Private Sub ComboStunden_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboStunden.SelectedIndexChanged
        Dim ArbeitsZeiten As TimeSpan = MDIForm.UltraCalendarInfo1.LogicalDayDuration
        ' Whole hours only: "10" gives 600 minutes. Integer.Parse throws on non-numeric text. The
        ' value also goes into the bound row as stunden and is saved with the rest.
        Dim ArbeitszeitStunde As Integer = Integer.Parse(ComboStunden.Text)
        Dim ArbeitszeitMinute As Integer = 0
        ArbeitsZeiten = TimeSpan.FromMinutes((ArbeitszeitStunde * 60) + (ArbeitszeitMinute))

        MDIForm.UltraCalendarInfo1.LogicalDayDuration = ArbeitsZeiten
        MDIForm.EinstellungenBindingSource(0)("stunden") = ComboStunden.Text

    End Sub

    Private Sub treTeilnehmer_AfterCheck(sender As Object, e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles treTeilnehmer.AfterCheck
        ' The node key equals the owner key, because Load added nodes with Owner.Key.
        Dim owner As Infragistics.Win.UltraWinSchedule.Owner = MDIForm.UltraCalendarInfo1.Owners(e.TreeNode.Key)
        Dim backColor As Color
        With e.TreeNode.Override.NodeAppearance
            ' IIf evaluates both arguments, so the owner's appearance is read even for invisible
            ' owners; invisible owners get an empty back color.
            backColor = IIf(owner.Visible, owner.WorkingHourTimeSlotAppearance.BackColor, Color.Empty)
            .BackColor = backColor
        End With
        Dim key As Microsoft.Win32.RegistryKey = Nothing
        ' Writes the Boolean as "True"/"False", which Load compares back with True to restore the
        ' check state.
        key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(APP_REGISTRY_PATH & "\Alarmlist")
        If e.TreeNode.CheckedState = CheckState.Checked Then
            key.SetValue(owner.Key, True)
        Else
            key.SetValue(owner.Key, False)
        End If
    End Sub

    Private Sub UltraColor1_ColorChanged(sender As Object, e As EventArgs) Handles UltraColor1.ColorChanged
        ' Applies the color live to both previews and to the bound row; it is persisted only when
        ' EinstellungSpeichern commits.
        MDIForm.EinstellungenBindingSource(0)("GroupFarbe") = UltraColor1.Color.ToArgb
        UltraDayView1.AllDayEventAreaAppearance.BackColor = UltraColor1.Color
        UltraDayView1.Refresh()
        UltraDayView2.AllDayEventAreaAppearance.BackColor = UltraColor1.Color
        UltraDayView2.Refresh()
    End Sub

    Private Sub Reihenfolge_laden()
        ' Laden der Reihenfolge aus der Registry
        Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(APP_REGISTRY_PATH & "\Reihenfolge")
        ' Teil1 shares Teilnehmer itself, and the others get copies. Combos bound to the same list
        ' instance share one current position, so separate lists keep each selection independent.
        Teil1.DataSource = Teilnehmer
        Teil2.DataSource = New ArrayList(Teilnehmer)
        Teil3.DataSource = New ArrayList(Teilnehmer)
        Teil4.DataSource = New ArrayList(Teilnehmer)
        Teil5.DataSource = New ArrayList(Teilnehmer)
        Teil6.DataSource = New ArrayList(Teilnehmer)

        ' The registry values "1" to "6" hold owner keys written by EinstellungSpeichern; each is
        ' resolved back to a display name.
        Teil1.Text = MDIForm.UltraCalendarInfo1.Owners.Item(key.GetValue(1)).Name()
        Teil2.Text = MDIForm.UltraCalendarInfo1.Owners.Item(key.GetValue(2)).Name
        Teil3.Text = MDIForm.UltraCalendarInfo1.Owners.Item(key.GetValue(3)).Name
        Teil4.Text = MDIForm.UltraCalendarInfo1.Owners.Item(key.GetValue(4)).Name
        Teil5.Text = MDIForm.UltraCalendarInfo1.Owners.Item(key.GetValue(5)).Name
        Teil6.Text = MDIForm.UltraCalendarInfo1.Owners.Item(key.GetValue(6)).Name
    End Sub
    ''' <summary>
    ''' Linear search by display name. With duplicate names the first owner in calendar order wins;
    ''' no match returns the unbekannt resource text.
    ''' </summary>
    Public Function GibOwner(ByVal name As String) As String
        For Each owner As Infragistics.Win.UltraWinSchedule.Owner In MDIForm.UltraCalendarInfo1.Owners
            If owner.Name = name Then
                Return owner.Key
            End If
        Next
        Return My.Resources.unbekannt
    End Function

    Private Sub UltraTabControl1_SelectedTabChanged(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged
        ' Tabs 1 to 3 get the narrow layout, tab 0 and tabs 4 and up the wide one.
        If e.Tab.Index > 0 And e.Tab.Index < 4 Then
            Size = New Drawing.Size(743, 504)
            UltraTabControl1.Size = New Drawing.Size(707, 417)
        Else
            Size = New Drawing.Size(1150, 504)
            UltraTabControl1.Size = New Drawing.Size(1111, 417)
        End If
    End Sub

    Private Sub Button2_Click_1(sender As System.Object, e As System.EventArgs) Handles Button2.Click

        ' Both entries must match. Only the hash from PasswortHash is kept in _Passwort and in the
        ' blob.
        If Pass1.Text = Pass2.Text Then
            _Passwort = PasswortHash(Pass1.Text)
            _Benutzer = TextBoxBenutzer.Text
            ' Reads and writes the blob through the binding source row; EndEdit/Update below also
            ' commit any other pending values the handlers put into that row.
            Dim Einstellungeninfo As EinstellungenInfo = CType(wandler.ByteArrayToObject(MDIForm.EinstellungenBindingSource(0)("alledaten")), EinstellungenInfo)
            Einstellungeninfo.Passwort = _Passwort
            Einstellungeninfo.Benutzer = _Benutzer
            Einstellungeninfo.Anmeldung = CheckBoxAnmeldung.Checked
            Einstellungeninfo.SynTime = (CInt(ComboBoxSyn.Text)) * 1000
            MDIForm.EinstellungenBindingSource(0)("alledaten") = wandler.ObjectToByteArray(Einstellungeninfo)

            MessageBox.Show(My.Resources.Pass1, My.Resources.Pass2)
            MDIForm.EinstellungenBindingSource.EndEdit()
            MDIForm.EinstellungenTableAdapter.Update(MDIForm.TerminplanerDataSet.Einstellungen)
            Me.Close()
        Else
            MessageBox.Show(My.Resources.Pass3, My.Resources.Pass4, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' On a mismatch both fields are cleared and the dialog stays open.
            Pass1.Text = ""
            Pass2.Text = ""
        End If

    End Sub

    Private Sub Userzahl_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Userzahl.SelectedIndexChanged
        ' Applies the count live to the main day view, the main timeline and both previews; the
        ' registry value is written only on save.
        MDIForm.UltraDayView1.PreferredInViewColumnCount = CInt(Userzahl.Text)
        MDIForm.UltraDayView1.PreferredInViewGroupCount = CInt(Userzahl.Text)
        MDIForm.UltraTimelineView2.MaximumOwnersInView = CInt(Userzahl.Text)
        UltraDayView1.PreferredInViewColumnCount = CInt(Userzahl.Text)
        UltraDayView1.PreferredInViewGroupCount = CInt(Userzahl.Text)
        UltraDayView2.PreferredInViewColumnCount = CInt(Userzahl.Text)
        UltraDayView2.PreferredInViewGroupCount = CInt(Userzahl.Text)
    End Sub

    Private Sub CheckGooglesyn_CheckedChanged(sender As Object, e As EventArgs) Handles CheckGooglesyn.CheckedChanged
        ' Shows or hides the Google fields. When switched off, status bar panel 3 is also cleared.
        If CheckGooglesyn.Checked Then
            TextBoxGoogleBenutzer.Visible = True
            LabelGoogle.Visible = True
            LabelInfo.Visible = True
            ButtonTest.Visible = True
            LabelInfo1.Visible = True
            GoogleJaNein = True
        Else

            TextBoxGoogleBenutzer.Visible = False
            LabelGoogle.Visible = False
            LabelInfo.Visible = False
            ButtonTest.Visible = False
            LabelInfo1.Visible = False
            GoogleJaNein = False
            MDIForm.StatusBar1.Panels(3).Text = ""
            MDIForm.StatusBar1.Panels(3).Icon = Nothing
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonTest.Click

        ' Each click replaces MDIForm._Google with a new instance bound to the shared calendar;
        ' the flag is set before GoogleVerbindung runs.
        MDIForm._Google = New GoogleSyn.GoogleSynchon(MDIForm.UltraCalendarInfo1)
        MDIForm._Google.kommtvonEinstellungen = True

        MDIForm._Google.GoogleVerbindung()
    End Sub

    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
        ' Shows a hint for entering the server name by hand when the search does not list it.
        Dim messageBoxInfo As New UltraMessageBoxInfo()
        messageBoxInfo.Caption = "Ihr SQL-Server fehlt?"
        messageBoxInfo.Buttons = MessageBoxButtons.OK
        messageBoxInfo.Header = "Wenn Ihr SQL-Server nicht automatisch angezeigt wird"
        messageBoxInfo.TextFormatted = " <span style='font-weight:bold;'> Dann tragen Sie diesen selbst ein!</span>"
        messageBoxInfo.Icon = MessageBoxIcon.Information
        messageBoxInfo.ButtonAlignment = Infragistics.Win.HAlign.Center
        messageBoxInfo.DefaultButton = MessageBoxDefaultButton.Button1
        messageBoxInfo.Style = MessageBoxStyle.Vista
        messageBoxInfo.FooterAppearance.Image = My.Resources.ComAddInsDialog
        Dim result As DialogResult = UltraMessageBoxManager1.ShowMessageBox(messageBoxInfo)
    End Sub

    ''' <summary>
    ''' GetDataSources returns ServerName in column 0 and InstanceName in column 1. A named instance
    ''' gives "server\instance", otherwise only the server. Clearing first also removes the search
    ''' placeholder.
    ''' </summary>
    Private Sub DisplayData(ByVal table As DataTable)

        ComboSQL.Items.Clear()

        For Each row As DataRow In table.Rows

            ' Add each row's display name to the combo box.
            If Len(row(1)) > 1 Then

                ComboSQL.Items.Add(row(0) & "\" & row(1))
            Else
                ComboSQL.Items.Add(row(0))
            End If

        Next

    End Sub
    Private Sub ComboSQL_DropDown(sender As Object, e As EventArgs) Handles ComboSQL.DropDown
        ' The placeholder is selected and DoEvents repaints it, so the text shows while
        ' GetDataSources blocks during the network search.
        ComboSQL.Items.Add("Sql-Server werden gesucht....")
        ComboSQL.SelectedIndex = 0
        Application.DoEvents()

        Dim instance As SqlDataSourceEnumerator = SqlDataSourceEnumerator.Instance

        ' Retrieve all available servers to populate the combo box.

        Dim table As DataTable = instance.GetDataSources()

        ' Display the contents of the table.

        DisplayData(table)

    End Sub
    ''' <summary>
    ''' Loads the chosen table only to learn its column names, then rebuilds 18 combo boxes named
    ''' Combo0 to Combo17. ButtonSQLSave and the restore below address them by these names in a
    ''' fixed field order.
    ''' </summary>
    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        GroupAdr.Visible = True

        ' Combo k is placed at y = 15 + 20k, e.g. Combo17 at 355.
        Dim y As Integer = 15
        Dim con1 As MySqlConnection
        Dim cmd As MySqlCommand
        Dim da As MySqlDataAdapter
        Dim strSQL As String
        Dim dt As DataTable

        If Nummer = "LIZENZNUMMER-PLATZHALTER" Then
            cmd = New MySqlCommand
            da = New MySqlDataAdapter
            dt = New DataTable
            con1 = New MySqlConnection()
            ' MySQL branch. The table name is quoted with backticks, with embedded backticks
            ' doubled. On an error the message is shown, Finally closes the connection, and the
            ' method exits before the combos are rebuilt.
            con1.ConnectionString = "server=" & ComboSQL.Text & "; User ID=" & UsernameTextBox.Text & ";Password=" & PasswordTextBox.Text & "; Database=" & ComboDatenbank.Text & ";"
            Try
                con1.Open()
                DS = New DataSet
                strSQL = "select * from `" & ComboAdressen.Text.Replace("`", "``") & "`;"
                cmd.Connection = con1
                cmd.CommandText = strSQL
                da.SelectCommand = cmd
                da.Fill(DS)
            Catch ex As Exception
                MessageBox.Show(ex.Message.ToString)
                Exit Sub
            Finally
                con1.Close()
            End Try
        Else
            ' SQL Server branch. A new connection is built only when SQLJANEIN is set; otherwise
            ' the one left by ComboAdressen_DropDown is used. The table name is bracket-quoted,
            ' with "]" doubled.
            If SQLJANEIN Then
                cn = New OleDb.OleDbConnection
                cn.ConnectionString = "Provider=SQLOLEDB;Data Source=" & ComboSQL.Text & ";User ID=" & UsernameTextBox.Text & ";Password=" & PasswordTextBox.Text & ";Initial Catalog=" & ComboDatenbank.Text
            End If

            Dim cn1 As OleDb.OleDbConnection = cn
            Dim da1 As New OleDb.OleDbDataAdapter("select * from [" & ComboAdressen.Text.Replace("]", "]]") & "]", cn1)
            DS = New DataSet
            ' Fill opens a closed connection itself and closes it again afterwards.
            da1.Fill(DS)
            cn1.Close()

        End If

        ' ToList takes a snapshot, because removing from the live Controls collection while
        ' enumerating it would break the loop. Only exact ComboBox instances are removed, so
        ' labels stay.
        For Each element As Object In AdrFelder.Controls.Cast(Of Control)().ToList()
            If element.GetType() Is GetType(ComboBox) Then

                AdrFelder.Controls.Remove(element)

            End If
        Next

        For index As Integer = 0 To 17
            Dim Combo As New ComboBox
            Combo.Location = New Point(144, y)
            Combo.Size = New Point(261, 21)
            Combo.Name = "Combo" & index
            ' Every combo offers the same column list; Caption equals the column name unless it
            ' was set otherwise.
            For z As Integer = 0 To DS.Tables(0).Columns.Count - 1
                Combo.Items.Add(DS.Tables(0).Columns(z).Caption)
            Next
            AdrFelder.Controls.Add(Combo)
            y = y + 20
        Next
        ' Restores each field's column from MySQLPfade.res; the keys are the same ones
        ' ButtonSQLSave writes for Combo0 to Combo17.
        If SQLJANEIN Then
            Dim info As New System.IO.FileInfo(MDIForm.DatenbankPfad)
            Dim Pfad As String = info.Directory.ToString()
            Dim appData1 As New System.Resources.ResourceReader(Pfad & "\MySQLPfade.res")
            Dim de As IDictionaryEnumerator = appData1.GetEnumerator()
            While de.MoveNext()
                Select Case de.Key
                    Case "ID"
                        AdrFelder.Controls("Combo0").Text = de.Value.ToString
                    Case "Anrede"
                        AdrFelder.Controls("Combo1").Text = de.Value.ToString
                    Case "Firma"
                        AdrFelder.Controls("Combo2").Text = de.Value.ToString
                    Case "Vorname"
                        AdrFelder.Controls("Combo3").Text = de.Value.ToString
                    Case "Nachname"
                        AdrFelder.Controls("Combo4").Text = de.Value.ToString
                    Case "Strasse"
                        AdrFelder.Controls("Combo5").Text = de.Value.ToString
                    Case "PLZ"
                        AdrFelder.Controls("Combo6").Text = de.Value.ToString
                    Case "Ort"
                        AdrFelder.Controls("Combo7").Text = de.Value.ToString
                    Case "TelefonZ"
                        AdrFelder.Controls("Combo8").Text = de.Value.ToString
                    Case "TelefonD"
                        AdrFelder.Controls("Combo9").Text = de.Value.ToString
                    Case "Mobil"
                        AdrFelder.Controls("Combo10").Text = de.Value.ToString
                    Case "Fax"
                        AdrFelder.Controls("Combo11").Text = de.Value.ToString
                    Case "EMail"
                        AdrFelder.Controls("Combo12").Text = de.Value.ToString
                    Case "www"
                        AdrFelder.Controls("Combo13").Text = de.Value.ToString
                    Case "Rubrik"
                        AdrFelder.Controls("Combo14").Text = de.Value.ToString
                    Case "Anmerkung"
                        AdrFelder.Controls("Combo15").Text = de.Value.ToString
                    Case "Datum"
                        AdrFelder.Controls("Combo16").Text = de.Value.ToString
                    Case "KDNR"
                        AdrFelder.Controls("Combo17").Text = de.Value.ToString


                End Select
            End While

            appData1.Close()

        End If
    End Sub


    Private Sub ComboDatenbank_DropDown(sender As Object, e As EventArgs) Handles ComboDatenbank.DropDown
        ' Placeholder plus DoEvents keeps the UI showing progress while the server is queried.
        ComboDatenbank.Items.Add("Sql-Datenbanken werden gesucht....")
        ComboDatenbank.SelectedIndex = 0
        Application.DoEvents()

        Try

            If Nummer = "LIZENZNUMMER-PLATZHALTER" Then
                Dim cmd As New MySqlCommand
                Dim da As New MySqlDataAdapter
                Dim DS As New DataSet
                Dim strSQL As String
                Dim dt As New DataTable
                Dim con As New MySqlConnection()
                ' MySQL branch. "Show Databases" returns a column named "Database", which becomes
                ' the display member of the bound table.
                con.ConnectionString = "server=" & ComboSQL.Text & "; User ID=" & UsernameTextBox.Text & ";Password=" & PasswordTextBox.Text & ";"
                con.Open()
                strSQL = "Show Databases;"
                cmd.Connection = con
                cmd.CommandText = strSQL
                da.SelectCommand = cmd
                da.Fill(dt)


                ComboDatenbank.DataSource = dt
                ComboDatenbank.DisplayMember = "Database"


                con.Close()

            Else

                ' Connects to master so the login works before a database is chosen; sp_databases
                ' then lists the databases in column Database_Name.
                SQLVerbindung = "Data Source=" & ComboSQL.Text & ";Initial Catalog=Master;Persist Security Info=True;User ID=" & UsernameTextBox.Text & ";Password=" & PasswordTextBox.Text

                con = New SqlConnection(SQLVerbindung)
                con.Open()

                Dim cmd As New SqlCommand("sp_databases", con)
                cmd.CommandType = CommandType.StoredProcedure

                ComboDatenbank.Items.Clear()

                Dim r As SqlDataReader = cmd.ExecuteReader()

                If r.HasRows Then

                    While r.Read()

                        ComboDatenbank.Items.Add(r("Database_Name"))

                    End While

                End If

                con.Close()
            End If

        Catch ex As Exception

            ' Any connection or query error is only shown; the list keeps whatever it had.
            MessageBox.Show(ex.Message.ToString)

        Finally
            ' Closes the SqlConnection field again; Close on an already closed connection has no
            ' effect.
            If con IsNot Nothing Then con.Close()
        End Try


    End Sub


    Private Sub ComboAdressen_DropDown(sender As Object, e As EventArgs) Handles ComboAdressen.DropDown
        ComboAdressen.Items.Add("Tabellen werden geladen....")
        ComboAdressen.SelectedIndex = 0
        Application.DoEvents()
        ' MySQL branch. Table names come from INFORMATION_SCHEMA.COLUMNS for the chosen schema,
        ' passed as a parameter; DISTINCT removes the one-row-per-column repeats. This branch has
        ' no Try, so errors propagate.
        If Nummer = "LIZENZNUMMER-PLATZHALTER" Then
            Dim cmd As New MySqlCommand
            Dim da As New MySqlDataAdapter
            Dim DS As New DataSet
            Dim strSQL As String
            Dim dt As New DataTable
            Dim con As New MySqlConnection()
            con.ConnectionString = "server=" & ComboSQL.Text & "; User ID=" & UsernameTextBox.Text & ";Password=" & PasswordTextBox.Text & "; Database=" & ComboDatenbank.Text & ";"
            con.Open()
            strSQL = "SELECT DISTINCT TABLE_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE  TABLE_SCHEMA=@schema;"
            cmd.Connection = con
            cmd.CommandText = strSQL
            cmd.Parameters.AddWithValue("@schema", ComboDatenbank.Text)
            da.SelectCommand = cmd
            da.Fill(dt)
            ComboAdressen.DataSource = dt
            ComboAdressen.DisplayMember = "TABLE_NAME"


            con.Close()

        Else
            ' The connection is kept in the cn field for OK_Click. The restriction array is
            ' catalog, schema, table and type, so only base tables of type "TABLE" are listed.
            cn = New OleDb.OleDbConnection
            cn.ConnectionString = "Provider=SQLOLEDB;Data Source=" & ComboSQL.Text & ";User ID=" & UsernameTextBox.Text & ";Password=" & PasswordTextBox.Text & ";Initial Catalog=" & ComboDatenbank.Text
            Try
                cn.Open()
                Dim schemaTable As DataTable = cn.GetOleDbSchemaTable(Data.OleDb.OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})

                For CADD As Integer = 0 To (schemaTable.Rows.Count - 1)
                    ComboAdressen.Items.Add(schemaTable.Rows(CADD).Item("TABLE_NAME").ToString)
                Next
            Catch ex As Exception
                MessageBox.Show(ex.Message.ToString)
            Finally
                cn.Close()
            End Try
        End If
    End Sub

    Private Sub ComboAdressen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboAdressen.SelectedIndexChanged
        ' A table must be chosen before OK can load its columns.
        OK.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes the server, login, database, table and the 18 field-to-column assignments next to the
    ''' database file, always with SQLJANEIN "True". OK_Click must have created Combo0 to Combo17
    ''' first, otherwise the Controls lookup returns Nothing and .Text throws.
    ''' </summary>
    Private Sub ButtonSQLSave_Click(sender As Object, e As EventArgs) Handles ButtonSQLSave.Click
        Dim info As New System.IO.FileInfo(MDIForm.DatenbankPfad)
        Dim Pfad As String = info.Directory.ToString()
        Dim appData As New System.Resources.ResourceWriter(Pfad & "\MySQLPfade.res")
        appData.AddResource("SQLJANEIN", "True")
        appData.AddResource("ComboSQL", ComboSQL.Text)
        appData.AddResource("Benutzer", UsernameTextBox.Text)
        appData.AddResource("Passwort", PasswordTextBox.Text)
        appData.AddResource("Datenbank", ComboDatenbank.Text)
        appData.AddResource("Adressen", ComboAdressen.Text)
        appData.AddResource("ID", AdrFelder.Controls("Combo0").Text)
        appData.AddResource("Anrede", AdrFelder.Controls("Combo1").Text)
        appData.AddResource("Firma", AdrFelder.Controls("Combo2").Text)
        appData.AddResource("Vorname", AdrFelder.Controls("Combo3").Text)
        appData.AddResource("Nachname", AdrFelder.Controls("Combo4").Text)
        appData.AddResource("Strasse", AdrFelder.Controls("Combo5").Text)
        appData.AddResource("PLZ", AdrFelder.Controls("Combo6").Text)
        appData.AddResource("Ort", AdrFelder.Controls("Combo7").Text)
        appData.AddResource("TelefonZ", AdrFelder.Controls("Combo8").Text)
        appData.AddResource("TelefonD", AdrFelder.Controls("Combo9").Text)
        appData.AddResource("Mobil", AdrFelder.Controls("Combo10").Text)
        appData.AddResource("Fax", AdrFelder.Controls("Combo11").Text)
        appData.AddResource("EMail", AdrFelder.Controls("Combo12").Text)
        appData.AddResource("www", AdrFelder.Controls("Combo13").Text)
        appData.AddResource("Rubrik", AdrFelder.Controls("Combo14").Text)
        appData.AddResource("Anmerkung", AdrFelder.Controls("Combo15").Text)
        appData.AddResource("Datum", AdrFelder.Controls("Combo16").Text)
        appData.AddResource("KDNR", AdrFelder.Controls("Combo17").Text)

        appData.Close()
        ' The button hides after saving and is not shown again anywhere here.
        ButtonSQLSave.Visible = False

    End Sub

    Private Sub CheckBoxAnmeldung_CheckStateChanged(sender As Object, e As EventArgs) Handles CheckBoxAnmeldung.CheckStateChanged
        ' Only unchecking matters, and only while Anmeldung is on. Without login the box is
        ' re-checked, which raises this event again with Checked True, so no branch runs. With
        ' login the change is allowed and a restart notice is shown.
        If Anmeldung = True And CheckBoxAnmeldung.Checked = False And _ichbinAngemeldet = False Then
            MessageBox.Show("Um diese Option zu ändern, müssen Sie Sich erst anmelden!", "Anmeldung erforderlich", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CheckBoxAnmeldung.Checked = True
        ElseIf Anmeldung = True And CheckBoxAnmeldung.Checked = False And _ichbinAngemeldet = True Then
            MessageBox.Show("Um diese Änderung wirksam werden zu lassen, müssen Sie den terminplaner neu starten.", "Neustart erforderlich", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub CheckBoxFarbverlauf_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxFarbverlauf.CheckedChanged
        Dim key As Microsoft.Win32.RegistryKey = Nothing
        key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(APP_REGISTRY_PATH & "\Ansicht")
        ' Stored as the text "True"/"False", which Load compares as a string.
        key.SetValue("Farbverlauf", CheckBoxFarbverlauf.Checked)
        UltraDayView1.Refresh()
        UltraDayView2.Refresh()
    End Sub
End Class
