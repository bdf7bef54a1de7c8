Partial Class MDIForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim PLZLabel As System.Windows.Forms.Label
        Dim StrasseLabel As System.Windows.Forms.Label
        Dim VornameLabel As System.Windows.Forms.Label
        Dim FirmaLabel As System.Windows.Forms.Label
        Dim AnredeLabel As System.Windows.Forms.Label
        Dim WwwAdresseLabel As System.Windows.Forms.Label
        Dim EMailLabel As System.Windows.Forms.Label
        Dim MobilLabel As System.Windows.Forms.Label
        Dim TelefonDurchwahlLabel As System.Windows.Forms.Label
        Dim TelefonZentraleLabel As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIForm))
        Dim SchedulerColorSchema1 As DevExpress.XtraScheduler.SchedulerColorSchema = New DevExpress.XtraScheduler.SchedulerColorSchema()
        Dim TimeRuler3 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler4 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler5 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.SchedulerDataStorage1 = New DevExpress.XtraScheduler.SchedulerDataStorage(Me.components)
        Me.TermineBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TerminplanerDataSet = New Termin_und_Aufgabenplaner.TerminplanerDataSet()
        Me.TerminartenBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PersonenBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GebuchtalsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BackstageViewControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewControl()
        Me.BackstageViewClientArchiv = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.BackstageViewDrucken = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.BackstageViewClientAdrImport = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.BackstageViewHilfe = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.BackstageViewInfo = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.BackstageViewButtonItem2 = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.BackstageViewItemSeparator1 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.BackstageViewTabDrucken = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewItemSeparator5 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.BackstageViewTabItem3 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewTabArchive = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewItemSeparator2 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.BackstageViewItemSeparator4 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.BackstageViewTabHilfe = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewTabInfo = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewItemSeparator3 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.BackstageViewButtonEnde = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.OpenScheduleItem1 = New DevExpress.XtraScheduler.UI.OpenScheduleItem()
        Me.SaveScheduleItem1 = New DevExpress.XtraScheduler.UI.SaveScheduleItem()
        Me.PrintPreviewItem1 = New DevExpress.XtraScheduler.UI.PrintPreviewItem()
        Me.PrintItem1 = New DevExpress.XtraScheduler.UI.PrintItem()
        Me.PrintPageSetupItem1 = New DevExpress.XtraScheduler.UI.PrintPageSetupItem()
        Me.NewAppointmentItem1 = New DevExpress.XtraScheduler.UI.NewAppointmentItem()
        Me.NavigateViewBackwardItem1 = New DevExpress.XtraScheduler.UI.NavigateViewBackwardItem()
        Me.NavigateViewForwardItem1 = New DevExpress.XtraScheduler.UI.NavigateViewForwardItem()
        Me.GotoTodayItem1 = New DevExpress.XtraScheduler.UI.GotoTodayItem()
        Me.ViewZoomInItem1 = New DevExpress.XtraScheduler.UI.ViewZoomInItem()
        Me.ViewZoomOutItem1 = New DevExpress.XtraScheduler.UI.ViewZoomOutItem()
        Me.SwitchToDayViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToDayViewItem()
        Me.SwitchToWorkWeekViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToWorkWeekViewItem()
        Me.SwitchToWeekViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToWeekViewItem()
        Me.SwitchToMonthViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToMonthViewItem()
        Me.SwitchToGanttViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToGanttViewItem()
        Me.SwitchToAgendaViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToAgendaViewItem()
        Me.GroupByDateItem1 = New DevExpress.XtraScheduler.UI.GroupByDateItem()
        Me.GroupByResourceItem1 = New DevExpress.XtraScheduler.UI.GroupByResourceItem()
        Me.SwitchTimeScalesItem1 = New DevExpress.XtraScheduler.UI.SwitchTimeScalesItem()
        Me.SwitchTimeScalesCaptionItem1 = New DevExpress.XtraScheduler.UI.SwitchTimeScalesCaptionItem()
        Me.SwitchCompressWeekendItem1 = New DevExpress.XtraScheduler.UI.SwitchCompressWeekendItem()
        Me.SwitchShowWorkTimeOnlyItem1 = New DevExpress.XtraScheduler.UI.SwitchShowWorkTimeOnlyItem()
        Me.SwitchCellsAutoHeightItem1 = New DevExpress.XtraScheduler.UI.SwitchCellsAutoHeightItem()
        Me.ChangeSnapToCellsUIItem1 = New DevExpress.XtraScheduler.UI.ChangeSnapToCellsUIItem()
        Me.EditAppointmentQueryItem1 = New DevExpress.XtraScheduler.UI.EditAppointmentQueryItem()
        Me.EditOccurrenceUICommandItem1 = New DevExpress.XtraScheduler.UI.EditOccurrenceUICommandItem()
        Me.EditSeriesUICommandItem1 = New DevExpress.XtraScheduler.UI.EditSeriesUICommandItem()
        Me.DeleteAppointmentsItem1 = New DevExpress.XtraScheduler.UI.DeleteAppointmentsItem()
        Me.DeleteOccurrenceItem1 = New DevExpress.XtraScheduler.UI.DeleteOccurrenceItem()
        Me.DeleteSeriesItem1 = New DevExpress.XtraScheduler.UI.DeleteSeriesItem()
        Me.SplitAppointmentItem1 = New DevExpress.XtraScheduler.UI.SplitAppointmentItem()
        Me.ChangeAppointmentStatusItem1 = New DevExpress.XtraScheduler.UI.ChangeAppointmentStatusItem()
        Me.ChangeAppointmentLabelItem1 = New DevExpress.XtraScheduler.UI.ChangeAppointmentLabelItem()
        Me.ToggleRecurrenceItem1 = New DevExpress.XtraScheduler.UI.ToggleRecurrenceItem()
        Me.ChangeAppointmentReminderItem1 = New DevExpress.XtraScheduler.UI.ChangeAppointmentReminderItem()
        Me.RepositoryItemDuration2 = New DevExpress.XtraScheduler.UI.RepositoryItemDuration()
        Me.BarButtonKalender = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonTeilnehmer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonTerminarten = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonAnzeigenAls = New DevExpress.XtraBars.BarButtonItem()
        Me.Goo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonDesign = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonAlarm = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonPasswort = New DevExpress.XtraBars.BarButtonItem()
        Me.BarNoAnmeldung = New DevExpress.XtraBars.BarButtonItem()
        Me.TextBenutzer = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.TextPasswort = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarButtonAnmelden = New DevExpress.XtraBars.BarButtonItem()
        Me.BarAngemeldet = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonAbmelden = New DevExpress.XtraBars.BarButtonItem()
        Me.BarToggleSwitchItem1 = New DevExpress.XtraBars.BarToggleSwitchItem()
        Me.BarCheckFeiertage = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonFeiertageNeu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonSQL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem2 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemSearchControl4 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchControl()
        Me.GridAdressen = New DevExpress.XtraGrid.GridControl()
        Me.AdressenBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKDNR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRubrik = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAnrede = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFirma = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVorname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNachname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStrasse = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPLZOrt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOrt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTelefonZentrale = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTelefonDurchwahl = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMobil = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEMail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKontonummer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBank = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAnlagedatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBemerkung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWWWAdresse = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarCheckPool = New DevExpress.XtraBars.BarCheckItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarCheckSuchen = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonAufgabenStand = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonAufgabenWichtig = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonAufgabenArbeit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonAufgabenNeu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonAufgabeLoesch = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonKategorie = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonTermin = New DevExpress.XtraScheduler.UI.HomeRibbonPage()
        Me.AppointmentRibbonPageGroup1 = New DevExpress.XtraScheduler.UI.AppointmentRibbonPageGroup()
        Me.NavigatorRibbonPageGroup1 = New DevExpress.XtraScheduler.UI.NavigatorRibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.OptionsRibbonPageGroup1 = New DevExpress.XtraScheduler.UI.OptionsRibbonPageGroup()
        Me.ArrangeRibbonPageGroup1 = New DevExpress.XtraScheduler.UI.ArrangeRibbonPageGroup()
        Me.GroupByRibbonPageGroup1 = New DevExpress.XtraScheduler.UI.GroupByRibbonPageGroup()
        Me.RibbonPageGroup13 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonUrlaub = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup12 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup17 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonAnmeldung = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonEinstellung = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup14 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup15 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonAufgaben = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroupAufgaben = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroupAufgL = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup11 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonAdressen = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup16 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.RepositoryItemSearchLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()
        Me.RepositoryItemSearchLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RepositoryItemDuration3 = New DevExpress.XtraScheduler.UI.RepositoryItemDuration()
        Me.RepositoryItemSearchControl5 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchControl()
        Me.TerminplanerDataSet1 = New Termin_und_Aufgabenplaner.TerminplanerDataSet()
        Me.RepositoryItemDuration1 = New DevExpress.XtraScheduler.UI.RepositoryItemDuration()
        Me.RepositoryItemBenutzer = New DevExpress.XtraScheduler.UI.RepositoryItemAppointmentResource()
        Me.AppointmentResourceSuchen = New DevExpress.XtraScheduler.UI.RepositoryItemAppointmentResource()
        Me.RepositoryItemSearchControl1 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchControl()
        Me.RepositoryItemAppointmentResource3 = New DevExpress.XtraScheduler.UI.RepositoryItemAppointmentResource()
        Me.RepositoryItemSearchControl3 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchControl()
        Me.TextBoxRubrik = New System.Windows.Forms.TextBox()
        Me.TextBoxKDID = New System.Windows.Forms.TextBox()
        Me.TextBoxAnrede = New System.Windows.Forms.TextBox()
        Me.TextBoxOrt = New System.Windows.Forms.TextBox()
        Me.TextBoxPLZ = New System.Windows.Forms.TextBox()
        Me.TextBoxStrasse = New System.Windows.Forms.TextBox()
        Me.TextBoxNachname = New System.Windows.Forms.TextBox()
        Me.TextBoxVorname = New System.Windows.Forms.TextBox()
        Me.AnlagedatumDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.TextBoxFirma = New System.Windows.Forms.TextBox()
        Me.TextBoxMobil = New System.Windows.Forms.TextBox()
        Me.TextBoxTelefonDurchwahl = New System.Windows.Forms.TextBox()
        Me.TextBoxTelefonZentrale = New System.Windows.Forms.TextBox()
        Me.AdressenBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.AdressenBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.AdressenAktualisieren = New System.Windows.Forms.ToolStripButton()
        Me.AdressenObjekteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SchedulerControl1 = New DevExpress.XtraScheduler.SchedulerControl()
        Me.RepositoryItemSearchControl2 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchControl()
        Me.DateNavigator1 = New DevExpress.XtraScheduler.DateNavigator()
        Me.NotIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.StatusBar1 = New System.Windows.Forms.StatusBar()
        Me.Textanzeige = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel()
        Me.Meldung = New System.Windows.Forms.StatusBarPanel()
        Me.Synch = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarGoogle = New System.Windows.Forms.StatusBarPanel()
        Me.Zeit = New System.Windows.Forms.StatusBarPanel()
        Me.TextBoxIBAN = New System.Windows.Forms.TextBox()
        Me.TextBoxBank = New System.Windows.Forms.TextBox()
        Me.CheckBoxErledigt = New System.Windows.Forms.CheckBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TimerZeit = New System.Windows.Forms.Timer(Me.components)
        Me.PersonenTableAdapter = New Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters.PersonenTableAdapter()
        Me.TerminplanerDataSetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TermineTableAdapter = New Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters.TermineTableAdapter()
        Me.EinstellungenBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EinstellungenTableAdapter = New Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters.EinstellungenTableAdapter()
        Me.TerminartenTableAdapter = New Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters.TerminartenTableAdapter()
        Me.KategorieBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.KategorieTableAdapter = New Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters.KategorieTableAdapter()
        Me.GebuchtalsTableAdapter = New Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters.GebuchtalsTableAdapter()
        Me.AdressenTableAdapter = New Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters.AdressenTableAdapter()
        Me.StatusBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.StatusTableAdapter = New Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters.StatusTableAdapter()
        Me.treeListBand1 = New DevExpress.XtraTreeList.Columns.TreeListBand()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.NavBarControl = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavbarUrlaub = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.NavBarGroupControlContainer7 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.NavBarGroupControlContainer6 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TreeListTerminarten = New DevExpress.XtraTreeList.TreeList()
        Me.Farbe = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.Terminarten = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListTeilnehmer = New DevExpress.XtraTreeList.TreeList()
        Me.Person = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn2 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.NavBarGroupControlContainer8 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.NavBarTerminplaner = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavbarAufgaben = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavbarAdressen = New DevExpress.XtraNavBar.NavBarGroup()
        Me.TabControlKalender = New DevExpress.XtraTab.XtraTabControl()
        Me.TabTermine = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitterControl1 = New DevExpress.XtraEditors.SplitterControl()
        Me.gridsuch = New DevExpress.XtraGrid.GridControl()
        Me.GridViewsuch = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colBetreff1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFirma2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStrasse2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOrt2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTelefon1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInfo1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TabUrlaub = New DevExpress.XtraTab.XtraTabPage()
        Me.TabAufgaben = New DevExpress.XtraTab.XtraTabPage()
        Me.StackPanelAufgaben = New DevExpress.Utils.Layout.StackPanel()
        Me.TabAdressen = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanelADR = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.BemerkungTextBox = New System.Windows.Forms.TextBox()
        Me.GroupControlAdresse = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LinkMail = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.Linkwww = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.TabTools = New DevExpress.XtraTab.XtraTabPage()
        Me.TabLeer = New DevExpress.XtraTab.XtraTabPage()
        Me.SchedulerBarController1 = New DevExpress.XtraScheduler.UI.SchedulerBarController(Me.components)
        Me.RibbonEinstellungen = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GotoTodayItem2 = New DevExpress.XtraScheduler.UI.GotoTodayItem()
        Me.DxGoogleCalendarSync1 = New DevExpress.XtraScheduler.GoogleCalendar.DXGoogleCalendarSync(Me.components)
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
        Me.RecentStackPanel11 = New DevExpress.XtraBars.Ribbon.RecentStackPanel()
        Me.BackstageViewTabItem1 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewTabItem9 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.FeiertageBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FeiertageTableAdapter = New Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters.FeiertageTableAdapter()
        Me.AufgabenBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AufgabenTableAdapter = New Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters.AufgabenTableAdapter()
        Me.TermineTableAdapter1 = New Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters.TermineTableAdapter()
        Me.Termine1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Termine1TableAdapter = New Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters.Termine1TableAdapter()
        Me.TableAdapterManager = New Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters.TableAdapterManager()
        PLZLabel = New System.Windows.Forms.Label()
        StrasseLabel = New System.Windows.Forms.Label()
        VornameLabel = New System.Windows.Forms.Label()
        FirmaLabel = New System.Windows.Forms.Label()
        AnredeLabel = New System.Windows.Forms.Label()
        WwwAdresseLabel = New System.Windows.Forms.Label()
        EMailLabel = New System.Windows.Forms.Label()
        MobilLabel = New System.Windows.Forms.Label()
        TelefonDurchwahlLabel = New System.Windows.Forms.Label()
        TelefonZentraleLabel = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        CType(Me.SchedulerDataStorage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TermineBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TerminplanerDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TerminartenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PersonenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GebuchtalsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackstageViewControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackstageViewControl1.SuspendLayout()
        Me.BackstageViewHilfe.SuspendLayout()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDuration2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAdressen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdressenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDuration3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TerminplanerDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDuration1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemBenutzer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentResourceSuchen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemAppointmentResource3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdressenBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AdressenBindingNavigator.SuspendLayout()
        CType(Me.AdressenObjekteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateNavigator1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Textanzeige, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Meldung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Synch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarGoogle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Zeit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TerminplanerDataSetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EinstellungenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KategorieBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.NavBarControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarControl.SuspendLayout()
        Me.NavBarGroupControlContainer6.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.TreeListTerminarten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeListTeilnehmer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer8.SuspendLayout()
        CType(Me.TabControlKalender, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlKalender.SuspendLayout()
        Me.TabTermine.SuspendLayout()
        CType(Me.gridsuch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewsuch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabAufgaben.SuspendLayout()
        CType(Me.StackPanelAufgaben, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabAdressen.SuspendLayout()
        Me.TableLayoutPanelADR.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControlAdresse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlAdresse.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.LinkMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Linkwww.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerBarController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FeiertageBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AufgabenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Termine1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'PLZLabel
        PLZLabel.AutoSize = True
        PLZLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        PLZLabel.Location = New System.Drawing.Point(9, 208)
        PLZLabel.Name = "PLZLabel"
        PLZLabel.Size = New System.Drawing.Size(48, 13)
        PLZLabel.TabIndex = 10
        PLZLabel.Text = "PLZ/Ort:"
        'StrasseLabel
        StrasseLabel.AutoSize = True
        StrasseLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        StrasseLabel.Location = New System.Drawing.Point(9, 176)
        StrasseLabel.Name = "StrasseLabel"
        StrasseLabel.Size = New System.Drawing.Size(47, 13)
        StrasseLabel.TabIndex = 8
        StrasseLabel.Text = "Strasse:"
        'VornameLabel
        VornameLabel.AutoSize = True
        VornameLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        VornameLabel.Location = New System.Drawing.Point(9, 144)
        VornameLabel.Name = "VornameLabel"
        VornameLabel.Size = New System.Drawing.Size(38, 13)
        VornameLabel.TabIndex = 5
        VornameLabel.Text = "Name:"
        'FirmaLabel
        FirmaLabel.AutoSize = True
        FirmaLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        FirmaLabel.Location = New System.Drawing.Point(9, 60)
        FirmaLabel.Name = "FirmaLabel"
        FirmaLabel.Size = New System.Drawing.Size(37, 13)
        FirmaLabel.TabIndex = 2
        FirmaLabel.Text = "Firma:"
        'AnredeLabel
        AnredeLabel.AutoSize = True
        AnredeLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        AnredeLabel.Location = New System.Drawing.Point(9, 117)
        AnredeLabel.Name = "AnredeLabel"
        AnredeLabel.Size = New System.Drawing.Size(46, 13)
        AnredeLabel.TabIndex = 0
        AnredeLabel.Text = "Anrede:"
        'WwwAdresseLabel
        WwwAdresseLabel.AutoSize = True
        WwwAdresseLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        WwwAdresseLabel.Location = New System.Drawing.Point(28, 140)
        WwwAdresseLabel.Name = "WwwAdresseLabel"
        WwwAdresseLabel.Size = New System.Drawing.Size(77, 13)
        WwwAdresseLabel.TabIndex = 10
        WwwAdresseLabel.Text = "www Adresse:"
        'EMailLabel
        EMailLabel.AutoSize = True
        EMailLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        EMailLabel.Location = New System.Drawing.Point(68, 116)
        EMailLabel.Name = "EMailLabel"
        EMailLabel.Size = New System.Drawing.Size(35, 13)
        EMailLabel.TabIndex = 8
        EMailLabel.Text = "EMail:"
        'MobilLabel
        MobilLabel.AutoSize = True
        MobilLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        MobilLabel.Location = New System.Drawing.Point(68, 88)
        MobilLabel.Name = "MobilLabel"
        MobilLabel.Size = New System.Drawing.Size(35, 13)
        MobilLabel.TabIndex = 4
        MobilLabel.Text = "Mobil:"
        'TelefonDurchwahlLabel
        TelefonDurchwahlLabel.AutoSize = True
        TelefonDurchwahlLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        TelefonDurchwahlLabel.Location = New System.Drawing.Point(4, 61)
        TelefonDurchwahlLabel.Name = "TelefonDurchwahlLabel"
        TelefonDurchwahlLabel.Size = New System.Drawing.Size(100, 13)
        TelefonDurchwahlLabel.TabIndex = 2
        TelefonDurchwahlLabel.Text = "Telefon Durchwahl:"
        'TelefonZentraleLabel
        TelefonZentraleLabel.AutoSize = True
        TelefonZentraleLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        TelefonZentraleLabel.Location = New System.Drawing.Point(20, 37)
        TelefonZentraleLabel.Name = "TelefonZentraleLabel"
        TelefonZentraleLabel.Size = New System.Drawing.Size(90, 13)
        TelefonZentraleLabel.TabIndex = 0
        TelefonZentraleLabel.Text = "Telefon Zentrale:"
        'Label4
        Label4.AutoSize = True
        Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label4.Location = New System.Drawing.Point(9, 37)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(43, 13)
        Label4.TabIndex = 0
        Label4.Text = "KD-Nr.:"
        'Label5
        Label5.AutoSize = True
        Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label5.Location = New System.Drawing.Point(9, 90)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(41, 13)
        Label5.TabIndex = 13
        Label5.Text = "Rubrik:"
        'Label6
        Label6.AutoSize = True
        Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label6.Location = New System.Drawing.Point(68, 176)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(35, 13)
        Label6.TabIndex = 20
        Label6.Text = "IBAN:"
        'Label12
        Label12.AutoSize = True
        Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label12.Location = New System.Drawing.Point(68, 203)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(34, 13)
        Label12.TabIndex = 22
        Label12.Text = "Bank:"
        'SchedulerDataStorage1
        Me.SchedulerDataStorage1.AppointmentDependencies.AutoReload = False
        Me.SchedulerDataStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("Datakey", "Datakey"))
        Me.SchedulerDataStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("Firma", "Firma"))
        Me.SchedulerDataStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("GoogleID", "GoogleID"))
        Me.SchedulerDataStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("ResourceIDs", "ResourceIDs"))
        Me.SchedulerDataStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("Strasse", "Strasse"))
        Me.SchedulerDataStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("Telefon", "Telefon"))
        Me.SchedulerDataStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("VonAngelegt", "vonAngelegt"))
        Me.SchedulerDataStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("TerminTyp", "TerminTyp"))
        Me.SchedulerDataStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("Erledigt", "Erledigt"))
        Me.SchedulerDataStorage1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("ETag", "ETag"))
        Me.SchedulerDataStorage1.Appointments.DataSource = Me.TermineBindingSource
        Me.SchedulerDataStorage1.Appointments.Mappings.AllDay = "AlleTage"
        Me.SchedulerDataStorage1.Appointments.Mappings.AppointmentId = "Nummer"
        Me.SchedulerDataStorage1.Appointments.Mappings.Description = "Info"
        Me.SchedulerDataStorage1.Appointments.Mappings.End = "Uhrzeitbis"
        Me.SchedulerDataStorage1.Appointments.Mappings.Label = "Terminart"
        Me.SchedulerDataStorage1.Appointments.Mappings.Location = "Ort"
        Me.SchedulerDataStorage1.Appointments.Mappings.OriginalOccurrenceEnd = Nothing
        Me.SchedulerDataStorage1.Appointments.Mappings.OriginalOccurrenceStart = Nothing
        Me.SchedulerDataStorage1.Appointments.Mappings.RecurrenceInfo = "RecurrenceInfo"
        Me.SchedulerDataStorage1.Appointments.Mappings.ReminderInfo = "ReminderInfo"
        Me.SchedulerDataStorage1.Appointments.Mappings.ResourceId = "Wer"
        Me.SchedulerDataStorage1.Appointments.Mappings.Start = "Uhrzeitvon"
        Me.SchedulerDataStorage1.Appointments.Mappings.Status = "TerminStatus"
        Me.SchedulerDataStorage1.Appointments.Mappings.Subject = "Betreff"
        Me.SchedulerDataStorage1.Appointments.Mappings.Type = "EventType"
        Me.SchedulerDataStorage1.EnableTimeZones = False
        Me.SchedulerDataStorage1.Labels.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentLabelCustomFieldMapping("Dauer", "Dauer"))
        Me.SchedulerDataStorage1.Labels.DataSource = Me.TerminartenBindingSource
        Me.SchedulerDataStorage1.Labels.Mappings.Color = "Color"
        Me.SchedulerDataStorage1.Labels.Mappings.DisplayName = "Art"
        Me.SchedulerDataStorage1.Labels.Mappings.Id = "ID"
        Me.SchedulerDataStorage1.Labels.Mappings.MenuCaption = "Art"
        Me.SchedulerDataStorage1.Resources.ColorSaving = CType(2, DevExpress.XtraScheduler.DXColorSavingType)
        Me.SchedulerDataStorage1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("Gesperrt", "gesperrt"))
        Me.SchedulerDataStorage1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("GoogleSyn", "GoogleSyn"))
        Me.SchedulerDataStorage1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("Imurlaupsplaner", "imurlaupsplaner"))
        Me.SchedulerDataStorage1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("Sichtbar", "sichtbar"))
        Me.SchedulerDataStorage1.Resources.DataSource = Me.PersonenBindingSource
        Me.SchedulerDataStorage1.Resources.Mappings.Caption = "Person"
        Me.SchedulerDataStorage1.Resources.Mappings.Color = "Farbe"
        Me.SchedulerDataStorage1.Resources.Mappings.Id = "ID"
        Me.SchedulerDataStorage1.Resources.Mappings.Image = "Foto"
        Me.SchedulerDataStorage1.Resources.Mappings.ParentId = "ID"
        Me.SchedulerDataStorage1.Statuses.DataSource = Me.GebuchtalsBindingSource
        Me.SchedulerDataStorage1.Statuses.Mappings.Brush = "farbe"
        Me.SchedulerDataStorage1.Statuses.Mappings.DisplayName = "gebucht"
        Me.SchedulerDataStorage1.Statuses.Mappings.Id = "ID"
        Me.SchedulerDataStorage1.Statuses.Mappings.MenuCaption = "gebucht"
        'TermineBindingSource
        Me.TermineBindingSource.DataMember = "Termine"
        Me.TermineBindingSource.DataSource = Me.TerminplanerDataSet
        'TerminplanerDataSet
        Me.TerminplanerDataSet.DataSetName = "TerminplanerDataSet"
        Me.TerminplanerDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'TerminartenBindingSource
        Me.TerminartenBindingSource.DataMember = "Terminarten"
        Me.TerminartenBindingSource.DataSource = Me.TerminplanerDataSet
        'PersonenBindingSource
        Me.PersonenBindingSource.DataMember = "Personen"
        Me.PersonenBindingSource.DataSource = Me.TerminplanerDataSet
        'GebuchtalsBindingSource
        Me.GebuchtalsBindingSource.DataMember = "Gebuchtals"
        Me.GebuchtalsBindingSource.DataSource = Me.TerminplanerDataSet
        'BackstageViewControl1
        Me.BackstageViewControl1.BackstageViewShowRibbonItems = CType(2, DevExpress.XtraBars.Ribbon.BackstageViewShowRibbonItems)
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientArchiv)
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewDrucken)
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientAdrImport)
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewHilfe)
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewInfo)
        Me.BackstageViewControl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewButtonItem2)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator1)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewTabDrucken)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator5)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewTabItem3)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewTabArchive)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator2)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator4)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewTabHilfe)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewTabInfo)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator3)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewButtonEnde)
        Me.BackstageViewControl1.Location = New System.Drawing.Point(657, 81)
        Me.BackstageViewControl1.Name = "BackstageViewControl1"
        Me.BackstageViewControl1.Office2013StyleOptions.RightPaneContentVerticalOffset = 70
        Me.BackstageViewControl1.OwnerControl = Me.RibbonControl
        Me.BackstageViewControl1.SelectedTab = Me.BackstageViewTabArchive
        Me.BackstageViewControl1.SelectedTabIndex = 5
        Me.BackstageViewControl1.Size = New System.Drawing.Size(746, 300)
        Me.BackstageViewControl1.Style = DevExpress.XtraBars.Ribbon.BackstageViewStyle.Office2013
        Me.BackstageViewControl1.TabIndex = 41
        Me.BackstageViewControl1.Text = "BackstageViewControl1"
        Me.BackstageViewControl1.VisibleInDesignTime = True
        'BackstageViewClientArchiv
        Me.BackstageViewClientArchiv.AutoScroll = True
        Me.BackstageViewClientArchiv.Location = New System.Drawing.Point(320, 71)
        Me.BackstageViewClientArchiv.Name = "BackstageViewClientArchiv"
        Me.BackstageViewClientArchiv.Size = New System.Drawing.Size(408, 228)
        Me.BackstageViewClientArchiv.TabIndex = 4
        'BackstageViewDrucken
        Me.BackstageViewDrucken.Location = New System.Drawing.Point(320, 70)
        Me.BackstageViewDrucken.Name = "BackstageViewDrucken"
        Me.BackstageViewDrucken.Size = New System.Drawing.Size(409, 230)
        Me.BackstageViewDrucken.TabIndex = 8
        'BackstageViewClientAdrImport
        Me.BackstageViewClientAdrImport.Location = New System.Drawing.Point(320, 70)
        Me.BackstageViewClientAdrImport.Name = "BackstageViewClientAdrImport"
        Me.BackstageViewClientAdrImport.Size = New System.Drawing.Size(409, 230)
        Me.BackstageViewClientAdrImport.TabIndex = 3
        'BackstageViewHilfe
        Me.BackstageViewHilfe.Controls.Add(Me.WebBrowser1)
        Me.BackstageViewHilfe.Location = New System.Drawing.Point(320, 70)
        Me.BackstageViewHilfe.Name = "BackstageViewHilfe"
        Me.BackstageViewHilfe.Size = New System.Drawing.Size(409, 230)
        Me.BackstageViewHilfe.TabIndex = 5
        'WebBrowser1
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(409, 230)
        Me.WebBrowser1.TabIndex = 0
        Me.WebBrowser1.Url = New System.Uri("https://www.planer-shop.example/forum", System.UriKind.Absolute)
        'BackstageViewInfo
        Me.BackstageViewInfo.Location = New System.Drawing.Point(320, 70)
        Me.BackstageViewInfo.Name = "BackstageViewInfo"
        Me.BackstageViewInfo.Size = New System.Drawing.Size(409, 230)
        Me.BackstageViewInfo.TabIndex = 6
        'BackstageViewButtonItem2
        Me.BackstageViewButtonItem2.Caption = "Terminplaner-Datei öffnen"
        Me.BackstageViewButtonItem2.ImageOptions.ItemNormal.Image = CType(resources.GetObject("BackstageViewButtonItem2.ImageOptions.ItemNormal.Image"), System.Drawing.Image)
        Me.BackstageViewButtonItem2.Name = "BackstageViewButtonItem2"
        'BackstageViewItemSeparator1
        Me.BackstageViewItemSeparator1.Name = "BackstageViewItemSeparator1"
        'BackstageViewTabDrucken
        Me.BackstageViewTabDrucken.Caption = "Drucken"
        Me.BackstageViewTabDrucken.ContentControl = Me.BackstageViewDrucken
        Me.BackstageViewTabDrucken.ImageOptions.ItemNormal.Image = CType(resources.GetObject("BackstageViewTabDrucken.ImageOptions.ItemNormal.Image"), System.Drawing.Image)
        Me.BackstageViewTabDrucken.Name = "BackstageViewTabDrucken"
        'BackstageViewItemSeparator5
        Me.BackstageViewItemSeparator5.Name = "BackstageViewItemSeparator5"
        'BackstageViewTabItem3
        Me.BackstageViewTabItem3.Caption = "Adressen importieren"
        Me.BackstageViewTabItem3.ContentControl = Me.BackstageViewClientAdrImport
        Me.BackstageViewTabItem3.ImageOptions.ItemNormal.Image = CType(resources.GetObject("BackstageViewTabItem3.ImageOptions.ItemNormal.Image"), System.Drawing.Image)
        Me.BackstageViewTabItem3.Name = "BackstageViewTabItem3"
        'BackstageViewTabArchive
        Me.BackstageViewTabArchive.Caption = "Archivieren alter Termine und Aufgaben"
        Me.BackstageViewTabArchive.ContentControl = Me.BackstageViewClientArchiv
        Me.BackstageViewTabArchive.ImageOptions.ItemNormal.Image = CType(resources.GetObject("BackstageViewTabArchive.ImageOptions.ItemNormal.Image"), System.Drawing.Image)
        Me.BackstageViewTabArchive.Name = "BackstageViewTabArchive"
        Me.BackstageViewTabArchive.Selected = True
        'BackstageViewItemSeparator2
        Me.BackstageViewItemSeparator2.Name = "BackstageViewItemSeparator2"
        'BackstageViewItemSeparator4
        Me.BackstageViewItemSeparator4.Name = "BackstageViewItemSeparator4"
        'BackstageViewTabHilfe
        Me.BackstageViewTabHilfe.Caption = "Hilfe"
        Me.BackstageViewTabHilfe.ContentControl = Me.BackstageViewHilfe
        Me.BackstageViewTabHilfe.ImageOptions.ItemNormal.Image = CType(resources.GetObject("BackstageViewTabHilfe.ImageOptions.ItemNormal.Image"), System.Drawing.Image)
        Me.BackstageViewTabHilfe.Name = "BackstageViewTabHilfe"
        'BackstageViewTabInfo
        Me.BackstageViewTabInfo.Caption = "Info"
        Me.BackstageViewTabInfo.ContentControl = Me.BackstageViewInfo
        Me.BackstageViewTabInfo.ImageOptions.ItemNormal.Image = CType(resources.GetObject("BackstageViewTabInfo.ImageOptions.ItemNormal.Image"), System.Drawing.Image)
        Me.BackstageViewTabInfo.Name = "BackstageViewTabInfo"
        'BackstageViewItemSeparator3
        Me.BackstageViewItemSeparator3.Name = "BackstageViewItemSeparator3"
        'BackstageViewButtonEnde
        Me.BackstageViewButtonEnde.Caption = "Beenden"
        Me.BackstageViewButtonEnde.ImageOptions.ItemNormal.Image = CType(resources.GetObject("BackstageViewButtonEnde.ImageOptions.ItemNormal.Image"), System.Drawing.Image)
        Me.BackstageViewButtonEnde.Name = "BackstageViewButtonEnde"
        'RibbonControl
        Me.RibbonControl.AllowCustomization = True
        Me.RibbonControl.ApplicationButtonDropDownControl = Me.BackstageViewControl1
        Me.RibbonControl.ApplicationButtonText = "Datei"
        Me.RibbonControl.AutoSizeItems = True
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl.ExpandCollapseItem, Me.RibbonControl.SearchEditItem, Me.OpenScheduleItem1, Me.SaveScheduleItem1, Me.PrintPreviewItem1, Me.PrintItem1, Me.PrintPageSetupItem1, Me.NewAppointmentItem1, Me.NavigateViewBackwardItem1, Me.NavigateViewForwardItem1, Me.GotoTodayItem1, Me.ViewZoomInItem1, Me.ViewZoomOutItem1, Me.SwitchToDayViewItem1, Me.SwitchToWorkWeekViewItem1, Me.SwitchToWeekViewItem1, Me.SwitchToMonthViewItem1, Me.SwitchToGanttViewItem1, Me.SwitchToAgendaViewItem1, Me.GroupByDateItem1, Me.GroupByResourceItem1, Me.SwitchTimeScalesItem1, Me.SwitchTimeScalesCaptionItem1, Me.SwitchCompressWeekendItem1, Me.SwitchShowWorkTimeOnlyItem1, Me.SwitchCellsAutoHeightItem1, Me.ChangeSnapToCellsUIItem1, Me.EditAppointmentQueryItem1, Me.EditOccurrenceUICommandItem1, Me.EditSeriesUICommandItem1, Me.DeleteAppointmentsItem1, Me.DeleteOccurrenceItem1, Me.DeleteSeriesItem1, Me.SplitAppointmentItem1, Me.ChangeAppointmentStatusItem1, Me.ChangeAppointmentLabelItem1, Me.ToggleRecurrenceItem1, Me.ChangeAppointmentReminderItem1, Me.BarButtonKalender, Me.BarButtonTeilnehmer, Me.BarButtonTerminarten, Me.BarButtonAnzeigenAls, Me.Goo, Me.BarButtonDesign, Me.BarButtonAlarm, Me.BarButtonPasswort, Me.BarNoAnmeldung, Me.TextBenutzer, Me.TextPasswort, Me.BarButtonAnmelden, Me.BarAngemeldet, Me.BarButtonAbmelden, Me.BarToggleSwitchItem1, Me.BarCheckFeiertage, Me.BarButtonFeiertageNeu, Me.BarButtonSQL, Me.BarEditItem2, Me.BarCheckPool, Me.BarStaticItem1, Me.BarCheckSuchen, Me.BarButtonAufgabenStand, Me.BarButtonAufgabenWichtig, Me.BarButtonAufgabenArbeit, Me.BarButtonAufgabenNeu, Me.BarButtonAufgabeLoesch, Me.BarCheckItem1, Me.BarButtonKategorie})
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.MaxItemId = 85
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonTermin, Me.RibbonUrlaub, Me.RibbonAnmeldung, Me.RibbonEinstellung, Me.RibbonAufgaben, Me.RibbonAdressen})
        Me.RibbonControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemSpinEdit1, Me.RepositoryItemDuration2, Me.RepositoryItemTextEdit1, Me.RepositoryItemTextEdit2, Me.RepositoryItemSearchLookUpEdit1, Me.RepositoryItemSearchControl4, Me.RepositoryItemDuration3, Me.RepositoryItemSearchControl5})
        Me.RibbonControl.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl.ShowItemCaptionsInPageHeader = True
        Me.RibbonControl.Size = New System.Drawing.Size(1560, 161)
        'OpenScheduleItem1
        Me.OpenScheduleItem1.Id = 1
        Me.OpenScheduleItem1.Name = "OpenScheduleItem1"
        'SaveScheduleItem1
        Me.SaveScheduleItem1.Id = 2
        Me.SaveScheduleItem1.Name = "SaveScheduleItem1"
        'PrintPreviewItem1
        Me.PrintPreviewItem1.Id = 3
        Me.PrintPreviewItem1.Name = "PrintPreviewItem1"
        'PrintItem1
        Me.PrintItem1.Id = 4
        Me.PrintItem1.Name = "PrintItem1"
        'PrintPageSetupItem1
        Me.PrintPageSetupItem1.Id = 5
        Me.PrintPageSetupItem1.Name = "PrintPageSetupItem1"
        'NewAppointmentItem1
        Me.NewAppointmentItem1.Id = 6
        Me.NewAppointmentItem1.LargeWidth = 85
        Me.NewAppointmentItem1.Name = "NewAppointmentItem1"
        'NavigateViewBackwardItem1
        Me.NavigateViewBackwardItem1.Id = 8
        Me.NavigateViewBackwardItem1.Name = "NavigateViewBackwardItem1"
        'NavigateViewForwardItem1
        Me.NavigateViewForwardItem1.Id = 9
        Me.NavigateViewForwardItem1.Name = "NavigateViewForwardItem1"
        'GotoTodayItem1
        Me.GotoTodayItem1.Id = 10
        Me.GotoTodayItem1.Name = "GotoTodayItem1"
        'ViewZoomInItem1
        Me.ViewZoomInItem1.Id = 11
        Me.ViewZoomInItem1.Name = "ViewZoomInItem1"
        'ViewZoomOutItem1
        Me.ViewZoomOutItem1.Id = 12
        Me.ViewZoomOutItem1.Name = "ViewZoomOutItem1"
        'SwitchToDayViewItem1
        Me.SwitchToDayViewItem1.Id = 13
        Me.SwitchToDayViewItem1.Name = "SwitchToDayViewItem1"
        'SwitchToWorkWeekViewItem1
        Me.SwitchToWorkWeekViewItem1.Id = 14
        Me.SwitchToWorkWeekViewItem1.Name = "SwitchToWorkWeekViewItem1"
        'SwitchToWeekViewItem1
        Me.SwitchToWeekViewItem1.Id = 15
        Me.SwitchToWeekViewItem1.Name = "SwitchToWeekViewItem1"
        'SwitchToMonthViewItem1
        Me.SwitchToMonthViewItem1.Id = 17
        Me.SwitchToMonthViewItem1.Name = "SwitchToMonthViewItem1"
        'SwitchToGanttViewItem1
        Me.SwitchToGanttViewItem1.Id = 19
        Me.SwitchToGanttViewItem1.Name = "SwitchToGanttViewItem1"
        'SwitchToAgendaViewItem1
        Me.SwitchToAgendaViewItem1.Id = 20
        Me.SwitchToAgendaViewItem1.Name = "SwitchToAgendaViewItem1"
        'GroupByDateItem1
        Me.GroupByDateItem1.Id = 23
        Me.GroupByDateItem1.Name = "GroupByDateItem1"
        'GroupByResourceItem1
        Me.GroupByResourceItem1.Id = 24
        Me.GroupByResourceItem1.Name = "GroupByResourceItem1"
        'SwitchTimeScalesItem1
        Me.SwitchTimeScalesItem1.Id = 25
        Me.SwitchTimeScalesItem1.LargeWidth = 100
        Me.SwitchTimeScalesItem1.Name = "SwitchTimeScalesItem1"
        'SwitchTimeScalesCaptionItem1
        Me.SwitchTimeScalesCaptionItem1.Id = 27
        Me.SwitchTimeScalesCaptionItem1.Name = "SwitchTimeScalesCaptionItem1"
        'SwitchCompressWeekendItem1
        Me.SwitchCompressWeekendItem1.Id = 28
        Me.SwitchCompressWeekendItem1.Name = "SwitchCompressWeekendItem1"
        'SwitchShowWorkTimeOnlyItem1
        Me.SwitchShowWorkTimeOnlyItem1.Id = 29
        Me.SwitchShowWorkTimeOnlyItem1.Name = "SwitchShowWorkTimeOnlyItem1"
        'SwitchCellsAutoHeightItem1
        Me.SwitchCellsAutoHeightItem1.Id = 30
        Me.SwitchCellsAutoHeightItem1.Name = "SwitchCellsAutoHeightItem1"
        'ChangeSnapToCellsUIItem1
        Me.ChangeSnapToCellsUIItem1.Id = 31
        Me.ChangeSnapToCellsUIItem1.Name = "ChangeSnapToCellsUIItem1"
        'EditAppointmentQueryItem1
        Me.EditAppointmentQueryItem1.Id = 32
        Me.EditAppointmentQueryItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.EditOccurrenceUICommandItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.EditSeriesUICommandItem1)})
        Me.EditAppointmentQueryItem1.Name = "EditAppointmentQueryItem1"
        Me.EditAppointmentQueryItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'EditOccurrenceUICommandItem1
        Me.EditOccurrenceUICommandItem1.Id = 33
        Me.EditOccurrenceUICommandItem1.Name = "EditOccurrenceUICommandItem1"
        'EditSeriesUICommandItem1
        Me.EditSeriesUICommandItem1.Id = 34
        Me.EditSeriesUICommandItem1.Name = "EditSeriesUICommandItem1"
        'DeleteAppointmentsItem1
        Me.DeleteAppointmentsItem1.Id = 35
        Me.DeleteAppointmentsItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteOccurrenceItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteSeriesItem1)})
        Me.DeleteAppointmentsItem1.Name = "DeleteAppointmentsItem1"
        Me.DeleteAppointmentsItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'DeleteOccurrenceItem1
        Me.DeleteOccurrenceItem1.Id = 36
        Me.DeleteOccurrenceItem1.Name = "DeleteOccurrenceItem1"
        'DeleteSeriesItem1
        Me.DeleteSeriesItem1.Id = 37
        Me.DeleteSeriesItem1.Name = "DeleteSeriesItem1"
        'SplitAppointmentItem1
        Me.SplitAppointmentItem1.Id = 38
        Me.SplitAppointmentItem1.Name = "SplitAppointmentItem1"
        'ChangeAppointmentStatusItem1
        Me.ChangeAppointmentStatusItem1.Id = 39
        Me.ChangeAppointmentStatusItem1.Name = "ChangeAppointmentStatusItem1"
        'ChangeAppointmentLabelItem1
        Me.ChangeAppointmentLabelItem1.Id = 40
        Me.ChangeAppointmentLabelItem1.Name = "ChangeAppointmentLabelItem1"
        'ToggleRecurrenceItem1
        Me.ToggleRecurrenceItem1.Id = 41
        Me.ToggleRecurrenceItem1.Name = "ToggleRecurrenceItem1"
        'ChangeAppointmentReminderItem1
        Me.ChangeAppointmentReminderItem1.Edit = Me.RepositoryItemDuration2
        Me.ChangeAppointmentReminderItem1.Id = 42
        Me.ChangeAppointmentReminderItem1.Name = "ChangeAppointmentReminderItem1"
        'RepositoryItemDuration2
        Me.RepositoryItemDuration2.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemDuration2.AutoHeight = False
        Me.RepositoryItemDuration2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDuration2.DisabledStateText = Nothing
        Me.RepositoryItemDuration2.Name = "RepositoryItemDuration2"
        Me.RepositoryItemDuration2.ShowEmptyItem = True
        Me.RepositoryItemDuration2.ValidateOnEnterKey = True
        'BarButtonKalender
        Me.BarButtonKalender.Caption = "Kalender Einstellungen"
        Me.BarButtonKalender.Id = 46
        Me.BarButtonKalender.ImageOptions.Image = CType(resources.GetObject("BarButtonKalender.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonKalender.LargeWidth = 100
        Me.BarButtonKalender.Name = "BarButtonKalender"
        Me.BarButtonKalender.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        'BarButtonTeilnehmer
        Me.BarButtonTeilnehmer.Caption = "Teilnehmer anlegen und bearbeiten"
        Me.BarButtonTeilnehmer.Id = 47
        Me.BarButtonTeilnehmer.ImageOptions.Image = CType(resources.GetObject("BarButtonTeilnehmer.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonTeilnehmer.LargeWidth = 100
        Me.BarButtonTeilnehmer.Name = "BarButtonTeilnehmer"
        Me.BarButtonTeilnehmer.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        'BarButtonTerminarten
        Me.BarButtonTerminarten.Caption = "Terminarten"
        Me.BarButtonTerminarten.Id = 48
        Me.BarButtonTerminarten.ImageOptions.Image = CType(resources.GetObject("BarButtonTerminarten.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonTerminarten.LargeWidth = 100
        Me.BarButtonTerminarten.Name = "BarButtonTerminarten"
        Me.BarButtonTerminarten.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        'BarButtonAnzeigenAls
        Me.BarButtonAnzeigenAls.Caption = "Anzeigen als"
        Me.BarButtonAnzeigenAls.Id = 49
        Me.BarButtonAnzeigenAls.ImageOptions.Image = CType(resources.GetObject("BarButtonAnzeigenAls.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonAnzeigenAls.LargeWidth = 100
        Me.BarButtonAnzeigenAls.Name = "BarButtonAnzeigenAls"
        Me.BarButtonAnzeigenAls.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        'Goo
        Me.Goo.Caption = "Google Synchronisierung"
        Me.Goo.Id = 50
        Me.Goo.ImageOptions.Image = CType(resources.GetObject("Goo.ImageOptions.Image"), System.Drawing.Image)
        Me.Goo.LargeWidth = 100
        Me.Goo.Name = "Goo"
        Me.Goo.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        'BarButtonDesign
        Me.BarButtonDesign.Caption = "Kalender-Design"
        Me.BarButtonDesign.Id = 51
        Me.BarButtonDesign.ImageOptions.Image = CType(resources.GetObject("BarButtonDesign.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonDesign.LargeWidth = 100
        Me.BarButtonDesign.Name = "BarButtonDesign"
        Me.BarButtonDesign.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        'BarButtonAlarm
        Me.BarButtonAlarm.Caption = "Alarm und Erinnerung"
        Me.BarButtonAlarm.Id = 52
        Me.BarButtonAlarm.ImageOptions.Image = CType(resources.GetObject("BarButtonAlarm.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonAlarm.LargeWidth = 100
        Me.BarButtonAlarm.Name = "BarButtonAlarm"
        Me.BarButtonAlarm.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        'BarButtonPasswort
        Me.BarButtonPasswort.Caption = "Benutzer und Passwort"
        Me.BarButtonPasswort.Id = 53
        Me.BarButtonPasswort.ImageOptions.Image = CType(resources.GetObject("BarButtonPasswort.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonPasswort.LargeWidth = 100
        Me.BarButtonPasswort.Name = "BarButtonPasswort"
        Me.BarButtonPasswort.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        'BarNoAnmeldung
        Me.BarNoAnmeldung.Caption = "Sie sind nicht angemeldet"
        Me.BarNoAnmeldung.Id = 55
        Me.BarNoAnmeldung.ImageOptions.Image = CType(resources.GetObject("BarNoAnmeldung.ImageOptions.Image"), System.Drawing.Image)
        Me.BarNoAnmeldung.ItemAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BarNoAnmeldung.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BarNoAnmeldung.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BarNoAnmeldung.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BarNoAnmeldung.LargeWidth = 150
        Me.BarNoAnmeldung.Name = "BarNoAnmeldung"
        Me.BarNoAnmeldung.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        'TextBenutzer
        Me.TextBenutzer.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.TextBenutzer.Caption = "Benutzername"
        Me.TextBenutzer.Edit = Me.RepositoryItemTextEdit1
        Me.TextBenutzer.EditWidth = 150
        Me.TextBenutzer.Id = 56
        Me.TextBenutzer.Name = "TextBenutzer"
        'RepositoryItemTextEdit1
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        'TextPasswort
        Me.TextPasswort.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.TextPasswort.Caption = "Passwort"
        Me.TextPasswort.Edit = Me.RepositoryItemTextEdit2
        Me.TextPasswort.EditWidth = 150
        Me.TextPasswort.Id = 57
        Me.TextPasswort.Name = "TextPasswort"
        'RepositoryItemTextEdit2
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        Me.RepositoryItemTextEdit2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        'BarButtonAnmelden
        Me.BarButtonAnmelden.Caption = "anmelden"
        Me.BarButtonAnmelden.Id = 58
        Me.BarButtonAnmelden.ImageOptions.Image = CType(resources.GetObject("BarButtonAnmelden.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonAnmelden.ItemAppearance.Normal.BackColor = System.Drawing.Color.Lime
        Me.BarButtonAnmelden.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BarButtonAnmelden.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BarButtonAnmelden.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BarButtonAnmelden.LargeWidth = 100
        Me.BarButtonAnmelden.Name = "BarButtonAnmelden"
        Me.BarButtonAnmelden.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        'BarAngemeldet
        Me.BarAngemeldet.Caption = "Sie sind angemeldet"
        Me.BarAngemeldet.Id = 59
        Me.BarAngemeldet.ImageOptions.Image = CType(resources.GetObject("BarAngemeldet.ImageOptions.Image"), System.Drawing.Image)
        Me.BarAngemeldet.ItemAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BarAngemeldet.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BarAngemeldet.LargeWidth = 150
        Me.BarAngemeldet.Name = "BarAngemeldet"
        Me.BarAngemeldet.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.BarAngemeldet.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        'BarButtonAbmelden
        Me.BarButtonAbmelden.Caption = "abmelden"
        Me.BarButtonAbmelden.Id = 60
        Me.BarButtonAbmelden.ImageOptions.Image = CType(resources.GetObject("BarButtonAbmelden.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonAbmelden.LargeWidth = 100
        Me.BarButtonAbmelden.Name = "BarButtonAbmelden"
        Me.BarButtonAbmelden.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.BarButtonAbmelden.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        'BarToggleSwitchItem1
        Me.BarToggleSwitchItem1.Caption = "BarToggleSwitchItem1"
        Me.BarToggleSwitchItem1.Id = 63
        Me.BarToggleSwitchItem1.Name = "BarToggleSwitchItem1"
        'BarCheckFeiertage
        Me.BarCheckFeiertage.Caption = "Feiertage anzeigen"
        Me.BarCheckFeiertage.Id = 64
        Me.BarCheckFeiertage.ImageOptions.Image = CType(resources.GetObject("BarCheckFeiertage.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCheckFeiertage.LargeWidth = 100
        Me.BarCheckFeiertage.Name = "BarCheckFeiertage"
        Me.BarCheckFeiertage.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        'BarButtonFeiertageNeu
        Me.BarButtonFeiertageNeu.Caption = "Feiertage eintragen"
        Me.BarButtonFeiertageNeu.Id = 65
        Me.BarButtonFeiertageNeu.ImageOptions.Image = CType(resources.GetObject("BarButtonFeiertageNeu.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonFeiertageNeu.LargeWidth = 100
        Me.BarButtonFeiertageNeu.Name = "BarButtonFeiertageNeu"
        Me.BarButtonFeiertageNeu.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        'BarButtonSQL
        Me.BarButtonSQL.Caption = "Adressen mit SQL-Datenbank verbinden"
        Me.BarButtonSQL.Id = 67
        Me.BarButtonSQL.ImageOptions.Image = CType(resources.GetObject("BarButtonSQL.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonSQL.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonSQL.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonSQL.LargeWidth = 150
        Me.BarButtonSQL.Name = "BarButtonSQL"
        Me.BarButtonSQL.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        'BarEditItem2
        Me.BarEditItem2.Caption = "in Adressen suchen:"
        Me.BarEditItem2.Edit = Me.RepositoryItemSearchControl4
        Me.BarEditItem2.EditWidth = 250
        Me.BarEditItem2.Id = 69
        Me.BarEditItem2.Name = "BarEditItem2"
        'RepositoryItemSearchControl4
        Me.RepositoryItemSearchControl4.AutoHeight = False
        Me.RepositoryItemSearchControl4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton()})
        Me.RepositoryItemSearchControl4.Client = Me.GridAdressen
        Me.RepositoryItemSearchControl4.Name = "RepositoryItemSearchControl4"
        'GridAdressen
        Me.TableLayoutPanelADR.SetColumnSpan(Me.GridAdressen, 3)
        Me.GridAdressen.DataSource = Me.AdressenBindingSource
        Me.GridAdressen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridAdressen.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridAdressen.Location = New System.Drawing.Point(3, 248)
        Me.GridAdressen.MainView = Me.GridView1
        Me.GridAdressen.Name = "GridAdressen"
        Me.GridAdressen.Size = New System.Drawing.Size(1296, 284)
        Me.GridAdressen.TabIndex = 38
        Me.GridAdressen.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        'AdressenBindingSource
        Me.AdressenBindingSource.DataMember = "Adressen"
        Me.AdressenBindingSource.DataSource = Me.TerminplanerDataSet
        'GridView1
        Me.GridView1.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Empty.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView1.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseFont = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.ColumnPanelRowHeight = 25
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colKDNR, Me.colRubrik, Me.colAnrede, Me.colFirma, Me.colVorname, Me.colNachname, Me.colStrasse, Me.colPLZOrt, Me.colOrt, Me.colTelefonZentrale, Me.colTelefonDurchwahl, Me.colMobil, Me.colEMail, Me.colKontonummer, Me.colBank, Me.colAnlagedatum, Me.colBemerkung, Me.colWWWAdresse})
        Me.GridView1.GridControl = Me.GridAdressen
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsLayout.Columns.AddNewColumns = False
        Me.GridView1.OptionsLayout.Columns.RemoveOldColumns = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.PaintStyleName = "Office2003"
        'colID
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        'colKDNR
        Me.colKDNR.FieldName = "KDNR"
        Me.colKDNR.Name = "colKDNR"
        Me.colKDNR.OptionsColumn.AllowEdit = False
        Me.colKDNR.Visible = True
        Me.colKDNR.VisibleIndex = 0
        Me.colKDNR.Width = 46
        'colRubrik
        Me.colRubrik.FieldName = "Rubrik"
        Me.colRubrik.Name = "colRubrik"
        Me.colRubrik.OptionsColumn.AllowEdit = False
        Me.colRubrik.Visible = True
        Me.colRubrik.VisibleIndex = 1
        Me.colRubrik.Width = 82
        'colAnrede
        Me.colAnrede.FieldName = "Anrede"
        Me.colAnrede.Name = "colAnrede"
        Me.colAnrede.OptionsColumn.AllowEdit = False
        'colFirma
        Me.colFirma.FieldName = "Firma"
        Me.colFirma.Name = "colFirma"
        Me.colFirma.OptionsColumn.AllowEdit = False
        Me.colFirma.Visible = True
        Me.colFirma.VisibleIndex = 2
        Me.colFirma.Width = 97
        'colVorname
        Me.colVorname.FieldName = "Vorname"
        Me.colVorname.Name = "colVorname"
        Me.colVorname.OptionsColumn.AllowEdit = False
        Me.colVorname.Visible = True
        Me.colVorname.VisibleIndex = 3
        'colNachname
        Me.colNachname.FieldName = "Nachname"
        Me.colNachname.Name = "colNachname"
        Me.colNachname.OptionsColumn.AllowEdit = False
        Me.colNachname.Visible = True
        Me.colNachname.VisibleIndex = 4
        Me.colNachname.Width = 88
        'colStrasse
        Me.colStrasse.FieldName = "Strasse"
        Me.colStrasse.Name = "colStrasse"
        Me.colStrasse.OptionsColumn.AllowEdit = False
        Me.colStrasse.Visible = True
        Me.colStrasse.VisibleIndex = 5
        Me.colStrasse.Width = 84
        'colPLZOrt
        Me.colPLZOrt.FieldName = "PLZOrt"
        Me.colPLZOrt.Name = "colPLZOrt"
        Me.colPLZOrt.OptionsColumn.AllowEdit = False
        Me.colPLZOrt.Width = 85
        'colOrt
        Me.colOrt.FieldName = "Ort"
        Me.colOrt.Name = "colOrt"
        Me.colOrt.OptionsColumn.AllowEdit = False
        Me.colOrt.Visible = True
        Me.colOrt.VisibleIndex = 6
        Me.colOrt.Width = 115
        'colTelefonZentrale
        Me.colTelefonZentrale.FieldName = "TelefonZentrale"
        Me.colTelefonZentrale.Name = "colTelefonZentrale"
        Me.colTelefonZentrale.OptionsColumn.AllowEdit = False
        Me.colTelefonZentrale.Visible = True
        Me.colTelefonZentrale.VisibleIndex = 7
        Me.colTelefonZentrale.Width = 140
        'colTelefonDurchwahl
        Me.colTelefonDurchwahl.FieldName = "TelefonDurchwahl"
        Me.colTelefonDurchwahl.Name = "colTelefonDurchwahl"
        Me.colTelefonDurchwahl.OptionsColumn.AllowEdit = False
        Me.colTelefonDurchwahl.Width = 20
        'colMobil
        Me.colMobil.FieldName = "Mobil"
        Me.colMobil.Name = "colMobil"
        Me.colMobil.OptionsColumn.AllowEdit = False
        Me.colMobil.Width = 20
        'colEMail
        Me.colEMail.FieldName = "EMail"
        Me.colEMail.Name = "colEMail"
        Me.colEMail.OptionsColumn.AllowEdit = False
        'colKontonummer
        Me.colKontonummer.FieldName = "Kontonummer"
        Me.colKontonummer.Name = "colKontonummer"
        'colBank
        Me.colBank.FieldName = "Bank"
        Me.colBank.Name = "colBank"
        'colAnlagedatum
        Me.colAnlagedatum.FieldName = "Anlagedatum"
        Me.colAnlagedatum.Name = "colAnlagedatum"
        'colBemerkung
        Me.colBemerkung.FieldName = "Bemerkung"
        Me.colBemerkung.Name = "colBemerkung"
        'colWWWAdresse
        Me.colWWWAdresse.FieldName = "WWWAdresse"
        Me.colWWWAdresse.Name = "colWWWAdresse"
        'BarCheckPool
        Me.BarCheckPool.Caption = "offene Terminliste"
        Me.BarCheckPool.Id = 71
        Me.BarCheckPool.ImageOptions.Image = CType(resources.GetObject("BarCheckPool.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCheckPool.LargeWidth = 100
        Me.BarCheckPool.Name = "BarCheckPool"
        Me.BarCheckPool.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        'BarStaticItem1
        Me.BarStaticItem1.Caption = "um die Zeitskala zu ändern klicken Sie mit der rechten Maustaste in den Urlaubsplaner"
        Me.BarStaticItem1.Id = 73
        Me.BarStaticItem1.Name = "BarStaticItem1"
        'BarCheckSuchen
        Me.BarCheckSuchen.Caption = "Termine suchen"
        Me.BarCheckSuchen.Id = 77
        Me.BarCheckSuchen.ImageOptions.Image = CType(resources.GetObject("BarCheckSuchen.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCheckSuchen.ImageOptions.LargeImage = CType(resources.GetObject("BarCheckSuchen.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarCheckSuchen.LargeWidth = 85
        Me.BarCheckSuchen.Name = "BarCheckSuchen"
        'BarButtonAufgabenStand
        Me.BarButtonAufgabenStand.Caption = "Standard"
        Me.BarButtonAufgabenStand.Id = 78
        Me.BarButtonAufgabenStand.LargeWidth = 100
        Me.BarButtonAufgabenStand.Name = "BarButtonAufgabenStand"
        Me.BarButtonAufgabenStand.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        'BarButtonAufgabenWichtig
        Me.BarButtonAufgabenWichtig.Caption = "ganz wichtig!"
        Me.BarButtonAufgabenWichtig.Id = 79
        Me.BarButtonAufgabenWichtig.LargeWidth = 100
        Me.BarButtonAufgabenWichtig.Name = "BarButtonAufgabenWichtig"
        Me.BarButtonAufgabenWichtig.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        'BarButtonAufgabenArbeit
        Me.BarButtonAufgabenArbeit.Caption = "ist in Arbeit"
        Me.BarButtonAufgabenArbeit.Id = 80
        Me.BarButtonAufgabenArbeit.LargeWidth = 100
        Me.BarButtonAufgabenArbeit.Name = "BarButtonAufgabenArbeit"
        Me.BarButtonAufgabenArbeit.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        'BarButtonAufgabenNeu
        Me.BarButtonAufgabenNeu.Caption = "neue Aufgabe"
        Me.BarButtonAufgabenNeu.Id = 81
        Me.BarButtonAufgabenNeu.ImageOptions.Image = CType(resources.GetObject("BarButtonAufgabenNeu.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonAufgabenNeu.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonAufgabenNeu.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonAufgabenNeu.LargeWidth = 100
        Me.BarButtonAufgabenNeu.Name = "BarButtonAufgabenNeu"
        Me.BarButtonAufgabenNeu.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        'BarButtonAufgabeLoesch
        Me.BarButtonAufgabeLoesch.Caption = "Aufgabe löschen"
        Me.BarButtonAufgabeLoesch.Id = 82
        Me.BarButtonAufgabeLoesch.ImageOptions.Image = CType(resources.GetObject("BarButtonAufgabeLoesch.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonAufgabeLoesch.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonAufgabeLoesch.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonAufgabeLoesch.LargeWidth = 100
        Me.BarButtonAufgabeLoesch.Name = "BarButtonAufgabeLoesch"
        Me.BarButtonAufgabeLoesch.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        'BarCheckItem1
        Me.BarCheckItem1.Caption = "auch erledigte Aufgaben anzeigen"
        Me.BarCheckItem1.Id = 83
        Me.BarCheckItem1.ImageOptions.Image = CType(resources.GetObject("BarCheckItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCheckItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarCheckItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarCheckItem1.Name = "BarCheckItem1"
        Me.BarCheckItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        'BarButtonKategorie
        Me.BarButtonKategorie.Caption = "Kategorien"
        Me.BarButtonKategorie.Id = 84
        Me.BarButtonKategorie.ImageOptions.Image = CType(resources.GetObject("BarButtonKategorie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonKategorie.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonKategorie.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonKategorie.Name = "BarButtonKategorie"
        'RibbonTermin
        Me.RibbonTermin.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.AppointmentRibbonPageGroup1, Me.NavigatorRibbonPageGroup1, Me.RibbonPageGroup3, Me.RibbonPageGroup5, Me.OptionsRibbonPageGroup1, Me.ArrangeRibbonPageGroup1, Me.GroupByRibbonPageGroup1, Me.RibbonPageGroup13})
        Me.RibbonTermin.ImageOptions.Image = CType(resources.GetObject("RibbonTermin.ImageOptions.Image"), System.Drawing.Image)
        Me.RibbonTermin.Name = "RibbonTermin"
        Me.RibbonTermin.Text = "Terminplaner"
        'AppointmentRibbonPageGroup1
        Me.AppointmentRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.AppointmentRibbonPageGroup1.ItemLinks.Add(Me.NewAppointmentItem1)
        Me.AppointmentRibbonPageGroup1.Name = "AppointmentRibbonPageGroup1"
        'NavigatorRibbonPageGroup1
        Me.NavigatorRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.NavigatorRibbonPageGroup1.ItemLinks.Add(Me.NavigateViewBackwardItem1)
        Me.NavigatorRibbonPageGroup1.ItemLinks.Add(Me.GotoTodayItem1)
        Me.NavigatorRibbonPageGroup1.ItemLinks.Add(Me.NavigateViewForwardItem1)
        Me.NavigatorRibbonPageGroup1.Name = "NavigatorRibbonPageGroup1"
        'RibbonPageGroup3
        Me.RibbonPageGroup3.ItemLinks.Add(Me.ViewZoomInItem1)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.ViewZoomOutItem1)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Zoomen"
        'RibbonPageGroup5
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarCheckSuchen)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Termine suchen"
        'OptionsRibbonPageGroup1
        Me.OptionsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.OptionsRibbonPageGroup1.ItemLinks.Add(Me.ChangeAppointmentStatusItem1)
        Me.OptionsRibbonPageGroup1.ItemLinks.Add(Me.ChangeAppointmentLabelItem1)
        Me.OptionsRibbonPageGroup1.ItemLinks.Add(Me.ToggleRecurrenceItem1)
        Me.OptionsRibbonPageGroup1.ItemLinks.Add(Me.ChangeAppointmentReminderItem1)
        Me.OptionsRibbonPageGroup1.Name = "OptionsRibbonPageGroup1"
        'ArrangeRibbonPageGroup1
        Me.ArrangeRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ArrangeRibbonPageGroup1.ItemLinks.Add(Me.SwitchToDayViewItem1)
        Me.ArrangeRibbonPageGroup1.ItemLinks.Add(Me.SwitchToWorkWeekViewItem1)
        Me.ArrangeRibbonPageGroup1.ItemLinks.Add(Me.SwitchToWeekViewItem1)
        Me.ArrangeRibbonPageGroup1.ItemLinks.Add(Me.SwitchToMonthViewItem1)
        Me.ArrangeRibbonPageGroup1.ItemLinks.Add(Me.SwitchToGanttViewItem1)
        Me.ArrangeRibbonPageGroup1.ItemLinks.Add(Me.SwitchToAgendaViewItem1)
        Me.ArrangeRibbonPageGroup1.Name = "ArrangeRibbonPageGroup1"
        'GroupByRibbonPageGroup1
        Me.GroupByRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.GroupByRibbonPageGroup1.ItemLinks.Add(Me.GroupByDateItem1)
        Me.GroupByRibbonPageGroup1.ItemLinks.Add(Me.GroupByResourceItem1)
        Me.GroupByRibbonPageGroup1.Name = "GroupByRibbonPageGroup1"
        'RibbonPageGroup13
        Me.RibbonPageGroup13.ItemLinks.Add(Me.BarCheckFeiertage)
        Me.RibbonPageGroup13.Name = "RibbonPageGroup13"
        Me.RibbonPageGroup13.Text = "Feiertage"
        'RibbonUrlaub
        Me.RibbonUrlaub.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup4, Me.RibbonPageGroup12, Me.RibbonPageGroup17})
        Me.RibbonUrlaub.ImageOptions.Image = CType(resources.GetObject("RibbonUrlaub.ImageOptions.Image"), System.Drawing.Image)
        Me.RibbonUrlaub.Name = "RibbonUrlaub"
        Me.RibbonUrlaub.Text = "Urlaubsplaner"
        'RibbonPageGroup4
        Me.RibbonPageGroup4.ItemLinks.Add(Me.SwitchTimeScalesItem1)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Zeitskala"
        'RibbonPageGroup12
        Me.RibbonPageGroup12.ItemLinks.Add(Me.NewAppointmentItem1)
        Me.RibbonPageGroup12.Name = "RibbonPageGroup12"
        Me.RibbonPageGroup12.Text = "Urlaubstermine"
        'RibbonPageGroup17
        Me.RibbonPageGroup17.ItemLinks.Add(Me.NavigateViewBackwardItem1)
        Me.RibbonPageGroup17.ItemLinks.Add(Me.GotoTodayItem1)
        Me.RibbonPageGroup17.ItemLinks.Add(Me.NavigateViewForwardItem1)
        Me.RibbonPageGroup17.Name = "RibbonPageGroup17"
        Me.RibbonPageGroup17.Text = "Navigieren"
        'RibbonAnmeldung
        Me.RibbonAnmeldung.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup9, Me.RibbonPageGroup10})
        Me.RibbonAnmeldung.ImageOptions.Image = CType(resources.GetObject("RibbonAnmeldung.ImageOptions.Image"), System.Drawing.Image)
        Me.RibbonAnmeldung.Name = "RibbonAnmeldung"
        Me.RibbonAnmeldung.Text = "Anmeldung"
        Me.RibbonAnmeldung.Visible = False
        'RibbonPageGroup1
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarNoAnmeldung)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarAngemeldet)
        Me.RibbonPageGroup1.ItemsLayout = DevExpress.XtraBars.Ribbon.RibbonPageGroupItemsLayout.TwoRows
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        'RibbonPageGroup9
        Me.RibbonPageGroup9.ItemLinks.Add(Me.TextBenutzer)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.TextPasswort)
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.Text = "Anmeldedaten eingeben"
        'RibbonPageGroup10
        Me.RibbonPageGroup10.ItemLinks.Add(Me.BarButtonAnmelden)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.BarButtonAbmelden)
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        'RibbonEinstellung
        Me.RibbonEinstellung.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup6, Me.RibbonPageGroup7, Me.RibbonPageGroup8, Me.RibbonPageGroup14, Me.RibbonPageGroup15})
        Me.RibbonEinstellung.ImageOptions.Image = CType(resources.GetObject("RibbonEinstellung.ImageOptions.Image"), System.Drawing.Image)
        Me.RibbonEinstellung.Name = "RibbonEinstellung"
        Me.RibbonEinstellung.Text = "Einstellungen"
        'RibbonPageGroup6
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonKalender)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonTeilnehmer)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonTerminarten)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonAnzeigenAls)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonKategorie)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.Goo)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.Text = "Kalendereinstellungen"
        'RibbonPageGroup7
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonDesign)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonAlarm)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.Text = "Mein Kalender-Design und Einstellungen"
        'RibbonPageGroup8
        Me.RibbonPageGroup8.ItemLinks.Add(Me.BarButtonPasswort)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.Text = "Sicherheit und Passwort"
        'RibbonPageGroup14
        Me.RibbonPageGroup14.ItemLinks.Add(Me.BarButtonFeiertageNeu)
        Me.RibbonPageGroup14.Name = "RibbonPageGroup14"
        Me.RibbonPageGroup14.Text = "Feiertage"
        'RibbonPageGroup15
        Me.RibbonPageGroup15.ItemLinks.Add(Me.BarButtonSQL)
        Me.RibbonPageGroup15.Name = "RibbonPageGroup15"
        Me.RibbonPageGroup15.Text = "SQL-Einstellungen"
        'RibbonAufgaben
        Me.RibbonAufgaben.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroupAufgaben, Me.RibbonPageGroupAufgL, Me.RibbonPageGroup11})
        Me.RibbonAufgaben.Name = "RibbonAufgaben"
        Me.RibbonAufgaben.Text = "Aufgaben"
        'RibbonPageGroupAufgaben
        Me.RibbonPageGroupAufgaben.Enabled = False
        Me.RibbonPageGroupAufgaben.ItemLinks.Add(Me.BarButtonAufgabenStand)
        Me.RibbonPageGroupAufgaben.ItemLinks.Add(Me.BarButtonAufgabenWichtig)
        Me.RibbonPageGroupAufgaben.ItemLinks.Add(Me.BarButtonAufgabenArbeit)
        Me.RibbonPageGroupAufgaben.Name = "RibbonPageGroupAufgaben"
        Me.RibbonPageGroupAufgaben.Text = "Aufgaben Kennzeichnen"
        'RibbonPageGroupAufgL
        Me.RibbonPageGroupAufgL.Enabled = False
        Me.RibbonPageGroupAufgL.ItemLinks.Add(Me.BarButtonAufgabenNeu)
        Me.RibbonPageGroupAufgL.ItemLinks.Add(Me.BarButtonAufgabeLoesch)
        Me.RibbonPageGroupAufgL.Name = "RibbonPageGroupAufgL"
        Me.RibbonPageGroupAufgL.Text = "Aufgaben anlegen oder löschen"
        'RibbonPageGroup11
        Me.RibbonPageGroup11.ItemLinks.Add(Me.BarCheckItem1)
        Me.RibbonPageGroup11.Name = "RibbonPageGroup11"
        Me.RibbonPageGroup11.Text = "erledigte Aufgaben"
        'RibbonAdressen
        Me.RibbonAdressen.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup16})
        Me.RibbonAdressen.Name = "RibbonAdressen"
        Me.RibbonAdressen.Text = "Adressen"
        'RibbonPageGroup16
        Me.RibbonPageGroup16.ItemLinks.Add(Me.BarEditItem2)
        Me.RibbonPageGroup16.Name = "RibbonPageGroup16"
        'RepositoryItemSpinEdit1
        Me.RepositoryItemSpinEdit1.AutoHeight = False
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSpinEdit1.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.RepositoryItemSpinEdit1.MaxValue = New Decimal(New Integer() {200, 0, 0, 0})
        Me.RepositoryItemSpinEdit1.MinValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        'RepositoryItemSearchLookUpEdit1
        Me.RepositoryItemSearchLookUpEdit1.AutoHeight = False
        Me.RepositoryItemSearchLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSearchLookUpEdit1.Name = "RepositoryItemSearchLookUpEdit1"
        Me.RepositoryItemSearchLookUpEdit1.PopupView = Me.RepositoryItemSearchLookUpEdit1View
        'RepositoryItemSearchLookUpEdit1View
        Me.RepositoryItemSearchLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemSearchLookUpEdit1View.Name = "RepositoryItemSearchLookUpEdit1View"
        Me.RepositoryItemSearchLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemSearchLookUpEdit1View.OptionsView.ShowGroupPanel = False
        'RepositoryItemDuration3
        Me.RepositoryItemDuration3.AutoHeight = False
        Me.RepositoryItemDuration3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDuration3.DisabledStateText = Nothing
        Me.RepositoryItemDuration3.Name = "RepositoryItemDuration3"
        Me.RepositoryItemDuration3.ShowEmptyItem = False
        'RepositoryItemSearchControl5
        Me.RepositoryItemSearchControl5.AutoHeight = False
        Me.RepositoryItemSearchControl5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton()})
        Me.RepositoryItemSearchControl5.Name = "RepositoryItemSearchControl5"
        'TerminplanerDataSet1
        Me.TerminplanerDataSet1.DataSetName = "TerminplanerDataSet"
        Me.TerminplanerDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'RepositoryItemDuration1
        Me.RepositoryItemDuration1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemDuration1.AutoHeight = False
        Me.RepositoryItemDuration1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDuration1.DisabledStateText = Nothing
        Me.RepositoryItemDuration1.Name = "RepositoryItemDuration1"
        Me.RepositoryItemDuration1.ShowEmptyItem = True
        Me.RepositoryItemDuration1.ValidateOnEnterKey = True
        'RepositoryItemBenutzer
        Me.RepositoryItemBenutzer.AutoHeight = False
        Me.RepositoryItemBenutzer.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemBenutzer.Name = "RepositoryItemBenutzer"
        'AppointmentResourceSuchen
        Me.AppointmentResourceSuchen.AutoHeight = False
        Me.AppointmentResourceSuchen.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AppointmentResourceSuchen.Name = "AppointmentResourceSuchen"
        'RepositoryItemSearchControl1
        Me.RepositoryItemSearchControl1.AutoHeight = False
        Me.RepositoryItemSearchControl1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton()})
        Me.RepositoryItemSearchControl1.Name = "RepositoryItemSearchControl1"
        'RepositoryItemAppointmentResource3
        Me.RepositoryItemAppointmentResource3.AutoHeight = False
        Me.RepositoryItemAppointmentResource3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemAppointmentResource3.DropDownItemHeight = 20
        Me.RepositoryItemAppointmentResource3.MaxLength = 150
        Me.RepositoryItemAppointmentResource3.Name = "RepositoryItemAppointmentResource3"
        Me.RepositoryItemAppointmentResource3.PopupSizeable = True
        'RepositoryItemSearchControl3
        Me.RepositoryItemSearchControl3.AutoHeight = False
        Me.RepositoryItemSearchControl3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton()})
        Me.RepositoryItemSearchControl3.Name = "RepositoryItemSearchControl3"
        'TextBoxRubrik
        Me.TextBoxRubrik.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AdressenBindingSource, "Rubrik", True))
        Me.TextBoxRubrik.Location = New System.Drawing.Point(60, 87)
        Me.TextBoxRubrik.Name = "TextBoxRubrik"
        Me.TextBoxRubrik.Size = New System.Drawing.Size(256, 21)
        Me.TextBoxRubrik.TabIndex = 2
        'TextBoxKDID
        Me.TextBoxKDID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AdressenBindingSource, "KDNR", True))
        Me.TextBoxKDID.Location = New System.Drawing.Point(60, 34)
        Me.TextBoxKDID.Name = "TextBoxKDID"
        Me.TextBoxKDID.Size = New System.Drawing.Size(104, 21)
        Me.TextBoxKDID.TabIndex = 0
        'TextBoxAnrede
        Me.TextBoxAnrede.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AdressenBindingSource, "Anrede", True))
        Me.TextBoxAnrede.Location = New System.Drawing.Point(60, 114)
        Me.TextBoxAnrede.Name = "TextBoxAnrede"
        Me.TextBoxAnrede.Size = New System.Drawing.Size(104, 21)
        Me.TextBoxAnrede.TabIndex = 3
        'TextBoxOrt
        Me.TextBoxOrt.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AdressenBindingSource, "Ort", True))
        Me.TextBoxOrt.Location = New System.Drawing.Point(132, 205)
        Me.TextBoxOrt.Name = "TextBoxOrt"
        Me.TextBoxOrt.Size = New System.Drawing.Size(184, 21)
        Me.TextBoxOrt.TabIndex = 8
        'TextBoxPLZ
        Me.TextBoxPLZ.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AdressenBindingSource, "PLZOrt", True))
        Me.TextBoxPLZ.Location = New System.Drawing.Point(60, 205)
        Me.TextBoxPLZ.Name = "TextBoxPLZ"
        Me.TextBoxPLZ.Size = New System.Drawing.Size(64, 21)
        Me.TextBoxPLZ.TabIndex = 7
        'TextBoxStrasse
        Me.TextBoxStrasse.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AdressenBindingSource, "Strasse", True))
        Me.TextBoxStrasse.Location = New System.Drawing.Point(60, 173)
        Me.TextBoxStrasse.Name = "TextBoxStrasse"
        Me.TextBoxStrasse.Size = New System.Drawing.Size(256, 21)
        Me.TextBoxStrasse.TabIndex = 6
        'TextBoxNachname
        Me.TextBoxNachname.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AdressenBindingSource, "Nachname", True))
        Me.TextBoxNachname.Location = New System.Drawing.Point(172, 141)
        Me.TextBoxNachname.Name = "TextBoxNachname"
        Me.TextBoxNachname.Size = New System.Drawing.Size(144, 21)
        Me.TextBoxNachname.TabIndex = 5
        'TextBoxVorname
        Me.TextBoxVorname.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AdressenBindingSource, "Vorname", True))
        Me.TextBoxVorname.Location = New System.Drawing.Point(60, 141)
        Me.TextBoxVorname.Name = "TextBoxVorname"
        Me.TextBoxVorname.Size = New System.Drawing.Size(104, 21)
        Me.TextBoxVorname.TabIndex = 4
        'AnlagedatumDateTimePicker
        Me.AnlagedatumDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.AdressenBindingSource, "Anlagedatum", True))
        Me.AnlagedatumDateTimePicker.DataBindings(0).FormattingEnabled = True ' Mono's Binding drops the argument above: an empty date would throw
        Me.AnlagedatumDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.AnlagedatumDateTimePicker.Location = New System.Drawing.Point(225, 34)
        Me.AnlagedatumDateTimePicker.Name = "AnlagedatumDateTimePicker"
        Me.AnlagedatumDateTimePicker.Size = New System.Drawing.Size(91, 21)
        Me.AnlagedatumDateTimePicker.TabIndex = 5
        'TextBoxFirma
        Me.TextBoxFirma.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AdressenBindingSource, "Firma", True))
        Me.TextBoxFirma.Location = New System.Drawing.Point(60, 60)
        Me.TextBoxFirma.Name = "TextBoxFirma"
        Me.TextBoxFirma.Size = New System.Drawing.Size(256, 21)
        Me.TextBoxFirma.TabIndex = 1
        'TextBoxMobil
        Me.TextBoxMobil.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AdressenBindingSource, "Mobil", True))
        Me.TextBoxMobil.Location = New System.Drawing.Point(116, 85)
        Me.TextBoxMobil.Name = "TextBoxMobil"
        Me.TextBoxMobil.Size = New System.Drawing.Size(200, 21)
        Me.TextBoxMobil.TabIndex = 5
        'TextBoxTelefonDurchwahl
        Me.TextBoxTelefonDurchwahl.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AdressenBindingSource, "TelefonDurchwahl", True))
        Me.TextBoxTelefonDurchwahl.Location = New System.Drawing.Point(116, 58)
        Me.TextBoxTelefonDurchwahl.Name = "TextBoxTelefonDurchwahl"
        Me.TextBoxTelefonDurchwahl.Size = New System.Drawing.Size(200, 21)
        Me.TextBoxTelefonDurchwahl.TabIndex = 3
        'TextBoxTelefonZentrale
        Me.TextBoxTelefonZentrale.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AdressenBindingSource, "TelefonZentrale", True))
        Me.TextBoxTelefonZentrale.Location = New System.Drawing.Point(116, 34)
        Me.TextBoxTelefonZentrale.Name = "TextBoxTelefonZentrale"
        Me.TextBoxTelefonZentrale.Size = New System.Drawing.Size(200, 21)
        Me.TextBoxTelefonZentrale.TabIndex = 1
        'AdressenBindingNavigator
        Me.AdressenBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.AdressenBindingNavigator.BindingSource = Me.AdressenBindingSource
        Me.AdressenBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.AdressenBindingNavigator.DeleteItem = Nothing
        Me.AdressenBindingNavigator.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AdressenBindingNavigator.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.AdressenBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.ToolStripSeparator2, Me.BindingNavigatorDeleteItem, Me.ToolStripSeparator1, Me.AdressenBindingNavigatorSaveItem, Me.AdressenAktualisieren})
        Me.AdressenBindingNavigator.Location = New System.Drawing.Point(0, 556)
        Me.AdressenBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.AdressenBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.AdressenBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.AdressenBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.AdressenBindingNavigator.Name = "AdressenBindingNavigator"
        Me.AdressenBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.AdressenBindingNavigator.Size = New System.Drawing.Size(1302, 27)
        Me.AdressenBindingNavigator.TabIndex = 30
        Me.AdressenBindingNavigator.Text = "BindingNavigator1"
        'BindingNavigatorAddNewItem
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(103, 24)
        Me.BindingNavigatorAddNewItem.Text = "Neue Adresse"
        'BindingNavigatorCountItem
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(44, 24)
        Me.BindingNavigatorCountItem.Text = "von {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Die Gesamtanzahl der Elemente."
        'BindingNavigatorMoveFirstItem
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveFirstItem.Text = "Erste verschieben"
        'BindingNavigatorMovePreviousItem
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMovePreviousItem.Text = "Vorherige verschieben"
        'BindingNavigatorSeparator
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 27)
        'BindingNavigatorPositionItem
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Aktuelle Position"
        'BindingNavigatorSeparator1
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 27)
        'BindingNavigatorMoveNextItem
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveNextItem.Text = "Nächste verschieben"
        'BindingNavigatorMoveLastItem
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveLastItem.Text = "Letzte verschieben"
        'BindingNavigatorSeparator2
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 27)
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        'BindingNavigatorDeleteItem
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(75, 24)
        Me.BindingNavigatorDeleteItem.Text = "Löschen"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        'AdressenBindingNavigatorSaveItem
        Me.AdressenBindingNavigatorSaveItem.Image = CType(resources.GetObject("AdressenBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.AdressenBindingNavigatorSaveItem.Name = "AdressenBindingNavigatorSaveItem"
        Me.AdressenBindingNavigatorSaveItem.Size = New System.Drawing.Size(116, 24)
        Me.AdressenBindingNavigatorSaveItem.Text = "Daten speichern"
        'AdressenAktualisieren
        Me.AdressenAktualisieren.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AdressenAktualisieren.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AdressenAktualisieren.Name = "AdressenAktualisieren"
        Me.AdressenAktualisieren.Size = New System.Drawing.Size(79, 24)
        Me.AdressenAktualisieren.Text = "Aktualisieren"
        Me.AdressenAktualisieren.Visible = False
        'SchedulerControl1
        Me.SchedulerControl1.DataStorage = Me.SchedulerDataStorage1
        Me.SchedulerControl1.DateNavigationBar.Visible = False
        Me.SchedulerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SchedulerControl1.GroupType = DevExpress.XtraScheduler.SchedulerGroupType.Resource
        Me.SchedulerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SchedulerControl1.MenuManager = Me.RibbonControl
        Me.SchedulerControl1.Name = "SchedulerControl1"
        Me.SchedulerControl1.OptionsFlyout.SubjectAutoHeight = True
        Me.SchedulerControl1.OptionsView.NavigationButtons.Visibility = DevExpress.XtraScheduler.NavigationButtonVisibility.Never
        Me.SchedulerControl1.OptionsView.ResourceHeaders.ImageAlign = CType(1, DevExpress.XtraScheduler.HeaderImageAlign)
        Me.SchedulerControl1.OptionsView.ResourceHeaders.ImageSize = New System.Drawing.Size(120, 50)
        Me.SchedulerControl1.OptionsView.ResourceHeaders.ImageSizeMode = CType(3, DevExpress.XtraScheduler.HeaderImageSizeMode)
        Me.SchedulerControl1.OptionsView.ResourceHeaders.RotateCaption = False
        Me.SchedulerControl1.OptionsView.ShowOnlyResourceAppointments = True
        SchedulerColorSchema1.Cell = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(172, Byte), Integer))
        SchedulerColorSchema1.CellBorder = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(153, Byte), Integer))
        SchedulerColorSchema1.CellBorderDark = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(124, Byte), Integer))
        SchedulerColorSchema1.CellLight = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        SchedulerColorSchema1.CellLightBorder = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(163, Byte), Integer))
        SchedulerColorSchema1.CellLightBorderDark = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.SchedulerControl1.ResourceColorSchemas.Add(SchedulerColorSchema1)
        Me.SchedulerControl1.ResourceNavigator.Visibility = DevExpress.XtraScheduler.ResourceNavigatorVisibility.Always
        Me.SchedulerControl1.Size = New System.Drawing.Size(1302, 396)
        Me.SchedulerControl1.Start = New Date(2020, 4, 3, 0, 0, 0, 0)
        Me.SchedulerControl1.TabIndex = 41
        Me.SchedulerControl1.Text = "SchedulerControl1"
        Me.SchedulerControl1.Views.DayView.ResourcesPerPage = 4
        Me.SchedulerControl1.Views.DayView.TimeMarkerStyle = CType(2, DevExpress.XtraScheduler.TimeMarkerStyle)
        TimeRuler3.ShowMinutes = True
        TimeRuler3.TimeMarkerVisibility = CType(2, DevExpress.XtraScheduler.TimeMarkerVisibility)
        Me.SchedulerControl1.Views.DayView.TimeRulers.Add(TimeRuler3)
        Me.SchedulerControl1.Views.DayView.VisibleTime = New DevExpress.XtraScheduler.TimeOfDayInterval(System.TimeSpan.Parse("07:00:00"), System.TimeSpan.Parse("23:00:00"))
        Me.SchedulerControl1.Views.DayView.WorkTime = New DevExpress.XtraScheduler.WorkTimeInterval(System.TimeSpan.Parse("08:00:00"), System.TimeSpan.Parse("17:00:00"))
        Me.SchedulerControl1.Views.FullWeekView.Enabled = True
        Me.SchedulerControl1.Views.FullWeekView.TimeRulers.Add(TimeRuler4)
        Me.SchedulerControl1.Views.GanttView.AppointmentDisplayOptions.PercentCompleteDisplayType = CType(3, DevExpress.XtraScheduler.PercentCompleteDisplayType)
        Me.SchedulerControl1.Views.GanttView.DisplayName = "Zeitlinie Ansicht"
        Me.SchedulerControl1.Views.GanttView.MenuCaption = "&Zeitlinie Ansicht"
        Me.SchedulerControl1.Views.MonthView.AppointmentDisplayOptions.ShowRecurrence = True
        Me.SchedulerControl1.Views.MonthView.ResourcesPerPage = 2
        Me.SchedulerControl1.Views.WeekView.ResourcesPerPage = 2
        Me.SchedulerControl1.Views.WorkWeekView.AppointmentDisplayOptions.ShowSeparator = True
        Me.SchedulerControl1.Views.WorkWeekView.ResourcesPerPage = 6
        Me.SchedulerControl1.Views.WorkWeekView.TimeMarkerStyle = CType(2, DevExpress.XtraScheduler.TimeMarkerStyle)
        Me.SchedulerControl1.Views.WorkWeekView.TimeRulers.Add(TimeRuler5)
        Me.SchedulerControl1.Views.YearView.AppointmentDisplayOptions.ShowRecurrence = True
        Me.SchedulerControl1.Views.YearView.UseOptimizedScrolling = False
        'RepositoryItemSearchControl2
        Me.RepositoryItemSearchControl2.AutoHeight = False
        Me.RepositoryItemSearchControl2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton()})
        Me.RepositoryItemSearchControl2.Name = "RepositoryItemSearchControl2"
        'DateNavigator1
        Me.DateNavigator1.AutoSize = True
        Me.DateNavigator1.ButtonsStyle = CType(5, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.DateNavigator1.CalendarAppearance.DayCellSpecial.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.DateNavigator1.CalendarAppearance.DayCellSpecial.Options.UseFont = True
        Me.DateNavigator1.CalendarAppearance.Header.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DateNavigator1.CalendarAppearance.Header.Options.UseBackColor = True
        Me.DateNavigator1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateNavigator1.CalendarView = CType(4, DevExpress.XtraEditors.Repository.CalendarView)
        Me.DateNavigator1.ColumnCount = 1
        Me.DateNavigator1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DateNavigator1.DateTime = New Date(2020, 4, 3, 0, 0, 0, 0)
        Me.DateNavigator1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DateNavigator1.EditValue = New Date(2020, 4, 3, 0, 0, 0, 0)
        Me.DateNavigator1.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.DateNavigator1.Location = New System.Drawing.Point(3, 3)
        Me.DateNavigator1.Name = "DateNavigator1"
        Me.DateNavigator1.RowCount = 1
        Me.DateNavigator1.SchedulerControl = Me.SchedulerControl1
        Me.DateNavigator1.ShowTodayButton = False
        Me.DateNavigator1.ShowYearNavigationButtons = DevExpress.Utils.DefaultBoolean.[True]
        Me.DateNavigator1.Size = New System.Drawing.Size(244, 183)
        Me.DateNavigator1.TabIndex = 1
        'NotIcon
        Me.NotIcon.BalloonTipTitle = "Terminplaner"
        Me.NotIcon.Icon = CType(resources.GetObject("NotIcon.Icon"), System.Drawing.Icon)
        Me.NotIcon.Text = "Terminplaner"
        Me.NotIcon.Visible = True
        'StatusBar1
        Me.StatusBar1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.StatusBar1.Location = New System.Drawing.Point(0, 752)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.Textanzeige, Me.StatusBarPanel1, Me.Meldung, Me.Synch, Me.StatusBarGoogle, Me.Zeit})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(1560, 21)
        Me.StatusBar1.TabIndex = 32
        Me.StatusBar1.Text = "StatusBar1"
        'Textanzeige
        Me.Textanzeige.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Textanzeige.Name = "Textanzeige"
        Me.Textanzeige.Text = "-DorneRio- Software"
        Me.Textanzeige.Width = 200
        'StatusBarPanel1
        Me.StatusBarPanel1.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel1.Name = "StatusBarPanel1"
        Me.StatusBarPanel1.Text = "2000 - 2023, Max Mustermann"
        Me.StatusBarPanel1.Width = 200
        'Meldung
        Me.Meldung.Name = "Meldung"
        Me.Meldung.Width = 250
        'Synch
        Me.Synch.Name = "Synch"
        Me.Synch.Width = 250
        'StatusBarGoogle
        Me.StatusBarGoogle.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarGoogle.MinWidth = 0
        Me.StatusBarGoogle.Name = "StatusBarGoogle"
        Me.StatusBarGoogle.Width = 543
        'Zeit
        Me.Zeit.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Zeit.Name = "Zeit"
        'TextBoxIBAN
        Me.TextBoxIBAN.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AdressenBindingSource, "Kontonummer", True))
        Me.TextBoxIBAN.Location = New System.Drawing.Point(116, 173)
        Me.TextBoxIBAN.Name = "TextBoxIBAN"
        Me.TextBoxIBAN.Size = New System.Drawing.Size(200, 21)
        Me.TextBoxIBAN.TabIndex = 21
        'TextBoxBank
        Me.TextBoxBank.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AdressenBindingSource, "Bank", True))
        Me.TextBoxBank.Location = New System.Drawing.Point(116, 200)
        Me.TextBoxBank.Name = "TextBoxBank"
        Me.TextBoxBank.Size = New System.Drawing.Size(200, 21)
        Me.TextBoxBank.TabIndex = 23
        'CheckBoxErledigt
        Me.CheckBoxErledigt.BackColor = System.Drawing.SystemColors.Info
        Me.CheckBoxErledigt.Location = New System.Drawing.Point(25, 23)
        Me.CheckBoxErledigt.Name = "CheckBoxErledigt"
        Me.CheckBoxErledigt.Size = New System.Drawing.Size(189, 57)
        Me.CheckBoxErledigt.TabIndex = 1
        Me.CheckBoxErledigt.Text = "Erledigte Aufgaben anzeigen"
        Me.CheckBoxErledigt.UseVisualStyleBackColor = False
        'OpenFileDialog1
        Me.OpenFileDialog1.FileName = "Terminplaner.ri11"
        Me.OpenFileDialog1.Filter = "Terminplaner|*.ri11"
        Me.OpenFileDialog1.Title = "wählen Sie die Terminplanerdatei aus"
        'TimerZeit
        Me.TimerZeit.Enabled = True
        Me.TimerZeit.Interval = 10000
        'PersonenTableAdapter
        Me.PersonenTableAdapter.ClearBeforeFill = True
        'TerminplanerDataSetBindingSource
        Me.TerminplanerDataSetBindingSource.AllowNew = False
        Me.TerminplanerDataSetBindingSource.DataSource = Me.TerminplanerDataSet
        Me.TerminplanerDataSetBindingSource.Position = 0
        'TermineTableAdapter
        Me.TermineTableAdapter.ClearBeforeFill = False
        'EinstellungenBindingSource
        Me.EinstellungenBindingSource.DataMember = "Einstellungen"
        Me.EinstellungenBindingSource.DataSource = Me.TerminplanerDataSet
        'EinstellungenTableAdapter
        Me.EinstellungenTableAdapter.ClearBeforeFill = True
        'TerminartenTableAdapter
        Me.TerminartenTableAdapter.ClearBeforeFill = False
        'KategorieBindingSource
        Me.KategorieBindingSource.DataMember = "Kategorie"
        Me.KategorieBindingSource.DataSource = Me.TerminplanerDataSet
        'KategorieTableAdapter
        Me.KategorieTableAdapter.ClearBeforeFill = True
        'GebuchtalsTableAdapter
        Me.GebuchtalsTableAdapter.ClearBeforeFill = True
        'AdressenTableAdapter
        Me.AdressenTableAdapter.ClearBeforeFill = True
        'StatusBindingSource
        Me.StatusBindingSource.DataMember = "Status"
        Me.StatusBindingSource.DataSource = Me.TerminplanerDataSet
        'StatusTableAdapter
        Me.StatusTableAdapter.ClearBeforeFill = True
        'treeListBand1
        Me.treeListBand1.Caption = "treeListBand1"
        Me.treeListBand1.Name = "treeListBand1"
        'TableLayoutPanel1
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.DateNavigator1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.NavBarControl, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TabControlKalender, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 161)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 32.04023!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 67.95977!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1560, 591)
        Me.TableLayoutPanel1.TabIndex = 39
        'NavBarControl
        Me.NavBarControl.ActiveGroup = Me.NavbarUrlaub
        Me.NavBarControl.AllowDrop = False
        Me.NavBarControl.AllowGlyphSkinning = True
        Me.NavBarControl.Controls.Add(Me.NavBarGroupControlContainer7)
        Me.NavBarControl.Controls.Add(Me.NavBarGroupControlContainer6)
        Me.NavBarControl.Controls.Add(Me.NavBarGroupControlContainer8)
        Me.NavBarControl.Controls.Add(Me.NavBarGroupControlContainer1)
        Me.NavBarControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavBarControl.ExplorerBarShowGroupButtons = False
        Me.NavBarControl.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarTerminplaner, Me.NavbarUrlaub, Me.NavbarAufgaben, Me.NavbarAdressen})
        Me.NavBarControl.Location = New System.Drawing.Point(3, 192)
        Me.NavBarControl.Name = "NavBarControl"
        Me.NavBarControl.OptionsNavPane.ExpandedWidth = 244
        Me.NavBarControl.OptionsNavPane.ShowExpandButton = False
        Me.NavBarControl.OptionsNavPane.ShowOverflowButton = False
        Me.NavBarControl.OptionsNavPane.ShowOverflowPanel = False
        Me.NavBarControl.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.NavBarControl.Size = New System.Drawing.Size(244, 396)
        Me.NavBarControl.TabIndex = 40
        Me.NavBarControl.Text = "NavBarControl"
        Me.NavBarControl.View = New DevExpress.XtraNavBar.ViewInfo.NavigationPaneViewInfoRegistrator()
        'NavbarUrlaub
        Me.NavbarUrlaub.Caption = "Urlaubsplaner"
        Me.NavbarUrlaub.ControlContainer = Me.NavBarGroupControlContainer1
        Me.NavbarUrlaub.Expanded = True
        Me.NavbarUrlaub.GroupClientHeight = 366
        Me.NavbarUrlaub.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavbarUrlaub.Name = "NavbarUrlaub"
        'NavBarGroupControlContainer1
        Me.NavBarGroupControlContainer1.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.NavBarGroupControlContainer1.Appearance.Options.UseBackColor = True
        Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(242, 366)
        Me.NavBarGroupControlContainer1.TabIndex = 3
        'NavBarGroupControlContainer7
        Me.NavBarGroupControlContainer7.Name = "NavBarGroupControlContainer7"
        Me.NavBarGroupControlContainer7.Size = New System.Drawing.Size(0, 20)
        Me.NavBarGroupControlContainer7.TabIndex = 0
        'NavBarGroupControlContainer6
        Me.NavBarGroupControlContainer6.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.NavBarGroupControlContainer6.Appearance.Options.UseBackColor = True
        Me.NavBarGroupControlContainer6.Controls.Add(Me.TableLayoutPanel2)
        Me.NavBarGroupControlContainer6.Name = "NavBarGroupControlContainer6"
        Me.NavBarGroupControlContainer6.Size = New System.Drawing.Size(242, 242)
        Me.NavBarGroupControlContainer6.TabIndex = 0
        'TableLayoutPanel2
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TreeListTerminarten, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TreeListTeilnehmer, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(242, 242)
        Me.TableLayoutPanel2.TabIndex = 47
        'TreeListTerminarten
        Me.TreeListTerminarten.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TreeListTerminarten.Appearance.HeaderPanel.Options.UseFont = True
        Me.TreeListTerminarten.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.TreeListTerminarten.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TreeListTerminarten.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.Farbe, Me.Terminarten})
        Me.TreeListTerminarten.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TreeListTerminarten.DataSource = Me.TerminartenBindingSource
        Me.TreeListTerminarten.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeListTerminarten.Location = New System.Drawing.Point(3, 124)
        Me.TreeListTerminarten.Name = "TreeListTerminarten"
        Me.TreeListTerminarten.OptionsBehavior.PopulateServiceColumns = True
        Me.TreeListTerminarten.OptionsLayout.AddNewColumns = False
        Me.TreeListTerminarten.OptionsSelection.MultiSelect = True
        Me.TreeListTerminarten.OptionsView.ShowIndicator = False
        Me.TreeListTerminarten.OptionsView.ShowRoot = False
        Me.TreeListTerminarten.OptionsView.ShowVertLines = False
        Me.TreeListTerminarten.Size = New System.Drawing.Size(236, 115)
        Me.TreeListTerminarten.TabIndex = 26
        'Farbe
        Me.Farbe.Caption = "Farbe"
        Me.Farbe.FieldName = "Farbe"
        Me.Farbe.Name = "Farbe"
        'Terminarten
        Me.Terminarten.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Terminarten.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Terminarten.AppearanceHeader.Options.UseBackColor = True
        Me.Terminarten.AppearanceHeader.Options.UseFont = True
        Me.Terminarten.AppearanceHeader.Options.UseTextOptions = True
        Me.Terminarten.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Terminarten.Caption = "Terminarten"
        Me.Terminarten.FieldName = "Art"
        Me.Terminarten.Name = "Terminarten"
        Me.Terminarten.OptionsColumn.AllowEdit = False
        Me.Terminarten.OptionsColumn.AllowMove = False
        Me.Terminarten.OptionsColumn.AllowMoveToCustomizationForm = False
        Me.Terminarten.OptionsFilter.AllowAutoFilter = False
        Me.Terminarten.OptionsFilter.AllowFilter = False
        Me.Terminarten.OptionsFilter.ShowEmptyDateFilter = False
        Me.Terminarten.Visible = True
        Me.Terminarten.VisibleIndex = 0
        Me.Terminarten.Width = 184
        'TreeListTeilnehmer
        Me.TreeListTeilnehmer.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TreeListTeilnehmer.Appearance.HeaderPanel.Options.UseFont = True
        Me.TreeListTeilnehmer.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.TreeListTeilnehmer.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TreeListTeilnehmer.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.Person, Me.TreeListColumn2, Me.TreeListColumn1})
        Me.TreeListTeilnehmer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TreeListTeilnehmer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeListTeilnehmer.Location = New System.Drawing.Point(3, 3)
        Me.TreeListTeilnehmer.Name = "TreeListTeilnehmer"
        Me.TreeListTeilnehmer.OptionsBehavior.PopulateServiceColumns = True
        Me.TreeListTeilnehmer.OptionsLayout.AddNewColumns = False
        Me.TreeListTeilnehmer.OptionsSelection.MultiSelect = True
        Me.TreeListTeilnehmer.OptionsView.CheckBoxStyle = DevExpress.XtraTreeList.DefaultNodeCheckBoxStyle.Check
        Me.TreeListTeilnehmer.OptionsView.ShowIndicator = False
        Me.TreeListTeilnehmer.Size = New System.Drawing.Size(236, 115)
        Me.TreeListTeilnehmer.TabIndex = 25
        'Person
        Me.Person.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Person.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Person.AppearanceHeader.Options.UseBackColor = True
        Me.Person.AppearanceHeader.Options.UseFont = True
        Me.Person.Caption = "Termin - Teilnehmer"
        Me.Person.FieldName = "Person"
        Me.Person.Name = "Person"
        Me.Person.OptionsColumn.AllowEdit = False
        Me.Person.OptionsColumn.AllowMove = False
        Me.Person.OptionsColumn.AllowMoveToCustomizationForm = False
        Me.Person.OptionsFilter.AllowAutoFilter = False
        Me.Person.OptionsFilter.AllowFilter = False
        Me.Person.OptionsFilter.ShowEmptyDateFilter = False
        Me.Person.SortOrder = System.Windows.Forms.SortOrder.Ascending
        Me.Person.Visible = True
        Me.Person.VisibleIndex = 0
        'TreeListColumn2
        Me.TreeListColumn2.Caption = "ID"
        Me.TreeListColumn2.FieldName = "ID"
        Me.TreeListColumn2.Name = "TreeListColumn2"
        'TreeListColumn1
        Me.TreeListColumn1.Caption = "RID"
        Me.TreeListColumn1.FieldName = "RID"
        Me.TreeListColumn1.Name = "TreeListColumn1"
        'NavBarGroupControlContainer8
        Me.NavBarGroupControlContainer8.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.NavBarGroupControlContainer8.Appearance.Options.UseBackColor = True
        Me.NavBarGroupControlContainer8.Controls.Add(Me.Panel2)
        Me.NavBarGroupControlContainer8.Name = "NavBarGroupControlContainer8"
        Me.NavBarGroupControlContainer8.Size = New System.Drawing.Size(242, 296)
        Me.NavBarGroupControlContainer8.TabIndex = 2
        'Panel2
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(242, 296)
        Me.Panel2.TabIndex = 0
        'NavBarTerminplaner
        Me.NavBarTerminplaner.Caption = "Terminplaner"
        Me.NavBarTerminplaner.ControlContainer = Me.NavBarGroupControlContainer6
        Me.NavBarTerminplaner.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarTerminplaner.Name = "NavBarTerminplaner"
        'NavbarAufgaben
        Me.NavbarAufgaben.Caption = "Aufgaben"
        Me.NavbarAufgaben.ControlContainer = Me.NavBarGroupControlContainer7
        Me.NavbarAufgaben.GroupClientHeight = 20
        Me.NavbarAufgaben.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavbarAufgaben.Name = "NavbarAufgaben"
        'NavbarAdressen
        Me.NavbarAdressen.Caption = "Adressen"
        Me.NavbarAdressen.ControlContainer = Me.NavBarGroupControlContainer8
        Me.NavbarAdressen.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavbarAdressen.Name = "NavbarAdressen"
        'TabControlKalender
        Me.TabControlKalender.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlKalender.Location = New System.Drawing.Point(253, 3)
        Me.TabControlKalender.Name = "TabControlKalender"
        Me.TableLayoutPanel1.SetRowSpan(Me.TabControlKalender, 2)
        Me.TabControlKalender.SelectedTabPage = Me.TabTermine
        Me.TabControlKalender.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabControlKalender.Size = New System.Drawing.Size(1304, 585)
        Me.TabControlKalender.TabIndex = 42
        Me.TabControlKalender.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabTermine, Me.TabUrlaub, Me.TabAufgaben, Me.TabAdressen, Me.TabTools, Me.TabLeer})
        'TabTermine
        Me.TabTermine.Controls.Add(Me.SplitterControl1)
        Me.TabTermine.Controls.Add(Me.SchedulerControl1)
        Me.TabTermine.Controls.Add(Me.gridsuch)
        Me.TabTermine.Name = "TabTermine"
        Me.TabTermine.Size = New System.Drawing.Size(1302, 583)
        Me.TabTermine.Text = "TabTermine"
        'SplitterControl1
        Me.SplitterControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SplitterControl1.Location = New System.Drawing.Point(0, 386)
        Me.SplitterControl1.Name = "SplitterControl1"
        Me.SplitterControl1.Size = New System.Drawing.Size(1302, 10)
        Me.SplitterControl1.TabIndex = 43
        Me.SplitterControl1.TabStop = False
        Me.SplitterControl1.Visible = False
        'gridsuch
        Me.gridsuch.DataSource = Me.TermineBindingSource
        Me.gridsuch.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gridsuch.Location = New System.Drawing.Point(0, 396)
        Me.gridsuch.MainView = Me.GridViewsuch
        Me.gridsuch.Name = "gridsuch"
        Me.gridsuch.Size = New System.Drawing.Size(1302, 187)
        Me.gridsuch.TabIndex = 42
        Me.gridsuch.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewsuch})
        Me.gridsuch.Visible = False
        'GridViewsuch
        Me.GridViewsuch.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colBetreff1, Me.colFirma2, Me.colStrasse2, Me.colOrt2, Me.colTelefon1, Me.colInfo1})
        Me.GridViewsuch.GridControl = Me.gridsuch
        Me.GridViewsuch.Name = "GridViewsuch"
        Me.GridViewsuch.OptionsFind.AlwaysVisible = True
        Me.GridViewsuch.OptionsFind.FindPanelLocation = CType(2, DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation)
        Me.GridViewsuch.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewsuch.OptionsView.ShowGroupPanel = False
        'colBetreff1
        Me.colBetreff1.FieldName = "Betreff"
        Me.colBetreff1.Name = "colBetreff1"
        Me.colBetreff1.OptionsColumn.AllowEdit = False
        Me.colBetreff1.OptionsColumn.AllowFocus = False
        Me.colBetreff1.Visible = True
        Me.colBetreff1.VisibleIndex = 0
        Me.colBetreff1.Width = 128
        'colFirma2
        Me.colFirma2.FieldName = "Firma"
        Me.colFirma2.Name = "colFirma2"
        Me.colFirma2.OptionsColumn.AllowEdit = False
        Me.colFirma2.OptionsColumn.AllowFocus = False
        Me.colFirma2.Visible = True
        Me.colFirma2.VisibleIndex = 1
        Me.colFirma2.Width = 112
        'colStrasse2
        Me.colStrasse2.FieldName = "Strasse"
        Me.colStrasse2.Name = "colStrasse2"
        Me.colStrasse2.OptionsColumn.AllowEdit = False
        Me.colStrasse2.OptionsColumn.AllowFocus = False
        Me.colStrasse2.Visible = True
        Me.colStrasse2.VisibleIndex = 2
        Me.colStrasse2.Width = 127
        'colOrt2
        Me.colOrt2.FieldName = "Ort"
        Me.colOrt2.Name = "colOrt2"
        Me.colOrt2.OptionsColumn.AllowEdit = False
        Me.colOrt2.OptionsColumn.AllowFocus = False
        Me.colOrt2.Visible = True
        Me.colOrt2.VisibleIndex = 4
        Me.colOrt2.Width = 122
        'colTelefon1
        Me.colTelefon1.FieldName = "Telefon"
        Me.colTelefon1.Name = "colTelefon1"
        Me.colTelefon1.OptionsColumn.AllowEdit = False
        Me.colTelefon1.OptionsColumn.AllowFocus = False
        Me.colTelefon1.Visible = True
        Me.colTelefon1.VisibleIndex = 3
        Me.colTelefon1.Width = 130
        'colInfo1
        Me.colInfo1.FieldName = "Info"
        Me.colInfo1.Name = "colInfo1"
        Me.colInfo1.OptionsColumn.AllowEdit = False
        Me.colInfo1.OptionsColumn.AllowFocus = False
        Me.colInfo1.Visible = True
        Me.colInfo1.VisibleIndex = 5
        Me.colInfo1.Width = 396
        'TabUrlaub
        Me.TabUrlaub.Name = "TabUrlaub"
        Me.TabUrlaub.Size = New System.Drawing.Size(1302, 583)
        Me.TabUrlaub.Text = "Urlaubsplaner"
        'TabAufgaben
        Me.TabAufgaben.Controls.Add(Me.StackPanelAufgaben)
        Me.TabAufgaben.Name = "TabAufgaben"
        Me.TabAufgaben.Size = New System.Drawing.Size(1302, 583)
        Me.TabAufgaben.Text = "XtraTabPage2"
        'StackPanelAufgaben
        Me.StackPanelAufgaben.Appearance.BackColor = System.Drawing.Color.MistyRose
        Me.StackPanelAufgaben.Appearance.Options.UseBackColor = True
        Me.StackPanelAufgaben.AutoScroll = True
        Me.StackPanelAufgaben.AutoSize = True
        Me.StackPanelAufgaben.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StackPanelAufgaben.Location = New System.Drawing.Point(0, 0)
        Me.StackPanelAufgaben.Name = "StackPanelAufgaben"
        Me.StackPanelAufgaben.Size = New System.Drawing.Size(1302, 583)
        Me.StackPanelAufgaben.TabIndex = 20
        'TabAdressen
        Me.TabAdressen.Controls.Add(Me.TableLayoutPanelADR)
        Me.TabAdressen.Controls.Add(Me.AdressenBindingNavigator)
        Me.TabAdressen.Name = "TabAdressen"
        Me.TabAdressen.Size = New System.Drawing.Size(1302, 583)
        Me.TabAdressen.Text = "XtraTabPage1"
        'TableLayoutPanelADR
        Me.TableLayoutPanelADR.ColumnCount = 3
        Me.TableLayoutPanelADR.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 345.0!))
        Me.TableLayoutPanelADR.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 400.0!))
        Me.TableLayoutPanelADR.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanelADR.Controls.Add(Me.GroupControl1, 2, 0)
        Me.TableLayoutPanelADR.Controls.Add(Me.GroupControlAdresse, 0, 0)
        Me.TableLayoutPanelADR.Controls.Add(Me.GridAdressen, 0, 1)
        Me.TableLayoutPanelADR.Controls.Add(Me.GroupControl2, 1, 0)
        Me.TableLayoutPanelADR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanelADR.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanelADR.Name = "TableLayoutPanelADR"
        Me.TableLayoutPanelADR.RowCount = 3
        Me.TableLayoutPanelADR.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.79439!))
        Me.TableLayoutPanelADR.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.20561!))
        Me.TableLayoutPanelADR.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelADR.Size = New System.Drawing.Size(1302, 556)
        Me.TableLayoutPanelADR.TabIndex = 36
        'GroupControl1
        Me.GroupControl1.AppearanceCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.CaptionLocation = CType(3, DevExpress.Utils.Locations)
        Me.GroupControl1.Controls.Add(Me.BemerkungTextBox)
        Me.GroupControl1.Location = New System.Drawing.Point(693, 3)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(341, 134)
        Me.GroupControl1.TabIndex = 39
        Me.GroupControl1.Text = "Bemerkung zur Adresse"
        'BemerkungTextBox
        Me.BemerkungTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AdressenBindingSource, "Bemerkung", True))
        Me.BemerkungTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BemerkungTextBox.Location = New System.Drawing.Point(2, 23)
        Me.BemerkungTextBox.Multiline = True
        Me.BemerkungTextBox.Name = "BemerkungTextBox"
        Me.BemerkungTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.BemerkungTextBox.Size = New System.Drawing.Size(337, 109)
        Me.BemerkungTextBox.TabIndex = 2
        'GroupControlAdresse
        Me.GroupControlAdresse.AppearanceCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupControlAdresse.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControlAdresse.AppearanceCaption.Options.UseBackColor = True
        Me.GroupControlAdresse.AppearanceCaption.Options.UseFont = True
        Me.GroupControlAdresse.CaptionLocation = CType(3, DevExpress.Utils.Locations)
        Me.GroupControlAdresse.Controls.Add(Me.TextBoxRubrik)
        Me.GroupControlAdresse.Controls.Add(Me.TextBoxKDID)
        Me.GroupControlAdresse.Controls.Add(Label5)
        Me.GroupControlAdresse.Controls.Add(Me.TextBoxFirma)
        Me.GroupControlAdresse.Controls.Add(FirmaLabel)
        Me.GroupControlAdresse.Controls.Add(Label4)
        Me.GroupControlAdresse.Controls.Add(Me.AnlagedatumDateTimePicker)
        Me.GroupControlAdresse.Controls.Add(Me.TextBoxAnrede)
        Me.GroupControlAdresse.Controls.Add(Me.TextBoxVorname)
        Me.GroupControlAdresse.Controls.Add(Me.TextBoxOrt)
        Me.GroupControlAdresse.Controls.Add(VornameLabel)
        Me.GroupControlAdresse.Controls.Add(AnredeLabel)
        Me.GroupControlAdresse.Controls.Add(Me.TextBoxNachname)
        Me.GroupControlAdresse.Controls.Add(PLZLabel)
        Me.GroupControlAdresse.Controls.Add(Me.TextBoxStrasse)
        Me.GroupControlAdresse.Controls.Add(Me.TextBoxPLZ)
        Me.GroupControlAdresse.Controls.Add(StrasseLabel)
        Me.GroupControlAdresse.GroupStyle = CType(3, DevExpress.Utils.GroupStyle)
        Me.GroupControlAdresse.Location = New System.Drawing.Point(3, 3)
        Me.GroupControlAdresse.Name = "GroupControlAdresse"
        Me.GroupControlAdresse.Size = New System.Drawing.Size(330, 239)
        Me.GroupControlAdresse.TabIndex = 36
        Me.GroupControlAdresse.Text = "Adresse"
        'GroupControl2
        Me.GroupControl2.AppearanceCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseBackColor = True
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.CaptionLocation = CType(3, DevExpress.Utils.Locations)
        Me.GroupControl2.Controls.Add(Me.TextBoxIBAN)
        Me.GroupControl2.Controls.Add(Label6)
        Me.GroupControl2.Controls.Add(Me.TextBoxBank)
        Me.GroupControl2.Controls.Add(Label12)
        Me.GroupControl2.Controls.Add(Me.LinkMail)
        Me.GroupControl2.Controls.Add(Me.Linkwww)
        Me.GroupControl2.Controls.Add(TelefonZentraleLabel)
        Me.GroupControl2.Controls.Add(Me.TextBoxTelefonZentrale)
        Me.GroupControl2.Controls.Add(Me.TextBoxTelefonDurchwahl)
        Me.GroupControl2.Controls.Add(TelefonDurchwahlLabel)
        Me.GroupControl2.Controls.Add(Me.TextBoxMobil)
        Me.GroupControl2.Controls.Add(MobilLabel)
        Me.GroupControl2.Controls.Add(WwwAdresseLabel)
        Me.GroupControl2.Controls.Add(EMailLabel)
        Me.GroupControl2.Location = New System.Drawing.Point(348, 3)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(336, 239)
        Me.GroupControl2.TabIndex = 37
        Me.GroupControl2.Text = "Kontakt-Daten"
        'LinkMail
        Me.LinkMail.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AdressenBindingSource, "EMail", True))
        Me.LinkMail.EditValue = ""
        Me.LinkMail.Location = New System.Drawing.Point(116, 113)
        Me.LinkMail.Name = "LinkMail"
        EditorButtonImageOptions1.Location = CType(3, DevExpress.XtraEditors.ImageLocation)
        Me.LinkMail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "Text bearbeiten", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.LinkMail.Size = New System.Drawing.Size(200, 20)
        Me.LinkMail.TabIndex = 19
        'Linkwww
        Me.Linkwww.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AdressenBindingSource, "WWWAdresse", True))
        Me.Linkwww.EditValue = ""
        Me.Linkwww.Location = New System.Drawing.Point(116, 137)
        Me.Linkwww.Name = "Linkwww"
        EditorButtonImageOptions2.Location = CType(3, DevExpress.XtraEditors.ImageLocation)
        Me.Linkwww.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "Text bearbeiten", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.Linkwww.Size = New System.Drawing.Size(200, 20)
        Me.Linkwww.TabIndex = 18
        'TabTools
        Me.TabTools.Name = "TabTools"
        Me.TabTools.Size = New System.Drawing.Size(1302, 583)
        Me.TabTools.Text = "Tools"
        'TabLeer
        Me.TabLeer.Name = "TabLeer"
        Me.TabLeer.Size = New System.Drawing.Size(1302, 583)
        Me.TabLeer.Text = "TabLeer"
        'SchedulerBarController1
        Me.SchedulerBarController1.BarItems.Add(Me.OpenScheduleItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SaveScheduleItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.PrintPreviewItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.PrintItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.PrintPageSetupItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.NewAppointmentItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.NavigateViewBackwardItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.NavigateViewForwardItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.GotoTodayItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.ViewZoomInItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.ViewZoomOutItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchToDayViewItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchToWorkWeekViewItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchToWeekViewItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchToMonthViewItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchToGanttViewItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchToAgendaViewItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.GroupByDateItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.GroupByResourceItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchTimeScalesItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchTimeScalesCaptionItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchCompressWeekendItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchShowWorkTimeOnlyItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchCellsAutoHeightItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.ChangeSnapToCellsUIItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.EditOccurrenceUICommandItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.EditSeriesUICommandItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.EditAppointmentQueryItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.DeleteOccurrenceItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.DeleteSeriesItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.DeleteAppointmentsItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SplitAppointmentItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.ChangeAppointmentStatusItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.ChangeAppointmentLabelItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.ToggleRecurrenceItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.ChangeAppointmentReminderItem1)
        Me.SchedulerBarController1.Control = Me.SchedulerControl1
        'RibbonEinstellungen
        Me.RibbonEinstellungen.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RibbonEinstellungen.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.RibbonEinstellungen.Appearance.Options.UseBackColor = True
        Me.RibbonEinstellungen.Appearance.Options.UseFont = True
        Me.RibbonEinstellungen.ImageOptions.Image = CType(resources.GetObject("RibbonEinstellungen.ImageOptions.Image"), System.Drawing.Image)
        Me.RibbonEinstellungen.Name = "RibbonEinstellungen"
        Me.RibbonEinstellungen.Text = "Einstellungen"
        'RibbonPageGroup2
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        'GotoTodayItem2
        Me.GotoTodayItem2.Id = 10
        Me.GotoTodayItem2.Name = "GotoTodayItem2"
        'DxGoogleCalendarSync1
        Me.DxGoogleCalendarSync1.CalendarId = Nothing
        Me.DxGoogleCalendarSync1.CalendarService = Nothing
        Me.DxGoogleCalendarSync1.CustomFieldETagPropertyName = "ETag"
        Me.DxGoogleCalendarSync1.CustomFieldIdPropertyName = "GoogleID"
        Me.DxGoogleCalendarSync1.Storage = Me.SchedulerDataStorage1
        'BarButtonItem17
        Me.BarButtonItem17.Caption = "Sie sind nicht angemeldet"
        Me.BarButtonItem17.Enabled = False
        Me.BarButtonItem17.Id = 38
        Me.BarButtonItem17.ItemAppearance.Disabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BarButtonItem17.ItemAppearance.Disabled.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarButtonItem17.ItemAppearance.Disabled.Options.UseBackColor = True
        Me.BarButtonItem17.ItemAppearance.Disabled.Options.UseFont = True
        Me.BarButtonItem17.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarButtonItem17.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem17.LargeWidth = 150
        Me.BarButtonItem17.Name = "BarButtonItem17"
        Me.BarButtonItem17.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.BarButtonItem17.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        'RecentStackPanel11
        Me.RecentStackPanel11.Caption = "Open"
        Me.RecentStackPanel11.CaptionToContentIndent = 46
        Me.RecentStackPanel11.Name = "RecentStackPanel11"
        'BackstageViewTabItem1
        Me.BackstageViewTabItem1.Caption = "Terminplaner-Datei öffnen"
        Me.BackstageViewTabItem1.Name = "BackstageViewTabItem1"
        'BackstageViewTabItem9
        Me.BackstageViewTabItem9.Caption = "Terminplaner-Datei öffnen"
        Me.BackstageViewTabItem9.Name = "BackstageViewTabItem9"
        'FeiertageBindingSource
        Me.FeiertageBindingSource.DataMember = "Feiertage"
        Me.FeiertageBindingSource.DataSource = Me.TerminplanerDataSet
        'FeiertageTableAdapter
        Me.FeiertageTableAdapter.ClearBeforeFill = True
        'AufgabenBindingSource
        Me.AufgabenBindingSource.DataMember = "Aufgaben"
        Me.AufgabenBindingSource.DataSource = Me.TerminplanerDataSet
        'AufgabenTableAdapter
        Me.AufgabenTableAdapter.ClearBeforeFill = False
        'TermineTableAdapter1
        Me.TermineTableAdapter1.ClearBeforeFill = True
        'Termine1BindingSource
        Me.Termine1BindingSource.DataMember = "Termine1"
        Me.Termine1BindingSource.DataSource = Me.TerminplanerDataSet
        'Termine1TableAdapter
        Me.Termine1TableAdapter.ClearBeforeFill = True
        'TableAdapterManager
        Me.TableAdapterManager.AdressenTableAdapter = Me.AdressenTableAdapter
        Me.TableAdapterManager.AufgabenTableAdapter = Me.AufgabenTableAdapter
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.EinstellungenTableAdapter = Me.EinstellungenTableAdapter
        Me.TableAdapterManager.FeiertageTableAdapter = Me.FeiertageTableAdapter
        Me.TableAdapterManager.GebuchtalsTableAdapter = Me.GebuchtalsTableAdapter
        Me.TableAdapterManager.KategorieTableAdapter = Me.KategorieTableAdapter
        Me.TableAdapterManager.PersonenTableAdapter = Me.PersonenTableAdapter
        Me.TableAdapterManager.TerminartenTableAdapter = Me.TerminartenTableAdapter
        Me.TableAdapterManager.Termine1TableAdapter = Nothing
        Me.TableAdapterManager.TermineTableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        'MDIForm
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1560, 773)
        Me.Controls.Add(Me.BackstageViewControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.RibbonControl)
        Me.IconOptions.Icon = CType(resources.GetObject("MDIForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "MDIForm"
        Me.Ribbon = Me.RibbonControl
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.SchedulerDataStorage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TermineBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TerminplanerDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TerminartenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PersonenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GebuchtalsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackstageViewControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BackstageViewControl1.ResumeLayout(False)
        Me.BackstageViewHilfe.ResumeLayout(False)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDuration2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAdressen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdressenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDuration3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TerminplanerDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDuration1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemBenutzer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentResourceSuchen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemAppointmentResource3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdressenBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AdressenBindingNavigator.ResumeLayout(False)
        Me.AdressenBindingNavigator.PerformLayout()
        CType(Me.AdressenObjekteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateNavigator1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Textanzeige, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Meldung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Synch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarGoogle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Zeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TerminplanerDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EinstellungenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KategorieBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.NavBarControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarControl.ResumeLayout(False)
        Me.NavBarGroupControlContainer6.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.TreeListTerminarten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeListTeilnehmer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer8.ResumeLayout(False)
        CType(Me.TabControlKalender, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlKalender.ResumeLayout(False)
        Me.TabTermine.ResumeLayout(False)
        CType(Me.gridsuch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewsuch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabAufgaben.ResumeLayout(False)
        Me.TabAufgaben.PerformLayout()
        CType(Me.StackPanelAufgaben, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabAdressen.ResumeLayout(False)
        Me.TabAdressen.PerformLayout()
        Me.TableLayoutPanelADR.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.GroupControlAdresse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlAdresse.ResumeLayout(False)
        Me.GroupControlAdresse.PerformLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.LinkMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Linkwww.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerBarController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FeiertageBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AufgabenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Termine1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
