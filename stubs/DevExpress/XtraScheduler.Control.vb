' Stand-in for the DevExpress XtraScheduler control (DevExpress WinForms, not to be had here): a plain list of the
' visible period's appointments with the events the project handles, the views' settings, work days and reminders.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.Schedule
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraScheduler.Drawing

Namespace DevExpress.Schedule
    Public MustInherit Class WorkDay
    End Class

    ''' <summary>The weekdays that are work days.</summary>
    Public Class WeekDaysWorkDay
        Inherits WorkDay
        Public Sub New(days As DevExpress.XtraScheduler.WeekDays)
            WeekDays = days
        End Sub
        Public ReadOnly Property WeekDays As DevExpress.XtraScheduler.WeekDays
    End Class

    Public Class Holiday
        Inherits WorkDay
        Public Sub New([date] As Date, displayName As String)
            Me.Date = [date]
            Me.DisplayName = displayName
        End Sub
        Public Property [Date] As Date
        Public Property DisplayName As String
    End Class
End Namespace

Namespace DevExpress.XtraScheduler

    Public Enum SchedulerViewType
        Day = 0
        Week = 1
        Month = 2
        Timeline = 3
        WorkWeek = 4
        FullWeek = 5
        Gantt = 6
        Agenda = 7
        Year = 8
    End Enum

    Public Enum SchedulerGroupType
        None = 0
        [Date] = 1
        Resource = 2
    End Enum

    Public Enum TimeMarkerStyle
        [Default] = 0
        Line = 1
        Marker = 2
        Both = 3
    End Enum

    Public Enum TimeMarkerVisibility
        Never = 0
        Always = 1
        TodayView = 2
    End Enum

    Public Enum PercentCompleteDisplayType
        None = 0
        Number = 1
        BarOnly = 2
        Both = 3
    End Enum

    Public Enum HeaderImageAlign
        Left = 0
        Top = 1
        Right = 2
        Bottom = 3
    End Enum

    Public Enum HeaderImageSizeMode
        Normal = 0
        StretchImage = 1
        CenterImage = 2
        ZoomImage = 3
    End Enum

    Public Enum NavigationButtonVisibility
        [Auto] = 0
        Always = 1
        Never = 2
    End Enum

    Public Enum ResourceNavigatorVisibility
        [Auto] = 0
        Always = 1
        Never = 2
    End Enum

    ''' <summary>Ids of the scheduler's menus and menu items.</summary>
    Public Enum SchedulerMenuItemId
        Custom = 0
        OpenAppointment = 1
        DeleteAppointment = 2
        NewAppointment = 3
        NewAllDayEvent = 4
        NewRecurringAppointment = 5
        NewRecurringEvent = 6
        GotoToday = 7
        AppointmentMenu = 20
        DefaultMenu = 21
        LabelSubMenu = 22
        StatusSubMenu = 23
        SwitchViewMenu = 24
    End Enum

    Public Class TimeInterval
        Public Sub New(start As Date, [end] As Date)
            Me.Start = start
            Me.End = [end]
        End Sub
        Public Property Start As Date
        Public Property [End] As Date
        Public ReadOnly Property Duration As TimeSpan
            Get
                Return [End] - Start
            End Get
        End Property
    End Class

    Public Class TimeOfDayInterval
        Public Sub New()
        End Sub
        Public Sub New(start As TimeSpan, [end] As TimeSpan)
            Me.Start = start
            Me.End = [end]
        End Sub
        Public Property Start As TimeSpan
        Public Property [End] As TimeSpan
    End Class

    Public Class WorkTimeInterval
        Inherits TimeOfDayInterval
        Public Sub New()
        End Sub
        Public Sub New(start As TimeSpan, [end] As TimeSpan)
            MyBase.New(start, [end])
        End Sub
    End Class

    Public Class TimeRuler
        Public Property ShowMinutes As Boolean
        Public Property TimeMarkerVisibility As TimeMarkerVisibility
        Public Property Caption As String = ""
    End Class

    Public Class TimeRulerCollection
        Inherits Collection(Of TimeRuler)
    End Class

    Public Class SchedulerColorSchema
        Public Property Cell As Color
        Public Property CellBorder As Color
        Public Property CellBorderDark As Color
        Public Property CellLight As Color
        Public Property CellLightBorder As Color
        Public Property CellLightBorderDark As Color
    End Class

    Public Class SchedulerColorSchemaCollection
        Inherits Collection(Of SchedulerColorSchema)
    End Class

    ''' <summary>The work days: weekday sets and holidays; a change refreshes the control.</summary>
    Public Class WorkDaysCollection
        Inherits Collection(Of WorkDay)
        Private _updates As Integer
        Friend Event Changed As EventHandler
        Public Overloads Sub Add(days As WeekDays)
            Add(New WeekDaysWorkDay(days))
        End Sub
        Public Sub BeginUpdate()
            _updates += 1
        End Sub
        Public Sub EndUpdate()
            _updates = Math.Max(0, _updates - 1)
            OnChanged()
        End Sub
        Private Sub OnChanged()
            If _updates = 0 Then RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As WorkDay)
            MyBase.InsertItem(index, item)
            OnChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            OnChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            OnChanged()
        End Sub
        ''' <summary>The weekdays marked as work days (Monday to Friday when none is set).</summary>
        Public Function GetWeekDays() As WeekDays
            Dim d As WeekDays = 0
            For Each w In Me.OfType(Of WeekDaysWorkDay)()
                d = d Or w.WeekDays
            Next
            Return If(d = 0, WeekDays.WorkDays, d)
        End Function
        Public Function IsHoliday([date] As Date) As Boolean
            Return Me.OfType(Of Holiday)().Any(Function(h) h.Date.Date = [date].Date)
        End Function
    End Class

    Public Class AppointmentDisplayOptions
        Public Property ShowRecurrence As Boolean
        Public Property ShowSeparator As Boolean
        Public Property ShowReminder As Boolean = True
        Public Property PercentCompleteDisplayType As PercentCompleteDisplayType
    End Class

    '------------------------------------------------------------ views

    Public Class SchedulerViewBase
        Friend Control As SchedulerControl
        Private _resourcesPerPage As Integer
        Friend Sub New(control As SchedulerControl, type As SchedulerViewType, name As String)
            Me.Control = control
            Me.Type = type
            DisplayName = name
            MenuCaption = name
        End Sub
        Public ReadOnly Property Type As SchedulerViewType
        Public Property DisplayName As String
        Public Property MenuCaption As String
        Public Property Enabled As Boolean = True
        Public ReadOnly Property AppointmentDisplayOptions As New AppointmentDisplayOptions
        ''' <summary>
        ''' Setting ResourcesPerPage only schedules a refresh here and the value is never read,
        ''' since the list has no resource columns; in DevExpress it limits how many resources are
        ''' shown side by side.
        ''' </summary>
        Public Property ResourcesPerPage As Integer
            Get
                Return _resourcesPerPage
            End Get
            Set(value As Integer)
                _resourcesPerPage = value
                Control.RefreshLater()
            End Set
        End Property
        ''' <summary>Selects only this appointment, showing its day first when it is outside the visible period.</summary>
        Public Sub SelectAppointment(apt As Appointment)
            Control.SelectAppointment(apt, True)
        End Sub
        Public Sub AddAppointmentSelection(apt As Appointment)
            Control.SelectAppointment(apt, False)
        End Sub
        ''' <summary>
        ''' This stub gives a single TimeInterval, whereas DevExpress's GetVisibleIntervals returns
        ''' a TimeIntervalCollection.
        ''' </summary>
        Public Function GetVisibleIntervals() As TimeInterval
            Return Control.VisibleInterval(Type)
        End Function
    End Class

    Public Class DayView
        Inherits SchedulerViewBase
        Private _timeScale As TimeSpan = TimeSpan.FromMinutes(30)
        Friend Sub New(control As SchedulerControl, type As SchedulerViewType, name As String)
            MyBase.New(control, type, name)
        End Sub
        Public Property TimeScale As TimeSpan
            Get
                Return _timeScale
            End Get
            Set(value As TimeSpan)
                If value > TimeSpan.Zero Then _timeScale = value
            End Set
        End Property
        ''' <summary>
        ''' VisibleTime, ShowWorkTimeOnly, TimeRulers and TimeMarkerStyle are kept but never read in
        ''' this stub, which draws no time grid; in DevExpress they shape the day view's time scale
        ''' area.
        ''' </summary>
        Public Property VisibleTime As New TimeOfDayInterval(TimeSpan.Zero, TimeSpan.FromDays(1))
        Public Property WorkTime As New WorkTimeInterval(TimeSpan.FromHours(8), TimeSpan.FromHours(17))
        Public Property ShowWorkTimeOnly As Boolean
        Public ReadOnly Property TimeRulers As New TimeRulerCollection
        Public Property TimeMarkerStyle As TimeMarkerStyle
    End Class

    Public Class WorkWeekView
        Inherits DayView
        Friend Sub New(control As SchedulerControl, type As SchedulerViewType, name As String)
            MyBase.New(control, type, name)
        End Sub
    End Class

    Public Class FullWeekView
        Inherits DayView
        Friend Sub New(control As SchedulerControl, type As SchedulerViewType, name As String)
            MyBase.New(control, type, name)
        End Sub
    End Class

    Public Class YearView
        Inherits SchedulerViewBase
        Friend Sub New(control As SchedulerControl, type As SchedulerViewType, name As String)
            MyBase.New(control, type, name)
        End Sub
        Public Property UseOptimizedScrolling As Boolean = True
    End Class

    Public Class SchedulerViewRepository
        Friend Sub New(c As SchedulerControl)
            DayView = New DayView(c, SchedulerViewType.Day, "Tag")
            WorkWeekView = New WorkWeekView(c, SchedulerViewType.WorkWeek, "Arbeitswoche")
            FullWeekView = New FullWeekView(c, SchedulerViewType.FullWeek, "Ganze Woche")
            WeekView = New SchedulerViewBase(c, SchedulerViewType.Week, "Woche")
            MonthView = New SchedulerViewBase(c, SchedulerViewType.Month, "Monat")
            TimelineView = New SchedulerViewBase(c, SchedulerViewType.Timeline, "Zeitachse")
            GanttView = New SchedulerViewBase(c, SchedulerViewType.Gantt, "Gantt")
            AgendaView = New SchedulerViewBase(c, SchedulerViewType.Agenda, "Agenda")
            YearView = New YearView(c, SchedulerViewType.Year, "Jahr")
        End Sub
        Public ReadOnly Property DayView As DayView
        Public ReadOnly Property WorkWeekView As WorkWeekView
        Public ReadOnly Property FullWeekView As FullWeekView
        Public ReadOnly Property WeekView As SchedulerViewBase
        Public ReadOnly Property MonthView As SchedulerViewBase
        Public ReadOnly Property TimelineView As SchedulerViewBase
        Public ReadOnly Property GanttView As SchedulerViewBase
        Public ReadOnly Property AgendaView As SchedulerViewBase
        Public ReadOnly Property YearView As YearView
        Friend Function Of_(t As SchedulerViewType) As SchedulerViewBase
            Select Case t
                Case SchedulerViewType.WorkWeek : Return WorkWeekView
                Case SchedulerViewType.FullWeek : Return FullWeekView
                Case SchedulerViewType.Week : Return WeekView
                Case SchedulerViewType.Month : Return MonthView
                Case SchedulerViewType.Timeline : Return TimelineView
                Case SchedulerViewType.Gantt : Return GanttView
                Case SchedulerViewType.Agenda : Return AgendaView
                Case SchedulerViewType.Year : Return YearView
                Case Else : Return DayView
            End Select
        End Function
    End Class

    '------------------------------------------------------------ options

    Public Class VisibilityOption
        Public Property Visible As Boolean = True
    End Class
    Public Class NavigationButtonOptions
        Public Property Visibility As NavigationButtonVisibility
    End Class
    Public Class ResourceNavigatorOptions
        Public Property Visibility As ResourceNavigatorVisibility
    End Class
    Public Class ResourceHeaderOptions
        Public Property ImageAlign As HeaderImageAlign
        Public Property ImageSize As Size
        Public Property ImageSizeMode As HeaderImageSizeMode
        Public Property RotateCaption As Boolean = True
    End Class
    Public Class SchedulerOptionsView
        Public ReadOnly Property NavigationButtons As New NavigationButtonOptions
        Public ReadOnly Property ResourceHeaders As New ResourceHeaderOptions
        Public Property ShowOnlyResourceAppointments As Boolean
    End Class
    Public Class SchedulerOptionsFlyout
        Public Property SubjectAutoHeight As Boolean
    End Class

    '------------------------------------------------------------ event args

    Public Class AppointmentFormEventArgs
        Inherits EventArgs
        Public Sub New(apt As Appointment, openRecurrenceForm As Boolean)
            Appointment = apt
            Me.OpenRecurrenceForm = openRecurrenceForm
        End Sub
        Public ReadOnly Property Appointment As Appointment
        Public ReadOnly Property OpenRecurrenceForm As Boolean
        Public Property Handled As Boolean
        Public Property DialogResult As DialogResult = DialogResult.None
    End Class

    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs
        Public Sub New(menu As SchedulerPopupMenu)
            Me.Menu = menu
        End Sub
        Public Property Menu As SchedulerPopupMenu
    End Class

    Public Class AppointmentDisplayTextEventArgs
        Inherits EventArgs
        Public Sub New(viewInfo As AppointmentViewInfo, text As String, description As String)
            Me.ViewInfo = viewInfo
            Me.Text = text
            Me.Description = description
        End Sub
        Public ReadOnly Property ViewInfo As AppointmentViewInfo
        Public ReadOnly Property Appointment As Appointment
            Get
                Return ViewInfo.Appointment
            End Get
        End Property
        Public Property Text As String
        Public Property Description As String
    End Class

    Public Class AppointmentImagesEventArgs
        Inherits EventArgs
        Public Sub New(viewInfo As AppointmentViewInfo)
            Me.ViewInfo = viewInfo
        End Sub
        Public ReadOnly Property ViewInfo As AppointmentViewInfo
        Public ReadOnly Property Appointment As Appointment
            Get
                Return ViewInfo.Appointment
            End Get
        End Property
        Public ReadOnly Property ImageInfoList As New AppointmentImageInfoCollection
    End Class

    Public Class CustomizeAppointmentFlyoutEventArgs
        Inherits EventArgs
        Public Sub New(apt As Appointment)
            Appointment = apt
            Subject = apt.Subject
            Location = apt.Location
            Description = apt.Description
            Start = apt.Start
            [End] = apt.End
        End Sub
        Public ReadOnly Property Appointment As Appointment
        Public Property Subject As String
        Public Property Location As String
        Public Property Description As String
        Public Property Start As Date
        Public Property [End] As Date
        Public Property ShowLocation As Boolean = True
        Public Property ShowStartDate As Boolean = True
        Public Property ShowEndDate As Boolean = True
        Public Property ShowReminder As Boolean = True
    End Class

    Public Class CustomDrawObjectEventArgs
        Inherits EventArgs
        Public Sub New(objectInfo As Object, bounds As Rectangle)
            Me.ObjectInfo = objectInfo
            Me.Bounds = bounds
        End Sub
        Public ReadOnly Property ObjectInfo As Object
        Public ReadOnly Property Bounds As Rectangle
        Public Property Handled As Boolean
    End Class

    Public Class ReminderAlertNotification
        Public Sub New(reminder As Reminder, actualAppointment As Appointment)
            Me.Reminder = reminder
            Me.ActualAppointment = actualAppointment
        End Sub
        Public ReadOnly Property Reminder As Reminder
        Public ReadOnly Property ActualAppointment As Appointment
        Public Property Handled As Boolean
        Public Property Ignore As Boolean
    End Class

    Public Class ReminderAlertNotificationCollection
        Inherits Collection(Of ReminderAlertNotification)
    End Class

    Public Class ReminderEventArgs
        Inherits EventArgs
        Public Sub New(alertNotifications As ReminderAlertNotificationCollection)
            Me.AlertNotifications = alertNotifications
        End Sub
        Public ReadOnly Property AlertNotifications As ReminderAlertNotificationCollection
    End Class

    Public Class RemindersFormEventArgs
        Inherits ReminderEventArgs
        Public Sub New(alertNotifications As ReminderAlertNotificationCollection)
            MyBase.New(alertNotifications)
        End Sub
        Public Property Handled As Boolean
    End Class

    '------------------------------------------------------------ menus

    Public Class SchedulerMenuItem
        Inherits DXMenuItem
        Public Sub New(caption As String, click As EventHandler)
            MyBase.New(caption, click)
        End Sub
        Public Sub New(caption As String, click As EventHandler, id As SchedulerMenuItemId)
            MyBase.New(caption, click)
            Me.Id = id
        End Sub
        Public Property Id As SchedulerMenuItemId
    End Class

    Public Class SchedulerPopupMenu
        Inherits DXPopupMenu
        Public Sub New(id As SchedulerMenuItemId, caption As String)
            MyBase.New()
            Me.Id = id
            Me.Caption = caption
        End Sub
        Public Property Id As SchedulerMenuItemId

        Private Shared Function IdOf(m As DXMenuItem) As SchedulerMenuItemId
            If TypeOf m Is SchedulerMenuItem Then Return CType(m, SchedulerMenuItem).Id
            If TypeOf m Is SchedulerPopupMenu Then Return CType(m, SchedulerPopupMenu).Id
            Return SchedulerMenuItemId.Custom
        End Function

        Public Function GetMenuItemById(id As SchedulerMenuItemId) As DXMenuItem
            For Each m In Items
                If IdOf(m) = id Then Return m
                Dim s = TryCast(m, SchedulerPopupMenu)
                If s IsNot Nothing Then
                    Dim f = s.GetMenuItemById(id)
                    If f IsNot Nothing Then Return f
                End If
            Next
            Return Nothing
        End Function

        Public Function GetPopupMenuById(id As SchedulerMenuItemId) As SchedulerPopupMenu
            Return TryCast(GetMenuItemById(id), SchedulerPopupMenu)
        End Function

        Public Function RemoveMenuItem(id As SchedulerMenuItemId) As Boolean
            Dim m = GetMenuItemById(id)
            If m Is Nothing Then Return False
            RemoveFrom(Me, m)
            Return True
        End Function

        Private Shared Function RemoveFrom(menu As DXSubMenuItem, m As DXMenuItem) As Boolean
            If menu.Items.Remove(m) Then Return True
            For Each s In menu.Items.OfType(Of DXSubMenuItem)()
                If RemoveFrom(s, m) Then Return True
            Next
            Return False
        End Function

        Public Sub DisableMenuItem(id As SchedulerMenuItemId)
            Dim m = GetMenuItemById(id)
            If m IsNot Nothing Then m.Enabled = False
        End Sub

        ''' <summary>The menu as a WinForms context menu; a click on an entry clicks the menu item.</summary>
        Friend Shared Function ToStrip(items As List(Of DXMenuItem), target As ToolStripItemCollection) As ToolStripItemCollection
            For Each m In items
                If Not m.Visible Then Continue For
                If m.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
                Dim t As New ToolStripMenuItem(m.Caption, m.ImageOptions.Image) With {.Enabled = m.Enabled}
                Dim s = TryCast(m, DXSubMenuItem)
                If s IsNot Nothing Then
                    ToStrip(s.Items, t.DropDownItems)
                Else
                    Dim item = m
                    AddHandler t.Click, Sub() item.PerformClick()
                End If
                target.Add(t)
            Next
            Return target
        End Function
    End Class

    '------------------------------------------------------------ the control

    ''' <summary>The scheduler: a list of the visible period's days and appointments of the active view.</summary>
    <DefaultEvent("EditAppointmentFormShowing")>
    Public Class SchedulerControl
        Inherits Control
        Implements ISupportInitialize

        Private _storage As SchedulerDataStorage
        Private _start As Date = Date.Today
        Private _activeViewType As SchedulerViewType = SchedulerViewType.Day
        Private _groupType As SchedulerGroupType
        Private _updates As Integer
        Private _refreshPending As Boolean
        Private ReadOnly _caption As New Label With {.Dock = DockStyle.Top, .Height = 22, .TextAlign = ContentAlignment.MiddleLeft, .Font = New Font(Control.DefaultFont, FontStyle.Bold)}
        Private ReadOnly _grid As New DataGridView
        Private ReadOnly _tip As New ToolTip
        Private ReadOnly _reminderTimer As New Timer With {.Interval = 10000}
        Private ReadOnly _alerted As New HashSet(Of String)

        Public Event EditAppointmentFormShowing As EventHandler(Of AppointmentFormEventArgs)
        Public Event PopupMenuShowing As EventHandler(Of PopupMenuShowingEventArgs)
        Public Event InitAppointmentDisplayText As EventHandler(Of AppointmentDisplayTextEventArgs)
        Public Event InitAppointmentImages As EventHandler(Of AppointmentImagesEventArgs)
        Public Event CustomizeAppointmentFlyout As EventHandler(Of CustomizeAppointmentFlyoutEventArgs)
        Public Event CustomDrawDayHeader As EventHandler(Of CustomDrawObjectEventArgs)
        Public Event RemindersFormShowing As EventHandler(Of RemindersFormEventArgs)
        Public Event ActiveViewChanged As EventHandler
        Public Event VisibleIntervalChanged As EventHandler
        ''' <summary>The list was rebuilt (view, period or data changed): the date navigator follows.</summary>
        Friend Event Filled As EventHandler

        Public Sub New()
            Views = New SchedulerViewRepository(Me)
            _grid.Dock = DockStyle.Fill
            _grid.AllowUserToAddRows = False
            _grid.AllowUserToDeleteRows = False
            _grid.AllowUserToResizeRows = False
            _grid.ReadOnly = True
            _grid.RowHeadersVisible = False
            _grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            _grid.MultiSelect = True
            _grid.BackgroundColor = SystemColors.Window
            _grid.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            _grid.DefaultCellStyle.WrapMode = DataGridViewTriState.True
            _grid.Columns.Add(New DataGridViewImageColumn With {.Name = "Bilder", .HeaderText = "", .Width = 40, .ImageLayout = DataGridViewImageCellLayout.Normal})
            _grid.Columns.Add("Zeit", "Zeit")
            _grid.Columns.Add("Teilnehmer", "Teilnehmer")
            _grid.Columns.Add("Termin", "Termin")
            _grid.Columns("Zeit").Width = 110
            _grid.Columns("Teilnehmer").Width = 120
            _grid.Columns("Termin").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Controls.Add(_grid)
            Controls.Add(_caption)
            AddHandler _grid.CellDoubleClick, AddressOf Grid_CellDoubleClick
            AddHandler _grid.KeyDown, AddressOf Grid_KeyDown
            AddHandler _grid.MouseDown, AddressOf Grid_MouseDown
            AddHandler _grid.CellMouseEnter, AddressOf Grid_CellMouseEnter
            AddHandler _grid.DataError, Sub(s, e) e.ThrowException = False
            AddHandler WorkDays.Changed, Sub() RefreshLater()
            AddHandler _reminderTimer.Tick, Sub() CheckReminders()
        End Sub

        Public ReadOnly Property Views As SchedulerViewRepository
        Public ReadOnly Property WorkDays As New WorkDaysCollection
        Public ReadOnly Property OptionsView As New SchedulerOptionsView
        Public ReadOnly Property OptionsFlyout As New SchedulerOptionsFlyout
        ''' <summary>
        ''' DateNavigationBar, ResourceNavigator, the NavigationButtons and ResourceHeaders options,
        ''' ResourceColorSchemas and MenuManager are stored but not read in this stub; DevExpress
        ''' uses them to draw and style its navigation elements, resource headers and menus.
        ''' </summary>
        Public ReadOnly Property DateNavigationBar As New VisibilityOption
        Public ReadOnly Property ResourceNavigator As New ResourceNavigatorOptions
        Public ReadOnly Property ResourceColorSchemas As New SchedulerColorSchemaCollection
        Public Property MenuManager As Object

        Public ReadOnly Property DayView As DayView
            Get
                Return Views.DayView
            End Get
        End Property
        Public ReadOnly Property WorkWeekView As WorkWeekView
            Get
                Return Views.WorkWeekView
            End Get
        End Property
        Public ReadOnly Property FullWeekView As FullWeekView
            Get
                Return Views.FullWeekView
            End Get
        End Property
        Public ReadOnly Property WeekView As SchedulerViewBase
            Get
                Return Views.WeekView
            End Get
        End Property
        Public ReadOnly Property MonthView As SchedulerViewBase
            Get
                Return Views.MonthView
            End Get
        End Property
        Public ReadOnly Property TimelineView As SchedulerViewBase
            Get
                Return Views.TimelineView
            End Get
        End Property
        Public ReadOnly Property GanttView As SchedulerViewBase
            Get
                Return Views.GanttView
            End Get
        End Property
        Public ReadOnly Property AgendaView As SchedulerViewBase
            Get
                Return Views.AgendaView
            End Get
        End Property

        Public Property DataStorage As SchedulerDataStorage
            Get
                Return _storage
            End Get
            Set(value As SchedulerDataStorage)
                If _storage IsNot Nothing Then RemoveHandler _storage.DataChanged, AddressOf Storage_DataChanged
                _storage = value
                If _storage IsNot Nothing Then AddHandler _storage.DataChanged, AddressOf Storage_DataChanged
                _reminderTimer.Enabled = _storage IsNot Nothing
                RefreshLater()
            End Set
        End Property

        Private Sub Storage_DataChanged(sender As Object, e As EventArgs)
            RefreshLater()
        End Sub

        ''' <summary>The first day of the visible period.</summary>
        Public Property Start As Date
            Get
                Return VisibleInterval(_activeViewType).Start
            End Get
            Set(value As Date)
                _start = value.Date
                RaiseEvent VisibleIntervalChanged(Me, EventArgs.Empty)
                RefreshLater()
            End Set
        End Property

        Public Property ActiveViewType As SchedulerViewType
            Get
                Return _activeViewType
            End Get
            Set(value As SchedulerViewType)
                If _activeViewType = value Then Return
                _activeViewType = value
                RaiseEvent ActiveViewChanged(Me, EventArgs.Empty)
                RefreshLater()
            End Set
        End Property

        Public ReadOnly Property ActiveView As SchedulerViewBase
            Get
                Return Views.Of_(_activeViewType)
            End Get
        End Property

        Public Property GroupType As SchedulerGroupType
            Get
                Return _groupType
            End Get
            Set(value As SchedulerGroupType)
                ' The grouping is stored and triggers a refresh, but the list is never split by
                ' date or resource in this stub, while DevExpress arranges its columns by it.
                _groupType = value
                RefreshLater()
            End Set
        End Property

        ''' <summary>The period a view shows around Start.</summary>
        Friend Function VisibleInterval(t As SchedulerViewType) As TimeInterval
            Dim d = _start
            Dim monday = d.AddDays(-((7 + d.DayOfWeek - DayOfWeek.Monday) Mod 7))
            ' Each period is a fixed span in this stub: a week from Monday, a calendar month, 31
            ' or 14 days from the start day, a calendar year, or else one day. DevExpress derives
            ' these from the view's own settings, such as the first day of the week and the month
            ' view's week count.
            Select Case t
                Case SchedulerViewType.WorkWeek, SchedulerViewType.Week, SchedulerViewType.FullWeek
                    Return New TimeInterval(monday, monday.AddDays(7))
                Case SchedulerViewType.Month
                    Dim first As New Date(d.Year, d.Month, 1)
                    Return New TimeInterval(first, first.AddMonths(1))
                Case SchedulerViewType.Timeline, SchedulerViewType.Gantt
                    Return New TimeInterval(d, d.AddDays(31))
                Case SchedulerViewType.Agenda
                    Return New TimeInterval(d, d.AddDays(14))
                Case SchedulerViewType.Year
                    Dim first As New Date(d.Year, 1, 1)
                    Return New TimeInterval(first, first.AddYears(1))
                Case Else
                    Return New TimeInterval(d, d.AddDays(1))
            End Select
        End Function

        ''' <summary>Moves the visible period one step back (-1) or forward (+1).</summary>
        Friend Sub Navigate(direction As Integer)
            Select Case _activeViewType
                Case SchedulerViewType.Month : _start = New Date(_start.Year, _start.Month, 1).AddMonths(direction)
                Case SchedulerViewType.Year : _start = _start.AddYears(direction)
                Case SchedulerViewType.Day : _start = _start.AddDays(direction)
                Case Else : _start = VisibleInterval(_activeViewType).Start.AddDays(7 * direction)
            End Select
            RaiseEvent VisibleIntervalChanged(Me, EventArgs.Empty)
            RefreshLater()
        End Sub

        Public Sub GoToToday()
            Start = Date.Today
        End Sub

        Public Sub BeginUpdate()
            _updates += 1
        End Sub
        Public Sub EndUpdate()
            _updates = Math.Max(0, _updates - 1)
            If _updates = 0 Then RefreshLater()
        End Sub

        Public Overrides Sub Refresh()
            FillList()
            MyBase.Refresh()
        End Sub

        Friend Sub RefreshLater()
            If _updates > 0 OrElse _refreshPending Then Return
            If Not IsHandleCreated Then Return
            _refreshPending = True
            BeginInvoke(New MethodInvoker(Sub()
                                              _refreshPending = False
                                              FillList()
                                          End Sub))
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            FillList()
        End Sub

        ''' <summary>The resources shown: those the filter leaves and that are visible.</summary>
        Friend Function ShownResources() As List(Of Resource)
            If _storage Is Nothing Then Return New List(Of Resource)
            Return _storage.Resources.ShownResources()
        End Function

        ''' <summary>The appointments of the visible period (occurrences included) that the shown resources own.</summary>
        Friend Function VisibleAppointments(interval As TimeInterval) As List(Of Appointment)
            Dim result As New List(Of Appointment)
            If _storage Is Nothing Then Return result
            Dim resources = ShownResources()
            Dim byResource = resources.Count > 0 OrElse _storage.Resources.Count > 0
            For Each a In _storage.GetAppointments(interval.Start, interval.End)
                If byResource AndAlso (OptionsView.ShowOnlyResourceAppointments OrElse TypeOf a.ResourceId IsNot EmptyResourceId) Then
                    If Not resources.Any(Function(r) BoundStorage.SameId(r.Id, a.ResourceId)) Then Continue For
                End If
                result.Add(a)
            Next
            Return result.OrderBy(Function(a) a.Start).ThenBy(Function(a) a.Subject).ToList()
        End Function

        Private Function ResourceCaption(a As Appointment) As String
            If _storage Is Nothing OrElse TypeOf a.ResourceId Is EmptyResourceId Then Return ""
            Return _storage.Resources.GetResourceById(a.ResourceId).Caption
        End Function

        ''' <summary>Rebuilds the list: one header row per day (CustomDrawDayHeader), then that day's appointments.</summary>
        Private Sub FillList()
            If _updates > 0 Then Return
            Dim selected = SelectedAppointments.ToList()
            Dim interval = VisibleInterval(_activeViewType)
            Dim view = ActiveView
            _caption.Text = view.DisplayName & ": " & interval.Start.ToString("d") & If(interval.Duration.TotalDays > 1, " - " & interval.End.AddDays(-1).ToString("d"), "")
            _grid.Rows.Clear()
            Dim apts = VisibleAppointments(interval)
            Dim workDays = Me.WorkDays.GetWeekDays()
            Dim placed As New HashSet(Of Appointment)
            Dim day = interval.Start
            While day < interval.End
                Dim dayEnd = day.AddDays(1)
                If _activeViewType = SchedulerViewType.WorkWeek AndAlso (workDays And RecurrenceInfo.DayToWeekDays(day.DayOfWeek)) = 0 Then
                    day = dayEnd
                    Continue While
                End If
                Dim ofDay = apts.Where(Function(a) Not placed.Contains(a) AndAlso a.Start < dayEnd).ToList()
                If _activeViewType <> SchedulerViewType.Agenda OrElse ofDay.Count > 0 Then AddHeaderRow(day, dayEnd)
                For Each a In ofDay
                    placed.Add(a)
                    AddAppointmentRow(a, view)
                Next
                day = dayEnd
            End While
            _grid.ClearSelection()
            For Each r As DataGridViewRow In _grid.Rows
                If TypeOf r.Tag Is Appointment AndAlso selected.Any(Function(s) SameAppointment(s, CType(r.Tag, Appointment))) Then r.Selected = True
            Next
            RaiseEvent Filled(Me, EventArgs.Empty)
        End Sub

        Private Sub AddHeaderRow(day As Date, dayEnd As Date)
            Dim header As New DayHeader(New TimeInterval(day, dayEnd), day.ToString("dddd, d. MMMM yyyy"))
            Dim hol = WorkDays.OfType(Of Holiday)().FirstOrDefault(Function(h) h.Date.Date = day)
            If hol IsNot Nothing Then header.Caption &= " (" & hol.DisplayName & ")"
            ' Handled and Bounds carry nothing here. After the handler returns, the row is always
            ' added, using only the caption and HeaderCaption fore color the handler may have set.
            ' In DevExpress, a handler that sets Handled has drawn the header itself and default
            ' painting is skipped.
            RaiseEvent CustomDrawDayHeader(Me, New CustomDrawObjectEventArgs(header, Rectangle.Empty))
            Dim i = _grid.Rows.Add(Nothing, header.Caption, "", "")
            Dim row = _grid.Rows(i)
            row.Tag = header
            row.Cells("Zeit").Style.WrapMode = DataGridViewTriState.False
            row.DefaultCellStyle.Font = New Font(_grid.Font, FontStyle.Bold)
            row.DefaultCellStyle.BackColor = SystemColors.ControlLight
            If header.Appearance.HeaderCaption.Options.UseForeColor Then row.DefaultCellStyle.ForeColor = header.Appearance.HeaderCaption.ForeColor
        End Sub

        Private Sub AddAppointmentRow(a As Appointment, view As SchedulerViewBase)
            Dim vi As AppointmentViewInfo
            If TypeOf view Is DayView Then vi = New VerticalAppointmentViewInfo(a) Else vi = New HorizontalAppointmentViewInfo(a)
            Dim te As New AppointmentDisplayTextEventArgs(vi, a.Subject, a.Description)
            RaiseEvent InitAppointmentDisplayText(Me, te)
            Dim ie As New AppointmentImagesEventArgs(vi)
            RaiseEvent InitAppointmentImages(Me, ie)
            Dim text = If(te.Text, "")
            If Not String.IsNullOrEmpty(te.Description) Then text &= vbCrLf & te.Description
            Dim time As String
            If a.AllDay Then
                time = "ganztägig"
            ElseIf a.Start.Date = a.End.Date OrElse a.End = a.Start.Date.AddDays(1) Then
                time = a.Start.ToString("t") & " - " & a.End.ToString("t")
            Else
                time = a.Start.ToString("g") & " - " & a.End.ToString("g")
            End If
            If a.Type = AppointmentType.Occurrence OrElse a.Type = AppointmentType.ChangedOccurrence Then time &= " (Serie)"
            Dim i = _grid.Rows.Add(CombineImages(ie.ImageInfoList), time, ResourceCaption(a), text)
            Dim row = _grid.Rows(i)
            row.Tag = a
            If _storage IsNot Nothing Then
                Dim lbl = _storage.Labels.GetById(a.LabelKey)
                If lbl IsNot Nothing AndAlso Not lbl.Color.IsEmpty AndAlso lbl.Color.A > 0 Then row.Cells("Termin").Style.BackColor = lbl.Color
                Dim st = _storage.Statuses.GetById(a.StatusKey)
                If st IsNot Nothing AndAlso Not st.Color.IsEmpty AndAlso st.Color.A > 0 Then row.Cells("Zeit").Style.BackColor = st.Color
                If Not TypeOf a.ResourceId Is EmptyResourceId Then
                    Dim rc = _storage.Resources.GetResourceById(a.ResourceId).Color
                    If Not rc.IsEmpty AndAlso rc.A > 0 Then row.Cells("Teilnehmer").Style.BackColor = rc
                End If
            End If
        End Sub

        Private Shared Function CombineImages(list As AppointmentImageInfoCollection) As Image
            Dim imgs = list.Where(Function(x) x.Image IsNot Nothing).Select(Function(x) x.Image).ToList()
            Dim bmp As New Bitmap(Math.Max(1, imgs.Count) * 18, 16)
            Using g = Graphics.FromImage(bmp)
                For k = 0 To imgs.Count - 1
                    g.DrawImage(imgs(k), k * 18, 0, 16, 16)
                Next
            End Using
            Return bmp
        End Function

        Private Shared Function SameAppointment(a As Appointment, b As Appointment) As Boolean
            If a Is b Then Return True
            If a.Type = AppointmentType.Occurrence AndAlso b.Type = AppointmentType.Occurrence Then Return a.RecurrencePattern Is b.RecurrencePattern AndAlso a.RecurrenceIndex = b.RecurrenceIndex
            Return False
        End Function

        ''' <summary>The appointments of the selected rows.</summary>
        Public ReadOnly Property SelectedAppointments As AppointmentBaseCollection
            Get
                Dim c As New AppointmentBaseCollection
                For Each r As DataGridViewRow In _grid.Rows
                    If r.Selected AndAlso TypeOf r.Tag Is Appointment Then c.Add(CType(r.Tag, Appointment))
                Next
                Return c
            End Get
        End Property

        Friend Sub SelectAppointment(apt As Appointment, only As Boolean)
            If apt Is Nothing Then Return
            Dim interval = VisibleInterval(_activeViewType)
            If apt.Start >= interval.End OrElse apt.End < interval.Start Then
                _start = apt.Start.Date
                RaiseEvent VisibleIntervalChanged(Me, EventArgs.Empty)
                FillList()
            End If
            If _grid.Rows.Count = 0 Then FillList()
            If only Then _grid.ClearSelection()
            For Each r As DataGridViewRow In _grid.Rows
                If TypeOf r.Tag Is Appointment AndAlso SameAppointment(CType(r.Tag, Appointment), apt) Then
                    r.Selected = True
                    If only Then
                        Try
                            _grid.FirstDisplayedScrollingRowIndex = r.Index
                        Catch ex As Exception
                        End Try
                    End If
                End If
            Next
        End Sub

        ''' <summary>The day of the row under the selection (the header's day or the appointment's), today if none.</summary>
        Private Function SelectedDay() As Date
            Dim r = _grid.CurrentRow
            If r IsNot Nothing Then
                If TypeOf r.Tag Is SchedulerHeader Then Return CType(r.Tag, SchedulerHeader).Interval.Start
                If TypeOf r.Tag Is Appointment Then Return CType(r.Tag, Appointment).Start.Date
            End If
            Dim iv = VisibleInterval(_activeViewType)
            Return If(Date.Today >= iv.Start AndAlso Date.Today < iv.End, Date.Today, iv.Start)
        End Function

        ''' <summary>The resource for a new appointment: that of the selected appointment, else the first shown one.</summary>
        Public ReadOnly Property SelectedResource As Resource
            Get
                Dim sel = SelectedAppointments
                If sel.Count > 0 AndAlso _storage IsNot Nothing AndAlso TypeOf sel(0).ResourceId IsNot EmptyResourceId Then Return _storage.Resources.GetResourceById(sel(0).ResourceId)
                Dim shown = ShownResources()
                Return If(shown.Count > 0, shown(0), Nothing)
            End Get
        End Property

        ''' <summary>Raises EditAppointmentFormShowing; a new appointment is added to the storage when it returns OK.</summary>
        Public Sub ShowEditAppointmentForm(apt As Appointment, Optional openRecurrenceForm As Boolean = False)
            Dim e As New AppointmentFormEventArgs(apt, openRecurrenceForm)
            RaiseEvent EditAppointmentFormShowing(Me, e)
            ' If no handler sets Handled, nothing is shown in this stub, whereas DevExpress opens
            ' its built-in appointment editing form.
            If e.Handled AndAlso e.DialogResult = DialogResult.OK AndAlso Not apt.IsInStorage AndAlso apt.Type <> AppointmentType.Occurrence AndAlso _storage IsNot Nothing Then
                _storage.Appointments.Add(apt)
            End If
            RefreshLater()
        End Sub

        ''' <summary>A new appointment on the selected day at the start of work time, for the selected resource.</summary>
        Public Sub CreateNewAppointment(Optional allDay As Boolean = False, Optional recurring As Boolean = False)
            If _storage Is Nothing Then Return
            Dim apt = _storage.CreateAppointment(If(recurring, AppointmentType.Pattern, AppointmentType.Normal))
            Dim day = SelectedDay()
            If allDay Then
                apt.Start = day
                apt.End = day.AddDays(1)
                apt.AllDay = True
            Else
                apt.Start = day + DayView.WorkTime.Start
                apt.End = apt.Start + DayView.TimeScale
            End If
            If recurring Then apt.RecurrenceInfo.Start = apt.Start
            Dim res = SelectedResource
            If res IsNot Nothing Then apt.ResourceId = res.Id
            ShowEditAppointmentForm(apt, recurring)
        End Sub

        ''' <summary>Deletes the selected appointments; the storage asks through AppointmentDeleting first.</summary>
        Public Sub DeleteSelectedAppointments()
            For Each a In SelectedAppointments.ToList()
                a.Delete()
            Next
            RefreshLater()
        End Sub

        Private Sub Grid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 Then Return
            Dim tag = _grid.Rows(e.RowIndex).Tag
            If TypeOf tag Is Appointment Then
                ShowEditAppointmentForm(CType(tag, Appointment))
            Else
                CreateNewAppointment()
            End If
        End Sub

        Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Delete Then
                DeleteSelectedAppointments()
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                Dim sel = SelectedAppointments
                If sel.Count > 0 Then ShowEditAppointmentForm(sel(0)) Else CreateNewAppointment()
                e.Handled = True
            End If
        End Sub

        Private Sub Grid_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 Then Return
            Dim a = TryCast(_grid.Rows(e.RowIndex).Tag, Appointment)
            If a Is Nothing Then
                _tip.SetToolTip(_grid, "")
                Return
            End If
            ' The flyout is a plain tooltip here, built from Subject, Location and the dates;
            ' Description, ShowReminder and OptionsFlyout are never read, unlike DevExpress's
            ' flyout window.
            Dim f As New CustomizeAppointmentFlyoutEventArgs(a)
            RaiseEvent CustomizeAppointmentFlyout(Me, f)
            Dim text = f.Subject
            If f.ShowLocation AndAlso Not String.IsNullOrEmpty(f.Location) Then text &= vbCrLf & f.Location
            If f.ShowStartDate Then text &= vbCrLf & f.Start.ToString("g") & If(f.ShowEndDate, " - " & f.End.ToString("g"), "")
            _tip.SetToolTip(_grid, text)
        End Sub

        Private Sub Grid_MouseDown(sender As Object, e As MouseEventArgs)
            If e.Button <> MouseButtons.Right Then Return
            Dim hit = _grid.HitTest(e.X, e.Y)
            Dim apt As Appointment = Nothing
            If hit.RowIndex >= 0 Then
                Dim row = _grid.Rows(hit.RowIndex)
                apt = TryCast(row.Tag, Appointment)
                If Not row.Selected Then
                    _grid.ClearSelection()
                    row.Selected = True
                End If
                _grid.CurrentCell = row.Cells(1)
            End If
            Dim menu = If(apt IsNot Nothing, CreateAppointmentMenu(apt), CreateDefaultMenu())
            Dim pe As New PopupMenuShowingEventArgs(menu)
            RaiseEvent PopupMenuShowing(Me, pe)
            If pe.Menu Is Nothing OrElse pe.Menu.Items.Count = 0 Then Return
            Dim strip As New ContextMenuStrip()
            SchedulerPopupMenu.ToStrip(pe.Menu.Items, strip.Items)
            strip.Show(_grid, e.Location)
        End Sub

        Private Function CreateAppointmentMenu(apt As Appointment) As SchedulerPopupMenu
            Dim m As New SchedulerPopupMenu(SchedulerMenuItemId.AppointmentMenu, "Termin")
            m.Items.Add(New SchedulerMenuItem("Öffnen", Sub() ShowEditAppointmentForm(apt), SchedulerMenuItemId.OpenAppointment))
            Dim labels As New SchedulerPopupMenu(SchedulerMenuItemId.LabelSubMenu, "Terminart")
            Dim statuses As New SchedulerPopupMenu(SchedulerMenuItemId.StatusSubMenu, "Anzeigen als")
            If _storage IsNot Nothing Then
                For Each l In _storage.Labels.Items
                    Dim id = l.Id
                    labels.Items.Add(New SchedulerMenuItem(l.MenuCaption, Sub() apt.LabelKey = id))
                Next
                For Each s In _storage.Statuses.Items
                    Dim id = s.Id
                    statuses.Items.Add(New SchedulerMenuItem(s.MenuCaption, Sub() apt.StatusKey = id))
                Next
            End If
            m.Items.Add(labels)
            m.Items.Add(statuses)
            m.Items.Add(New SchedulerMenuItem("Löschen", Sub() DeleteSelectedAppointments(), SchedulerMenuItemId.DeleteAppointment) With {.BeginGroup = True})
            Return m
        End Function

        Private Function CreateDefaultMenu() As SchedulerPopupMenu
            Dim m As New SchedulerPopupMenu(SchedulerMenuItemId.DefaultMenu, "Kalender")
            m.Items.Add(New SchedulerMenuItem("Neuer Termin", Sub() CreateNewAppointment(), SchedulerMenuItemId.NewAppointment))
            m.Items.Add(New SchedulerMenuItem("Neues ganztägiges Ereignis", Sub() CreateNewAppointment(True), SchedulerMenuItemId.NewAllDayEvent))
            m.Items.Add(New SchedulerMenuItem("Neue Terminserie", Sub() CreateNewAppointment(False, True), SchedulerMenuItemId.NewRecurringAppointment))
            m.Items.Add(New SchedulerMenuItem("Neue ganztägige Serie", Sub() CreateNewAppointment(True, True), SchedulerMenuItemId.NewRecurringEvent))
            m.Items.Add(New SchedulerMenuItem("Heute", Sub() GoToToday(), SchedulerMenuItemId.GotoToday) With {.BeginGroup = True})
            Dim viewMenu As New SchedulerPopupMenu(SchedulerMenuItemId.SwitchViewMenu, "Ansicht wechseln")
            For Each t In New SchedulerViewType() {SchedulerViewType.Day, SchedulerViewType.WorkWeek, SchedulerViewType.Week, SchedulerViewType.Month, SchedulerViewType.Gantt, SchedulerViewType.Agenda}
                Dim vt = t
                viewMenu.Items.Add(New SchedulerMenuItem(Me.Views.Of_(t).DisplayName, Sub() ActiveViewType = vt))
            Next
            m.Items.Add(viewMenu)
            Return m
        End Function

        '---------------------------------------------------------- reminders

        ''' <summary>Raises RemindersFormShowing for the reminders that are due and not yet shown; unhandled, the reminders form opens.</summary>
        Friend Sub CheckReminders()
            If _storage Is Nothing Then Return
            Dim due As New ReminderAlertNotificationCollection
            Dim now = Date.Now
            For Each a In _storage.Appointments.AllAppointments()
                If a.Type = AppointmentType.DeletedOccurrence Then Continue For
                For Each r In a.Reminders
                    If r.AlertTime > now Then Continue For
                    Dim key = RuntimeHelpers_Key(a) & "|" & r.AlertTime.Ticks
                    If _alerted.Contains(key) Then Continue For
                    _alerted.Add(key)
                    Dim actual = a
                    If a.Type = AppointmentType.Pattern Then
                        actual = a.GetOccurrences(r.AlertTime, r.AlertTime + r.TimeBeforeStart + TimeSpan.FromDays(1)).FirstOrDefault()
                        If actual Is Nothing Then actual = a
                    End If
                    due.Add(New ReminderAlertNotification(r, actual))
                Next
            Next
            If due.Count = 0 Then Return
            Dim e As New RemindersFormEventArgs(due)
            RaiseEvent RemindersFormShowing(Me, e)
            If Not e.Handled Then
                Dim f As New DevExpress.XtraScheduler.Forms.RemindersForm(Me)
                f.OnReminderAlert(New ReminderEventArgs(due))
            End If
        End Sub

        Private Shared Function RuntimeHelpers_Key(a As Appointment) As String
            Return Runtime.CompilerServices.RuntimeHelpers.GetHashCode(a).ToString(CultureInfo.InvariantCulture)
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                _reminderTimer.Dispose()
                _tip.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    '------------------------------------------------------------ date navigator

    Public Class CalendarAppearanceCollection
        Public ReadOnly Property DayCellSpecial As New AppearanceObject
        Public ReadOnly Property Header As New AppearanceObject
        Public ReadOnly Property DayCell As New AppearanceObject
    End Class

    ''' <summary>A month calendar following its scheduler: its visible days selected, days with appointments bold; choosing a day shows it in the scheduler.</summary>
    Public Class DateNavigator
        Inherits MonthCalendar
        Implements ISupportInitialize
        Private _scheduler As SchedulerControl
        Public Property ButtonsStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public ReadOnly Property CalendarAppearance As New CalendarAppearanceCollection
        Public ReadOnly Property CalendarTimeProperties As New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
        Public Property CalendarView As DevExpress.XtraEditors.Repository.CalendarView
        ''' <summary>
        ''' ColumnCount and RowCount are stored but the single MonthCalendar ignores them, as it
        ''' does ShowTodayButton, ShowYearNavigationButtons, CalendarView and the appearance
        ''' objects; in DevExpress they set the grid of months and its look.
        ''' </summary>
        Public Property ColumnCount As Integer = 1
        Public Property RowCount As Integer = 1
        Public Property ShowTodayButton As Boolean
        Public Property ShowYearNavigationButtons As DefaultBoolean
        ''' <summary>
        ''' This FirstDayOfWeek shadows the base one and is never read, so the calendar always
        ''' starts weeks on Monday in this stub, while DevExpress's DateNavigator follows the value
        ''' that is set.
        ''' </summary>
        Public Shadows Property FirstDayOfWeek As DayOfWeek = DayOfWeek.Monday

        Public Sub New()
            MyBase.FirstDayOfWeek = Day.Monday
            MaxSelectionCount = 366
            ' Mono's cells are one Font.Height high; at 8.25 pt its text is taller and no day number is drawn
            Font = New Font(Font.FontFamily, 8)
        End Sub

        Public Property DateTime As Date
            Get
                Return SelectionStart
            End Get
            Set(value As Date)
                SetDate(value)
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return SelectionStart
            End Get
            Set(value As Object)
                If TypeOf value Is Date Then SetDate(CDate(value))
            End Set
        End Property

        Public Property SchedulerControl As SchedulerControl
            Get
                Return _scheduler
            End Get
            Set(value As SchedulerControl)
                If _scheduler IsNot Nothing Then RemoveHandler _scheduler.Filled, AddressOf Scheduler_Filled
                _scheduler = value
                If _scheduler IsNot Nothing Then AddHandler _scheduler.Filled, AddressOf Scheduler_Filled
            End Set
        End Property

        Private Sub Scheduler_Filled(sender As Object, e As EventArgs)
            Dim shown = _scheduler.ActiveView.GetVisibleIntervals()
            SelectionRange = New SelectionRange(shown.Start, shown.End.AddDays(-1))
            Dim range = GetDisplayRange(False)
            BoldedDates = _scheduler.VisibleAppointments(New TimeInterval(range.Start, range.End.AddDays(1))).Select(Function(a) a.Start.Date).ToArray()
        End Sub

        Protected Overrides Sub OnDateSelected(e As DateRangeEventArgs)
            MyBase.OnDateSelected(e)
            If _scheduler IsNot Nothing Then _scheduler.Start = e.Start
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraScheduler.Drawing

    Public Class AppointmentViewInfo
        Public Sub New(apt As DevExpress.XtraScheduler.Appointment)
            Appointment = apt
        End Sub
        Public ReadOnly Property Appointment As DevExpress.XtraScheduler.Appointment
    End Class

    ''' <summary>An appointment shown in a day or work week view.</summary>
    Public Class VerticalAppointmentViewInfo
        Inherits AppointmentViewInfo
        Public Sub New(apt As DevExpress.XtraScheduler.Appointment)
            MyBase.New(apt)
        End Sub
    End Class

    Public Class HorizontalAppointmentViewInfo
        Inherits AppointmentViewInfo
        Public Sub New(apt As DevExpress.XtraScheduler.Appointment)
            MyBase.New(apt)
        End Sub
    End Class

    Public Class AppointmentImageInfo
        Public Property Image As Image
        Public Property ImageIndex As Integer = -1
    End Class

    Public Class AppointmentImageInfoCollection
        Inherits System.Collections.ObjectModel.Collection(Of AppointmentImageInfo)
    End Class

    Public Class HeaderAppearance
        Public ReadOnly Property HeaderCaption As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property Header As New DevExpress.Utils.AppearanceObject
    End Class

    Public Class SchedulerHeader
        Public Sub New(interval As DevExpress.XtraScheduler.TimeInterval, caption As String)
            Me.Interval = interval
            Me.Caption = caption
        End Sub
        Public ReadOnly Property Interval As DevExpress.XtraScheduler.TimeInterval
        Public Property Caption As String
        Public ReadOnly Property Appearance As New HeaderAppearance
    End Class

    Public Class DayHeader
        Inherits SchedulerHeader
        Public Sub New(interval As DevExpress.XtraScheduler.TimeInterval, caption As String)
            MyBase.New(interval, caption)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraScheduler.Forms
    ''' <summary>The reminders form: lists the due reminders; Dismiss ends them, Snooze shows them again in five minutes.</summary>
    Public Class RemindersForm
        Inherits Form
        Private ReadOnly _control As DevExpress.XtraScheduler.SchedulerControl
        Private ReadOnly _list As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .HideSelection = False}
        Private ReadOnly _alerts As New List(Of DevExpress.XtraScheduler.ReminderAlertNotification)

        Public Sub New(control As DevExpress.XtraScheduler.SchedulerControl)
            _control = control
            Text = "Erinnerungen"
            Size = New Size(460, 300)
            StartPosition = FormStartPosition.CenterScreen
            TopMost = True
            _list.Columns.Add("Betreff", 240)
            _list.Columns.Add("Beginn", 160)
            Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
            Dim dismissAll As New Button With {.Text = "Alle schließen", .AutoSize = True}
            Dim dismiss As New Button With {.Text = "Schließen", .AutoSize = True}
            ' Snooze is fixed at five minutes in this stub; DevExpress's reminders form lets the
            ' user choose the snooze time from a list.
            Dim snooze As New Button With {.Text = "Erneut erinnern (5 Min.)", .AutoSize = True}
            AddHandler dismissAll.Click, Sub() Finish(_alerts.ToList(), Nothing)
            AddHandler dismiss.Click, Sub() Finish(SelectedAlerts(), Nothing)
            AddHandler snooze.Click, Sub() Finish(SelectedAlerts(), TimeSpan.FromMinutes(5))
            buttons.Controls.AddRange(New Control() {dismissAll, dismiss, snooze})
            Controls.Add(_list)
            Controls.Add(buttons)
        End Sub

        Private Function SelectedAlerts() As List(Of DevExpress.XtraScheduler.ReminderAlertNotification)
            Return _list.SelectedItems.Cast(Of ListViewItem)().Select(Function(i) CType(i.Tag, DevExpress.XtraScheduler.ReminderAlertNotification)).ToList()
        End Function

        Private Sub Finish(alerts As List(Of DevExpress.XtraScheduler.ReminderAlertNotification), snooze As TimeSpan?)
            For Each a In alerts
                If snooze.HasValue Then a.Reminder.Snooze(snooze.Value) Else a.Reminder.Dismiss()
                _alerts.Remove(a)
            Next
            FillList()
            If _alerts.Count = 0 Then Close()
        End Sub

        Private Sub FillList()
            _list.Items.Clear()
            For Each a In _alerts
                Dim item As New ListViewItem(a.ActualAppointment.Subject) With {.Tag = a}
                item.SubItems.Add(a.ActualAppointment.Start.ToString("g"))
                _list.Items.Add(item)
            Next
        End Sub

        ''' <summary>Shows the given reminders in the form.</summary>
        Public Sub OnReminderAlert(e As DevExpress.XtraScheduler.ReminderEventArgs)
            For Each a In e.AlertNotifications
                If Not _alerts.Contains(a) Then _alerts.Add(a)
            Next
            FillList()
            If Not Visible Then Show()
            Activate()
        End Sub
    End Class
End Namespace
