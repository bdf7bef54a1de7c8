' Stand-in for DevExpress.XtraScheduler.UI (DevExpress WinForms, not to be had here): the scheduler's editors, its
' ribbon page and groups, and the command items that the SchedulerBarController makes act on its SchedulerControl.
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraScheduler.UI

    '------------------------------------------------------------ editors

    Public Class RepositoryItemDuration
        Inherits RepositoryItemComboBox
        ''' <summary>
        ''' This class only holds these settings and puts no durations into the list, whereas the
        ''' DevExpress duration editor offers a ready list of standard durations.
        ''' </summary>
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
        Public Property DisabledStateText As String
        Public Property ShowEmptyItem As Boolean
        Public Property ValidateOnEnterKey As Boolean
    End Class

    ''' <summary>Settings of a participant box: the resources of Storage, with "(Alle)" first.</summary>
    Public Class RepositoryItemAppointmentResource
        Inherits RepositoryItemComboBox
        Public Property DropDownItemHeight As Integer
        Public Property PopupSizeable As Boolean
        Public Property SchedulerControl As SchedulerControl
        Public Property Storage As SchedulerDataStorage
        ''' <summary>Raised with the editor as sender when the user chose another participant.</summary>
        Public Shadows Event EditValueChanged As EventHandler
        Friend Sub RaiseEditValueChanged(edit As Object)
            RaiseEvent EditValueChanged(edit, EventArgs.Empty)
        End Sub
        Public Function CreateEditor() As AppointmentResourceEdit
            AppointmentResourceEdit.Pending = Me
            Try
                Return New AppointmentResourceEdit()
            Finally
                AppointmentResourceEdit.Pending = Nothing
            End Try
        End Function
    End Class

    Public Class AppointmentResourceEdit
        Inherits ComboBoxEdit
        <ThreadStatic> Friend Shared Pending As RepositoryItemAppointmentResource
        Public Sub New()
            AddHandler Combo.DropDown, Sub() FillResources()
            FillResources()
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return If(Pending, New RepositoryItemAppointmentResource())
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemAppointmentResource
            Get
                Return CType(MyBase.Properties, RepositoryItemAppointmentResource)
            End Get
        End Property
        Private Sub FillResources()
            Dim sel = SelectedItem
            Properties.Items.Clear()
            Properties.Items.Add("(Alle)")
            Dim st = If(Properties.Storage, If(Properties.SchedulerControl Is Nothing, Nothing, Properties.SchedulerControl.DataStorage))
            If st IsNot Nothing Then
                For Each r In st.Resources.AllResources()
                    Properties.Items.Add(r)
                Next
            End If
            If sel IsNot Nothing Then SelectedItem = Properties.Items.FirstOrDefault(Function(i) i.ToString() = sel.ToString())
        End Sub
        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            Properties.RaiseEditValueChanged(Me)
        End Sub
        ''' <summary>The id of the chosen resource, EmptyResourceId.Id for "(Alle)".</summary>
        Public ReadOnly Property ResourceId As Object
            Get
                Dim r = TryCast(SelectedItem, Resource)
                Return If(r Is Nothing, EmptyResourceId.Id, r.Id)
            End Get
        End Property
    End Class

    ''' <summary>A box listing the labels (or statuses) of Storage; BeforePopup is raised before it opens.</summary>
    Public Class AppointmentLabelEdit
        Inherits ComboBoxEdit
        Private _storage As SchedulerDataStorage
        Public Event BeforePopup As EventHandler
        Public Sub New()
            AddHandler Combo.DropDown, Sub()
                                           RaiseEvent BeforePopup(Me, EventArgs.Empty)
                                           RefreshEditValue()
                                       End Sub
        End Sub
        Public Property Storage As SchedulerDataStorage
            Get
                Return _storage
            End Get
            Set(value As SchedulerDataStorage)
                _storage = value
                RefreshEditValue()
            End Set
        End Property
        Protected Overridable Function Entries() As IEnumerable(Of AppointmentLabel)
            Return _storage.Labels.Items
        End Function
        ''' <summary>Reads the entries from the storage again, keeping the chosen position.</summary>
        Public Sub RefreshEditValue()
            Dim index = SelectedIndex
            Properties.Items.Clear()
            If _storage Is Nothing Then Return
            For Each l In Entries()
                ' Each entry is the display name alone, with no colour swatch beside it as the
                ' DevExpress label and status boxes draw.
                Properties.Items.Add(l.DisplayName)
            Next
            If index < Properties.Items.Count Then SelectedIndex = index
        End Sub
    End Class

    Public Class AppointmentStatusEdit
        Inherits AppointmentLabelEdit
        Protected Overrides Function Entries() As IEnumerable(Of AppointmentLabel)
            Return Storage.Statuses.Items.Cast(Of AppointmentLabel)()
        End Function
    End Class

    '------------------------------------------------------------ ribbon page and groups

    Public Class HomeRibbonPage
        Inherits RibbonPage
        Public Sub New()
            ' The caption is fixed German text here, as on the groups below; in DevExpress these
            ' pages and groups take their captions from the scheduler's localizer.
            Text = "Start"
        End Sub
    End Class
    Public Class AppointmentRibbonPageGroup
        Inherits RibbonPageGroup
        Public Sub New()
            Text = "Termin"
        End Sub
    End Class
    Public Class NavigatorRibbonPageGroup
        Inherits RibbonPageGroup
        Public Sub New()
            Text = "Navigation"
        End Sub
    End Class
    Public Class OptionsRibbonPageGroup
        Inherits RibbonPageGroup
        Public Sub New()
            Text = "Optionen"
        End Sub
    End Class
    Public Class ArrangeRibbonPageGroup
        Inherits RibbonPageGroup
        Public Sub New()
            Text = "Ansicht"
        End Sub
    End Class
    Public Class GroupByRibbonPageGroup
        Inherits RibbonPageGroup
        Public Sub New()
            Text = "Gruppieren"
        End Sub
    End Class

    '------------------------------------------------------------ command items (the controller gives them their work)

    Public Class OpenScheduleItem : Inherits BarButtonItem : End Class
    Public Class SaveScheduleItem : Inherits BarButtonItem : End Class
    Public Class PrintPreviewItem : Inherits BarButtonItem : End Class
    Public Class PrintItem : Inherits BarButtonItem : End Class
    Public Class PrintPageSetupItem : Inherits BarButtonItem : End Class
    Public Class NewAppointmentItem : Inherits BarButtonItem : End Class
    Public Class NavigateViewBackwardItem : Inherits BarButtonItem : End Class
    Public Class NavigateViewForwardItem : Inherits BarButtonItem : End Class
    Public Class GotoTodayItem : Inherits BarButtonItem : End Class
    Public Class ViewZoomInItem : Inherits BarButtonItem : End Class
    Public Class ViewZoomOutItem : Inherits BarButtonItem : End Class
    Public Class SwitchToDayViewItem : Inherits BarCheckItem : End Class
    Public Class SwitchToWorkWeekViewItem : Inherits BarCheckItem : End Class
    Public Class SwitchToWeekViewItem : Inherits BarCheckItem : End Class
    Public Class SwitchToMonthViewItem : Inherits BarCheckItem : End Class
    Public Class SwitchToGanttViewItem : Inherits BarCheckItem : End Class
    Public Class SwitchToAgendaViewItem : Inherits BarCheckItem : End Class
    Public Class GroupByDateItem : Inherits BarCheckItem : End Class
    Public Class GroupByResourceItem : Inherits BarCheckItem : End Class
    Public Class SwitchTimeScalesItem : Inherits BarButtonItem : End Class
    Public Class SwitchTimeScalesCaptionItem : Inherits BarCheckItem : End Class
    Public Class SwitchCompressWeekendItem : Inherits BarCheckItem : End Class
    Public Class SwitchShowWorkTimeOnlyItem : Inherits BarCheckItem : End Class
    Public Class SwitchCellsAutoHeightItem : Inherits BarCheckItem : End Class
    Public Class ChangeSnapToCellsUIItem : Inherits BarCheckItem : End Class
    Public Class EditAppointmentQueryItem : Inherits BarSubItem : End Class
    Public Class EditOccurrenceUICommandItem : Inherits BarButtonItem : End Class
    Public Class EditSeriesUICommandItem : Inherits BarButtonItem : End Class
    Public Class DeleteAppointmentsItem : Inherits BarSubItem : End Class
    Public Class DeleteOccurrenceItem : Inherits BarButtonItem : End Class
    Public Class DeleteSeriesItem : Inherits BarButtonItem : End Class
    Public Class SplitAppointmentItem : Inherits BarButtonItem : End Class
    Public Class ChangeAppointmentStatusItem : Inherits BarButtonItem : End Class
    Public Class ChangeAppointmentLabelItem : Inherits BarButtonItem : End Class
    Public Class ToggleRecurrenceItem : Inherits BarCheckItem : End Class
    Public Class ChangeAppointmentReminderItem : Inherits BarEditItem : End Class

    Public Class SchedulerBarItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of BarItem)
        Friend Owner As SchedulerBarController
        Protected Overrides Sub InsertItem(index As Integer, item As BarItem)
            MyBase.InsertItem(index, item)
            Owner.Attach(item)
        End Sub
    End Class

    ''' <summary>Makes its command items act on Control: new appointment, navigation, views, time scale, labels, statuses, reminders, print.</summary>
    Public Class SchedulerBarController
        Inherits Component
        Implements ISupportInitialize
        Private _control As SchedulerControl
        Private _updating As Boolean
        Private Shared ReadOnly Captions As New Dictionary(Of Type, String) From {
            {GetType(OpenScheduleItem), "Öffnen"}, {GetType(SaveScheduleItem), "Speichern"}, {GetType(PrintPreviewItem), "Druckvorschau"},
            {GetType(PrintItem), "Drucken"}, {GetType(PrintPageSetupItem), "Seite einrichten"}, {GetType(NewAppointmentItem), "Neuer Termin"},
            {GetType(NavigateViewBackwardItem), "Zurück"}, {GetType(NavigateViewForwardItem), "Vor"}, {GetType(GotoTodayItem), "Heute"},
            {GetType(ViewZoomInItem), "Vergrößern"}, {GetType(ViewZoomOutItem), "Verkleinern"}, {GetType(SwitchToDayViewItem), "Tag"},
            {GetType(SwitchToWorkWeekViewItem), "Arbeitswoche"}, {GetType(SwitchToWeekViewItem), "Woche"}, {GetType(SwitchToMonthViewItem), "Monat"},
            {GetType(SwitchToGanttViewItem), "Gantt"}, {GetType(SwitchToAgendaViewItem), "Agenda"}, {GetType(GroupByDateItem), "Nach Datum"},
            {GetType(GroupByResourceItem), "Nach Teilnehmer"}, {GetType(SwitchTimeScalesItem), "Zeitskala"}, {GetType(EditAppointmentQueryItem), "Öffnen"},
            {GetType(EditOccurrenceUICommandItem), "Diesen Termin"}, {GetType(EditSeriesUICommandItem), "Die Serie"}, {GetType(DeleteAppointmentsItem), "Löschen"},
            {GetType(DeleteOccurrenceItem), "Diesen Termin"}, {GetType(DeleteSeriesItem), "Die Serie"}, {GetType(ChangeAppointmentStatusItem), "Anzeigen als"},
            {GetType(ChangeAppointmentLabelItem), "Terminart"}, {GetType(ToggleRecurrenceItem), "Serie"}, {GetType(ChangeAppointmentReminderItem), "Erinnerung"}}

        Public Sub New()
            BarItems = New SchedulerBarItemCollection With {.Owner = Me}
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property BarItems As SchedulerBarItemCollection

        Public Property Control As SchedulerControl
            Get
                Return _control
            End Get
            Set(value As SchedulerControl)
                If _control IsNot Nothing Then RemoveHandler _control.ActiveViewChanged, AddressOf UpdateChecks
                _control = value
                If _control IsNot Nothing Then AddHandler _control.ActiveViewChanged, AddressOf UpdateChecks
                UpdateChecks(Nothing, Nothing)
            End Set
        End Property

        Friend Sub Attach(item As BarItem)
            Dim c As String = Nothing
            ' Only a missing caption is filled in, and no image or enabled state is ever set, so
            ' items stay enabled with no selection; in DevExpress each item takes its caption,
            ' image and enabled state from its scheduler command.
            If item.Caption = "" AndAlso Captions.TryGetValue(item.GetType(), c) Then item.Caption = c
            AddHandler item.ItemClick, AddressOf Item_Click
            Dim edit = TryCast(item, ChangeAppointmentReminderItem)
            If edit IsNot Nothing Then AddHandler edit.EditValueChanged, AddressOf Reminder_Changed
        End Sub

        ''' <summary>Checks the switch item of the active view and the group item of the grouping.</summary>
        Private Sub UpdateChecks(sender As Object, e As EventArgs)
            If _control Is Nothing Then Return
            _updating = True
            Try
                For Each i In BarItems.OfType(Of BarCheckItem)()
                    Dim v = ViewOf(i)
                    If v.HasValue Then i.Checked = (v.Value = _control.ActiveViewType)
                    If TypeOf i Is GroupByDateItem Then i.Checked = _control.GroupType = SchedulerGroupType.Date
                    If TypeOf i Is GroupByResourceItem Then i.Checked = _control.GroupType = SchedulerGroupType.Resource
                Next
            Finally
                _updating = False
            End Try
        End Sub

        Private Shared Function ViewOf(item As BarItem) As SchedulerViewType?
            If TypeOf item Is SwitchToDayViewItem Then Return SchedulerViewType.Day
            If TypeOf item Is SwitchToWorkWeekViewItem Then Return SchedulerViewType.WorkWeek
            If TypeOf item Is SwitchToWeekViewItem Then Return SchedulerViewType.Week
            If TypeOf item Is SwitchToMonthViewItem Then Return SchedulerViewType.Month
            If TypeOf item Is SwitchToGanttViewItem Then Return SchedulerViewType.Gantt
            If TypeOf item Is SwitchToAgendaViewItem Then Return SchedulerViewType.Agenda
            Return Nothing
        End Function

        Private Function Selected() As Appointment
            Dim s = _control.SelectedAppointments
            Return If(s.Count > 0, s(0), Nothing)
        End Function

        Private Sub SetTimeScale(scale As TimeSpan)
            _control.DayView.TimeScale = scale
            _control.WorkWeekView.TimeScale = scale
            _control.FullWeekView.TimeScale = scale
            _control.RefreshLater()
        End Sub

        Private Sub Item_Click(sender As Object, e As ItemClickEventArgs)
            If _control Is Nothing OrElse _updating Then Return
            Dim item = e.Item
            Dim v = ViewOf(item)
            If v.HasValue Then
                _control.ActiveViewType = v.Value
                UpdateChecks(Nothing, Nothing)
                Return
            End If
            Dim apt = Selected()
            ' Open, save, page setup, compress weekend, cells auto height, snap to cells and the
            ' time scale caption item have no case here, so clicking them does nothing, while in
            ' DevExpress each runs its own scheduler command.
            Select Case True
                Case TypeOf item Is NewAppointmentItem : _control.CreateNewAppointment()
                Case TypeOf item Is NavigateViewBackwardItem : _control.Navigate(-1)
                Case TypeOf item Is NavigateViewForwardItem : _control.Navigate(1)
                Case TypeOf item Is GotoTodayItem : _control.GoToToday()
                Case TypeOf item Is ViewZoomInItem
                    ' Halves the day view's step, with 5 minutes as the floor: 30 gives 15 and 5
                    ' stays 5. DevExpress zooming instead moves through the time scales the view
                    ' has enabled.
                    SetTimeScale(TimeSpan.FromMinutes(Math.Max(5, _control.DayView.TimeScale.TotalMinutes / 2)))
                Case TypeOf item Is ViewZoomOutItem
                    SetTimeScale(TimeSpan.FromMinutes(Math.Min(60, _control.DayView.TimeScale.TotalMinutes * 2)))
                Case TypeOf item Is GroupByDateItem
                    _control.GroupType = If(_control.GroupType = SchedulerGroupType.Date, SchedulerGroupType.None, SchedulerGroupType.Date)
                    UpdateChecks(Nothing, Nothing)
                Case TypeOf item Is GroupByResourceItem
                    _control.GroupType = If(_control.GroupType = SchedulerGroupType.Resource, SchedulerGroupType.None, SchedulerGroupType.Resource)
                    UpdateChecks(Nothing, Nothing)
                Case TypeOf item Is SwitchShowWorkTimeOnlyItem
                    _control.DayView.ShowWorkTimeOnly = CType(item, BarCheckItem).Checked
                    _control.WorkWeekView.ShowWorkTimeOnly = CType(item, BarCheckItem).Checked
                Case TypeOf item Is SwitchTimeScalesItem
                    ' A fixed list of minute steps is offered here, rather than the time scales
                    ' the view defines as in DevExpress.
                    Dim menu As New ContextMenuStrip()
                    For Each m In New Integer() {5, 6, 10, 15, 20, 30, 60}
                        Dim minutes = m
                        Dim t As New ToolStripMenuItem(m & " Minuten") With {.Checked = _control.DayView.TimeScale.TotalMinutes = m}
                        AddHandler t.Click, Sub() SetTimeScale(TimeSpan.FromMinutes(minutes))
                        menu.Items.Add(t)
                    Next
                    menu.Show(Cursor.Position)
                Case TypeOf item Is EditOccurrenceUICommandItem
                    If apt IsNot Nothing Then _control.ShowEditAppointmentForm(apt)
                Case TypeOf item Is EditSeriesUICommandItem
                    If apt IsNot Nothing Then _control.ShowEditAppointmentForm(If(apt.RecurrencePattern, apt), apt.IsRecurring)
                Case TypeOf item Is DeleteOccurrenceItem
                    _control.DeleteSelectedAppointments()
                Case TypeOf item Is DeleteSeriesItem
                    If apt IsNot Nothing Then CType(If(apt.RecurrencePattern, apt), Appointment).Delete()
                Case TypeOf item Is ToggleRecurrenceItem
                    If apt IsNot Nothing Then _control.ShowEditAppointmentForm(If(apt.RecurrencePattern, apt), True) Else _control.CreateNewAppointment(False, True)
                    CType(item, BarCheckItem).Checked = False
                Case TypeOf item Is ChangeAppointmentLabelItem, TypeOf item Is ChangeAppointmentStatusItem
                    If apt Is Nothing OrElse _control.DataStorage Is Nothing Then Return
                    Dim isLabel = TypeOf item Is ChangeAppointmentLabelItem
                    Dim entries = If(isLabel, _control.DataStorage.Labels.Items, _control.DataStorage.Statuses.Items.Cast(Of AppointmentLabel)().ToList())
                    Dim menu As New ContextMenuStrip()
                    For Each l In entries
                        Dim id = l.Id
                        Dim t As New ToolStripMenuItem(l.MenuCaption)
                        AddHandler t.Click, Sub()
                                                For Each a In _control.SelectedAppointments
                                                    If isLabel Then a.LabelKey = id Else a.StatusKey = id
                                                Next
                                            End Sub
                        menu.Items.Add(t)
                    Next
                    menu.Show(Cursor.Position)
                Case TypeOf item Is PrintPreviewItem
                    ' Shows the WinForms print preview dialog, where DevExpress opens its own
                    ' print preview window.
                    Using d As New PrintPreviewDialog With {.Document = New DevExpress.XtraScheduler.Reporting.SchedulerControlPrintAdapter(_control).CreatePrintDocument()}
                        d.ShowDialog()
                    End Using
                Case TypeOf item Is PrintItem
                    Using d As New PrintDialog With {.Document = New DevExpress.XtraScheduler.Reporting.SchedulerControlPrintAdapter(_control).CreatePrintDocument(), .UseEXDialog = True}
                        If d.ShowDialog() = DialogResult.OK Then d.Document.Print()
                    End Using
            End Select
        End Sub

        ''' <summary>The reminder box: minutes (or a time span) before the start for the selected appointments; empty removes the reminder.</summary>
        Private Sub Reminder_Changed(sender As Object, e As EventArgs)
            If _control Is Nothing Then Return
            Dim text = Convert.ToString(CType(sender, BarEditItem).EditValue, CultureInfo.CurrentCulture).Trim()
            Dim span As TimeSpan
            Dim minutes As Double
            Dim number = New String(text.TakeWhile(Function(ch) Char.IsDigit(ch)).ToArray())
            If text = "" Then
                span = TimeSpan.MinValue
            ElseIf text.Contains(":") AndAlso TimeSpan.TryParse(text, CultureInfo.CurrentCulture, span) Then
            ElseIf Double.TryParse(number, minutes) Then
                span = TimeSpan.FromMinutes(minutes)
            Else
                Return
            End If
            For Each a In _control.SelectedAppointments
                If span = TimeSpan.MinValue Then
                    a.HasReminder = False
                Else
                    a.HasReminder = True
                    a.Reminder.TimeBeforeStart = span
                End If
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
