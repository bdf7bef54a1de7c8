Partial Class AppointmentDialog2007
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents frmAppointmentDialog_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents pnlAppointment As System.Windows.Forms.Panel
    Friend WithEvents txtDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblSeparator2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkAllDayEvent As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cboEndTime As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboStartTime As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents dtpEndTime As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents dtpStartTime As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents lblSeparator1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblStatus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraCombowas As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraTextTelefon As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cboLocation As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ButtonAdresse As System.Windows.Forms.Button
    Friend WithEvents UltraTextStrasse As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraStrasse As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraName As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraComboWer As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cboLabel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSubject As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblLocation As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblSubject As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblEndTime As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblStartTime As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _AppointmentDialog2007_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AppointmentDialog2007_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AppointmentDialog2007_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents TextBoxID As System.Windows.Forms.TextBox
    Friend WithEvents UltraTextWartungsnummer As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ButtonzeigeWartung As System.Windows.Forms.Button
    Friend WithEvents _AppointmentDialog2007_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    ' Required by the Windows Form Designer
    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AppointmentDialog2007))
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim RibbonTab1 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("ribbon1")
        Dim RibbonGroup1 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Event_Actions_Save")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AppMenu_Delete")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Event_Options_Recurrence")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AppMenu_Close")
        Dim RibbonGroup2 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup2")
        Dim ComboBoxTool1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Event_Options_Reminder")
        Dim ComboBoxTool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Event_BarColor")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Event_Actions_Save")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Event_Show_Appointment", "")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Event_Show_Scheduling", "")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Event_Options_Recurrence")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Event_Options_TimeZones", "")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Event_Proofing_Spelling")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ComboBoxTool3 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Event_Options_Reminder")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AppMenu_Save")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AppMenu_Delete")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AppMenu_Close")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("AppointmentCategory_Blue", "")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool5 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("AppointmentCategory_Red", "")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool6 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("AppointmentCategory_Green", "")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool7 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("AppointmentCategory_Purple", "")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool8 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("AppointmentCategory_Silver", "")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool9 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("AppointmentCategory_Holiday", "")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool19 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("AppointmentCategory_None", "")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("AppMenu_About")
        Dim ComboBoxTool4 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Event_BarColor")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueList2 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Me.frmAppointmentDialog_Fill_Panel = New System.Windows.Forms.Panel()
        Me.pnlAppointment = New System.Windows.Forms.Panel()
        Me.ButtonzeigeWartung = New System.Windows.Forms.Button()
        Me.UltraTextWartungsnummer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TextBoxID = New System.Windows.Forms.TextBox()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblEndTime = New Infragistics.Win.Misc.UltraLabel()
        Me.lblStartTime = New Infragistics.Win.Misc.UltraLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraCombowas = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraTextTelefon = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.cboLocation = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ButtonAdresse = New System.Windows.Forms.Button()
        Me.UltraTextStrasse = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTextName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraStrasse = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraName = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraComboWer = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.cboLabel = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSubject = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblLocation = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSubject = New Infragistics.Win.Misc.UltraLabel()
        Me.lblStatus = New Infragistics.Win.Misc.UltraLabel()
        Me.txtDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblSeparator2 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkAllDayEvent = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cboEndTime = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboStartTime = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.dtpEndTime = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.dtpStartTime = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.lblSeparator1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.frmAppointmentDialog_Fill_Panel.SuspendLayout()
        Me.pnlAppointment.SuspendLayout()
        CType(Me.UltraTextWartungsnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCombowas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextTelefon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextStrasse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboWer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllDayEvent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmAppointmentDialog_Fill_Panel
        '
        Me.frmAppointmentDialog_Fill_Panel.Controls.Add(Me.pnlAppointment)
        Me.frmAppointmentDialog_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.frmAppointmentDialog_Fill_Panel, "frmAppointmentDialog_Fill_Panel")
        Me.frmAppointmentDialog_Fill_Panel.Name = "frmAppointmentDialog_Fill_Panel"
        '
        'pnlAppointment
        '
        Me.pnlAppointment.Controls.Add(Me.ButtonzeigeWartung)
        Me.pnlAppointment.Controls.Add(Me.UltraTextWartungsnummer)
        Me.pnlAppointment.Controls.Add(Me.TextBoxID)
        Me.pnlAppointment.Controls.Add(Me.UltraLabel1)
        Me.pnlAppointment.Controls.Add(Me.lblEndTime)
        Me.pnlAppointment.Controls.Add(Me.lblStartTime)
        Me.pnlAppointment.Controls.Add(Me.PictureBox1)
        Me.pnlAppointment.Controls.Add(Me.UltraLabel6)
        Me.pnlAppointment.Controls.Add(Me.UltraCombowas)
        Me.pnlAppointment.Controls.Add(Me.UltraTextTelefon)
        Me.pnlAppointment.Controls.Add(Me.UltraLabel5)
        Me.pnlAppointment.Controls.Add(Me.cboLocation)
        Me.pnlAppointment.Controls.Add(Me.ButtonAdresse)
        Me.pnlAppointment.Controls.Add(Me.UltraTextStrasse)
        Me.pnlAppointment.Controls.Add(Me.UltraTextName)
        Me.pnlAppointment.Controls.Add(Me.UltraStrasse)
        Me.pnlAppointment.Controls.Add(Me.UltraName)
        Me.pnlAppointment.Controls.Add(Me.UltraComboWer)
        Me.pnlAppointment.Controls.Add(Me.UltraLabel4)
        Me.pnlAppointment.Controls.Add(Me.cboLabel)
        Me.pnlAppointment.Controls.Add(Me.lblLabel)
        Me.pnlAppointment.Controls.Add(Me.txtSubject)
        Me.pnlAppointment.Controls.Add(Me.lblLocation)
        Me.pnlAppointment.Controls.Add(Me.lblSubject)
        Me.pnlAppointment.Controls.Add(Me.lblStatus)
        Me.pnlAppointment.Controls.Add(Me.txtDescription)
        Me.pnlAppointment.Controls.Add(Me.lblSeparator2)
        Me.pnlAppointment.Controls.Add(Me.chkAllDayEvent)
        Me.pnlAppointment.Controls.Add(Me.cboEndTime)
        Me.pnlAppointment.Controls.Add(Me.cboStartTime)
        Me.pnlAppointment.Controls.Add(Me.dtpEndTime)
        Me.pnlAppointment.Controls.Add(Me.dtpStartTime)
        Me.pnlAppointment.Controls.Add(Me.lblSeparator1)
        resources.ApplyResources(Me.pnlAppointment, "pnlAppointment")
        Me.pnlAppointment.Name = "pnlAppointment"
        '
        'ButtonzeigeWartung
        '
        resources.ApplyResources(Me.ButtonzeigeWartung, "ButtonzeigeWartung")
        Me.ButtonzeigeWartung.Name = "ButtonzeigeWartung"
        Me.ButtonzeigeWartung.UseVisualStyleBackColor = True
        '
        'UltraTextWartungsnummer
        '
        resources.ApplyResources(Me.UltraTextWartungsnummer, "UltraTextWartungsnummer")
        Me.UltraTextWartungsnummer.Name = "UltraTextWartungsnummer"
        '
        'TextBoxID
        '
        resources.ApplyResources(Me.TextBoxID, "TextBoxID")
        Me.TextBoxID.Name = "TextBoxID"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.UltraLabel1, "UltraLabel1")
        Me.UltraLabel1.Name = "UltraLabel1"
        '
        'lblEndTime
        '
        resources.ApplyResources(Me.lblEndTime, "lblEndTime")
        Me.lblEndTime.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblEndTime.Name = "lblEndTime"
        '
        'lblStartTime
        '
        resources.ApplyResources(Me.lblStartTime, "lblStartTime")
        Me.lblStartTime.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblStartTime.Name = "lblStartTime"
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'UltraLabel6
        '
        resources.ApplyResources(Me.UltraLabel6, "UltraLabel6")
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.WrapText = False
        '
        'UltraCombowas
        '
        resources.ApplyResources(Me.UltraCombowas, "UltraCombowas")
        Me.UltraCombowas.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem1.DataValue = "ValueListItem0"
        resources.ApplyResources(ValueListItem1, "ValueListItem1")
        ValueListItem1.ForceApplyResources = ""
        ValueListItem2.DataValue = "ValueListItem1"
        resources.ApplyResources(ValueListItem2, "ValueListItem2")
        ValueListItem2.ForceApplyResources = ""
        ValueListItem3.DataValue = "ValueListItem2"
        resources.ApplyResources(ValueListItem3, "ValueListItem3")
        ValueListItem3.ForceApplyResources = ""
        Me.UltraCombowas.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.UltraCombowas.MaxDropDownItems = 11
        Me.UltraCombowas.Name = "UltraCombowas"
        '
        'UltraTextTelefon
        '
        resources.ApplyResources(Me.UltraTextTelefon, "UltraTextTelefon")
        Me.UltraTextTelefon.Name = "UltraTextTelefon"
        '
        'UltraLabel5
        '
        resources.ApplyResources(Me.UltraLabel5, "UltraLabel5")
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Name = "UltraLabel5"
        '
        'cboLocation
        '
        resources.ApplyResources(Me.cboLocation, "cboLocation")
        Me.cboLocation.Name = "cboLocation"
        '
        'ButtonAdresse
        '
        resources.ApplyResources(Me.ButtonAdresse, "ButtonAdresse")
        Me.ButtonAdresse.Name = "ButtonAdresse"
        Me.ButtonAdresse.UseVisualStyleBackColor = True
        '
        'UltraTextStrasse
        '
        resources.ApplyResources(Me.UltraTextStrasse, "UltraTextStrasse")
        Me.UltraTextStrasse.Name = "UltraTextStrasse"
        '
        'UltraTextName
        '
        resources.ApplyResources(Me.UltraTextName, "UltraTextName")
        Me.UltraTextName.Name = "UltraTextName"
        '
        'UltraStrasse
        '
        resources.ApplyResources(Me.UltraStrasse, "UltraStrasse")
        Me.UltraStrasse.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraStrasse.Name = "UltraStrasse"
        '
        'UltraName
        '
        resources.ApplyResources(Me.UltraName, "UltraName")
        Me.UltraName.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraName.Name = "UltraName"
        '
        'UltraComboWer
        '
        resources.ApplyResources(Me.UltraComboWer, "UltraComboWer")
        Me.UltraComboWer.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.UltraComboWer.MaxDropDownItems = 11
        Me.UltraComboWer.Name = "UltraComboWer"
        '
        'UltraLabel4
        '
        resources.ApplyResources(Me.UltraLabel4, "UltraLabel4")
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.WrapText = False
        '
        'cboLabel
        '
        resources.ApplyResources(Me.cboLabel, "cboLabel")
        Me.cboLabel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboLabel.MaxDropDownItems = 11
        Me.cboLabel.Name = "cboLabel"
        '
        'lblLabel
        '
        resources.ApplyResources(Me.lblLabel, "lblLabel")
        Me.lblLabel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblLabel.Name = "lblLabel"
        Me.lblLabel.WrapText = False
        '
        'txtSubject
        '
        resources.ApplyResources(Me.txtSubject, "txtSubject")
        Me.txtSubject.Name = "txtSubject"
        '
        'lblLocation
        '
        resources.ApplyResources(Me.lblLocation, "lblLocation")
        Me.lblLocation.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblLocation.Name = "lblLocation"
        '
        'lblSubject
        '
        resources.ApplyResources(Me.lblSubject, "lblSubject")
        Me.lblSubject.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSubject.Name = "lblSubject"
        '
        'lblStatus
        '
        resources.ApplyResources(Me.lblStatus, "lblStatus")
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance1.BorderColor = System.Drawing.SystemColors.ControlDark
        Appearance1.ForeColor = System.Drawing.SystemColors.ControlText
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.lblStatus.Appearance = Appearance1
        Me.lblStatus.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.WrapText = False
        '
        'txtDescription
        '
        Me.txtDescription.AlwaysInEditMode = True
        resources.ApplyResources(Me.txtDescription, "txtDescription")
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        '
        'lblSeparator2
        '
        resources.ApplyResources(Me.lblSeparator2, "lblSeparator2")
        Appearance2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lblSeparator2.Appearance = Appearance2
        Me.lblSeparator2.Name = "lblSeparator2"
        '
        'chkAllDayEvent
        '
        Me.chkAllDayEvent.BackColor = System.Drawing.Color.Transparent
        Me.chkAllDayEvent.BackColorInternal = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.chkAllDayEvent, "chkAllDayEvent")
        Me.chkAllDayEvent.Name = "chkAllDayEvent"
        Me.chkAllDayEvent.UseMnemonics = True
        '
        'cboEndTime
        '
        resources.ApplyResources(Me.cboEndTime, "cboEndTime")
        Me.cboEndTime.Name = "cboEndTime"
        '
        'cboStartTime
        '
        resources.ApplyResources(Me.cboStartTime, "cboStartTime")
        Me.cboStartTime.Name = "cboStartTime"
        '
        'dtpEndTime
        '
        resources.ApplyResources(DateButton1, "DateButton1")
        Me.dtpEndTime.DateButtons.Add(DateButton1)
        Me.dtpEndTime.Format = "ddd d/MM/yyyy"
        resources.ApplyResources(Me.dtpEndTime, "dtpEndTime")
        Me.dtpEndTime.Name = "dtpEndTime"
        Me.dtpEndTime.NonAutoSizeHeight = 21
        Me.dtpEndTime.Value = New Date(2017, 10, 15, 0, 0, 0, 0)
        '
        'dtpStartTime
        '
        resources.ApplyResources(DateButton2, "DateButton2")
        Me.dtpStartTime.DateButtons.Add(DateButton2)
        Me.dtpStartTime.Format = "ddd d/MM/yyyy"
        resources.ApplyResources(Me.dtpStartTime, "dtpStartTime")
        Me.dtpStartTime.Name = "dtpStartTime"
        Me.dtpStartTime.NonAutoSizeHeight = 21
        Me.dtpStartTime.Value = New Date(2017, 10, 15, 0, 0, 0, 0)
        '
        'lblSeparator1
        '
        resources.ApplyResources(Me.lblSeparator1, "lblSeparator1")
        Appearance3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lblSeparator1.Appearance = Appearance3
        Me.lblSeparator1.Name = "lblSeparator1"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.MiniToolbar.AutoShow = Infragistics.Win.UltraWinToolbars.MiniToolbarAutoShow.Never
        Me.UltraToolbarsManager1.MiniToolbar.NotificationBadgeSettings.Visibility = Infragistics.Win.Notifications.NotificationBadgeVisibility.Never
        Me.UltraToolbarsManager1.NavigationToolbar.NotificationBadgeSettings.Visibility = Infragistics.Win.Notifications.NotificationBadgeVisibility.Never
        resources.ApplyResources(RibbonTab1, "RibbonTab1")
        resources.ApplyResources(RibbonGroup1, "RibbonGroup1")
        ButtonTool1.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool20.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool3.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool23.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool20, ButtonTool3, ButtonTool23})
        RibbonGroup1.ForceApplyResources = ""
        resources.ApplyResources(RibbonGroup2, "RibbonGroup2")
        RibbonGroup2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ComboBoxTool1, ComboBoxTool2})
        RibbonGroup2.ForceApplyResources = ""
        RibbonTab1.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup1, RibbonGroup2})
        Me.UltraToolbarsManager1.Ribbon.NonInheritedRibbonTabs.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonTab() {RibbonTab1})
        Me.UltraToolbarsManager1.Ribbon.Visible = True
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        resources.ApplyResources(ButtonTool2.SharedPropsInternal, "ButtonTool3.SharedPropsInternal")
        ButtonTool2.ForceApplyResources = "SharedPropsInternal"
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        StateButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        resources.ApplyResources(StateButtonTool1.SharedPropsInternal, "StateButtonTool1.SharedPropsInternal")
        StateButtonTool1.ForceApplyResources = "SharedPropsInternal"
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        StateButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        resources.ApplyResources(StateButtonTool2.SharedPropsInternal, "StateButtonTool2.SharedPropsInternal")
        StateButtonTool2.ForceApplyResources = "SharedPropsInternal"
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        ButtonTool4.SharedPropsInternal.AppearancesLarge.Appearance = Appearance7
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        resources.ApplyResources(ButtonTool4.SharedPropsInternal, "ButtonTool4.SharedPropsInternal")
        ButtonTool4.ForceApplyResources = "SharedPropsInternal"
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        resources.ApplyResources(ButtonTool5.SharedPropsInternal, "ButtonTool5.SharedPropsInternal")
        ButtonTool5.ForceApplyResources = "SharedPropsInternal"
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        ComboBoxTool3.SharedPropsInternal.AppearancesLarge.Appearance = Appearance10
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        ComboBoxTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        resources.ApplyResources(ComboBoxTool3.SharedPropsInternal, "ComboBoxTool1.SharedPropsInternal")
        ComboBoxTool3.ValueList = ValueList1
        ComboBoxTool3.ForceApplyResources = "SharedPropsInternal"
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
        resources.ApplyResources(ButtonTool6.SharedPropsInternal, "ButtonTool6.SharedPropsInternal")
        ButtonTool6.ForceApplyResources = "SharedPropsInternal"
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        ButtonTool21.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        resources.ApplyResources(ButtonTool21.SharedPropsInternal, "ButtonTool21.SharedPropsInternal")
        ButtonTool21.ForceApplyResources = "SharedPropsInternal"
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        ButtonTool22.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        resources.ApplyResources(ButtonTool22.SharedPropsInternal, "ButtonTool22.SharedPropsInternal")
        ButtonTool22.ForceApplyResources = "SharedPropsInternal"
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        StateButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        resources.ApplyResources(StateButtonTool4.SharedPropsInternal, "StateButtonTool4.SharedPropsInternal")
        StateButtonTool4.ForceApplyResources = "SharedPropsInternal"
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        StateButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        resources.ApplyResources(StateButtonTool5.SharedPropsInternal, "StateButtonTool5.SharedPropsInternal")
        StateButtonTool5.ForceApplyResources = "SharedPropsInternal"
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        StateButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        resources.ApplyResources(StateButtonTool6.SharedPropsInternal, "StateButtonTool6.SharedPropsInternal")
        StateButtonTool6.ForceApplyResources = "SharedPropsInternal"
        Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        StateButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance18
        resources.ApplyResources(StateButtonTool7.SharedPropsInternal, "StateButtonTool7.SharedPropsInternal")
        StateButtonTool7.ForceApplyResources = "SharedPropsInternal"
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        StateButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance19
        resources.ApplyResources(StateButtonTool8.SharedPropsInternal, "StateButtonTool8.SharedPropsInternal")
        StateButtonTool8.ForceApplyResources = "SharedPropsInternal"
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        StateButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance20
        resources.ApplyResources(StateButtonTool9.SharedPropsInternal, "StateButtonTool9.SharedPropsInternal")
        StateButtonTool9.ForceApplyResources = "SharedPropsInternal"
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        StateButtonTool19.SharedPropsInternal.AppearancesSmall.Appearance = Appearance21
        resources.ApplyResources(StateButtonTool19.SharedPropsInternal, "StateButtonTool19.SharedPropsInternal")
        StateButtonTool19.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(LabelTool1.SharedPropsInternal, "LabelTool1.SharedPropsInternal")
        LabelTool1.ForceApplyResources = "SharedPropsInternal"
        Appearance22.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        ComboBoxTool4.SharedPropsInternal.AppearancesLarge.Appearance = Appearance22
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        ComboBoxTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23
        resources.ApplyResources(ComboBoxTool4.SharedPropsInternal, "ComboBoxTool3.SharedPropsInternal")
        ComboBoxTool4.ValueList = ValueList2
        ComboBoxTool4.ForceApplyResources = "SharedPropsInternal"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, StateButtonTool1, StateButtonTool2, ButtonTool4, StateButtonTool3, ButtonTool5, ComboBoxTool3, ButtonTool6, ButtonTool21, ButtonTool22, StateButtonTool4, StateButtonTool5, StateButtonTool6, StateButtonTool7, StateButtonTool8, StateButtonTool9, StateButtonTool19, LabelTool1, ComboBoxTool4})
        '
        '_AppointmentDialog2007_Toolbars_Dock_Area_Left
        '
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._AppointmentDialog2007_Toolbars_Dock_Area_Left, "_AppointmentDialog2007_Toolbars_Dock_Area_Left")
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Left.Name = "_AppointmentDialog2007_Toolbars_Dock_Area_Left"
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AppointmentDialog2007_Toolbars_Dock_Area_Right
        '
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._AppointmentDialog2007_Toolbars_Dock_Area_Right, "_AppointmentDialog2007_Toolbars_Dock_Area_Right")
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Right.Name = "_AppointmentDialog2007_Toolbars_Dock_Area_Right"
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AppointmentDialog2007_Toolbars_Dock_Area_Top
        '
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._AppointmentDialog2007_Toolbars_Dock_Area_Top, "_AppointmentDialog2007_Toolbars_Dock_Area_Top")
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Top.Name = "_AppointmentDialog2007_Toolbars_Dock_Area_Top"
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AppointmentDialog2007_Toolbars_Dock_Area_Bottom
        '
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._AppointmentDialog2007_Toolbars_Dock_Area_Bottom, "_AppointmentDialog2007_Toolbars_Dock_Area_Bottom")
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Bottom.Name = "_AppointmentDialog2007_Toolbars_Dock_Area_Bottom"
        Me._AppointmentDialog2007_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'AppointmentDialog2007
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.frmAppointmentDialog_Fill_Panel)
        Me.Controls.Add(Me._AppointmentDialog2007_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._AppointmentDialog2007_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._AppointmentDialog2007_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._AppointmentDialog2007_Toolbars_Dock_Area_Top)
        Me.Name = "AppointmentDialog2007"
        Me.frmAppointmentDialog_Fill_Panel.ResumeLayout(False)
        Me.pnlAppointment.ResumeLayout(False)
        Me.pnlAppointment.PerformLayout()
        CType(Me.UltraTextWartungsnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCombowas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextTelefon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextStrasse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboWer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllDayEvent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEndTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
