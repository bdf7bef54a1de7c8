<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTeilnehmer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTeilnehmer))
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Personen", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Key")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("E-Mail")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Person")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("sichtbar")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Allander")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.panel3 = New System.Windows.Forms.Panel()
        Me.Teilnehmerloeschen = New Infragistics.Win.Misc.UltraButton()
        Me.CheckBoxUserGoogle = New System.Windows.Forms.CheckBox()
        Me.UltraDayView1 = New Infragistics.Win.UltraWinSchedule.UltraDayView()
        Me.Ultra4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.bis7 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.bis6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.bis5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.bis4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.bis3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.bis2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.bis1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.von7 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.von6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.von5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.von4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.von3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.von2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.von1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel()
        Me.Check7 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel()
        Me.Check6 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel()
        Me.Check5 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.Check4 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.tag4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.Check3 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.tag3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.Check2 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.tag2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.Check1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.tag1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraColorNoArbeit = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraColorFarbe2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraColorFarbe1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraColorArbeit = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.chkLocked = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkVisible = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkAppointmentActionsEnabled = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtEmailAddress = New System.Windows.Forms.ComboBox()
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblEmailAddress = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKey = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblKey = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdOk = New Infragistics.Win.Misc.UltraButton()
        Me.TestCalendarInfo = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.GridTeilnehmer = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.PersonenBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TerminplanerDataSet = New Termin_und_Aufgabenplaner.TerminplanerDataSet()
        Me.PersonenTableAdapter = New Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters.PersonenTableAdapter()
        Me.panel3.SuspendLayout()
        CType(Me.UltraDayView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ultra4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ultra4.SuspendLayout()
        CType(Me.bis7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bis6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bis5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bis4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bis3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bis2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bis1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.von7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.von6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.von5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.von4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.von3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.von2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.von1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Check7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Check6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Check5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Check4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Check3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Check2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Check1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraColorNoArbeit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraColorFarbe2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraColorFarbe1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraColorArbeit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.chkLocked, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVisible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAppointmentActionsEnabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridTeilnehmer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PersonenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TerminplanerDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel3
        '
        Me.panel3.Controls.Add(Me.Teilnehmerloeschen)
        Me.panel3.Controls.Add(Me.CheckBoxUserGoogle)
        Me.panel3.Controls.Add(Me.UltraDayView1)
        Me.panel3.Controls.Add(Me.Ultra4)
        Me.panel3.Controls.Add(Me.UltraGroupBox3)
        Me.panel3.Controls.Add(Me.UltraGroupBox2)
        Me.panel3.Controls.Add(Me.UltraGroupBox1)
        Me.panel3.Controls.Add(Me.cmdOk)
        Me.panel3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panel3.Location = New System.Drawing.Point(198, 0)
        Me.panel3.Name = "panel3"
        Me.panel3.Size = New System.Drawing.Size(989, 573)
        Me.panel3.TabIndex = 6
        '
        'Teilnehmerloeschen
        '
        Me.Teilnehmerloeschen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Teilnehmerloeschen.Location = New System.Drawing.Point(530, 537)
        Me.Teilnehmerloeschen.Name = "Teilnehmerloeschen"
        Me.Teilnehmerloeschen.Size = New System.Drawing.Size(175, 23)
        Me.Teilnehmerloeschen.TabIndex = 32
        Me.Teilnehmerloeschen.Text = "aktuellen Teilnehmer löschen"
        Me.Teilnehmerloeschen.Visible = False
        '
        'CheckBoxUserGoogle
        '
        Me.CheckBoxUserGoogle.AutoSize = True
        Me.CheckBoxUserGoogle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBoxUserGoogle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxUserGoogle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxUserGoogle.Location = New System.Drawing.Point(82, 514)
        Me.CheckBoxUserGoogle.Name = "CheckBoxUserGoogle"
        Me.CheckBoxUserGoogle.Size = New System.Drawing.Size(346, 20)
        Me.CheckBoxUserGoogle.TabIndex = 30
        Me.CheckBoxUserGoogle.Text = "Termine für diese Person nach Google-Kalender senden"
        Me.CheckBoxUserGoogle.UseVisualStyleBackColor = False
        '
        'UltraDayView1
        '
        Me.UltraDayView1.AppointmentShadowVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraDayView1.AutoAppointmentDialog = False
        Me.UltraDayView1.GroupingStyle = CType(1, Infragistics.Win.UltraWinSchedule.DayViewGroupingStyle)
        Me.UltraDayView1.Location = New System.Drawing.Point(530, 0)
        Me.UltraDayView1.Name = "UltraDayView1"
        Me.UltraDayView1.ShowClickToAddIndicator = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraDayView1.Size = New System.Drawing.Size(420, 508)
        Me.UltraDayView1.TabIndex = 29
        Me.UltraDayView1.Text = "UltraDayView1"
        Appearance1.ForeColor = System.Drawing.Color.Black
        Me.UltraDayView1.TimeSlotDescriptorAppearance = Appearance1
        Me.UltraDayView1.TimeSlotDescriptorLabelStyle = CType(2, Infragistics.Win.UltraWinSchedule.TimeSlotDescriptorLabelStyle)
        '
        'Ultra4
        '
        Me.Ultra4.CaptionAlignment = CType(1, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Me.Ultra4.Controls.Add(Me.bis7)
        Me.Ultra4.Controls.Add(Me.bis6)
        Me.Ultra4.Controls.Add(Me.bis5)
        Me.Ultra4.Controls.Add(Me.bis4)
        Me.Ultra4.Controls.Add(Me.bis3)
        Me.Ultra4.Controls.Add(Me.bis2)
        Me.Ultra4.Controls.Add(Me.bis1)
        Me.Ultra4.Controls.Add(Me.von7)
        Me.Ultra4.Controls.Add(Me.von6)
        Me.Ultra4.Controls.Add(Me.von5)
        Me.Ultra4.Controls.Add(Me.von4)
        Me.Ultra4.Controls.Add(Me.von3)
        Me.Ultra4.Controls.Add(Me.von2)
        Me.Ultra4.Controls.Add(Me.von1)
        Me.Ultra4.Controls.Add(Me.UltraLabel21)
        Me.Ultra4.Controls.Add(Me.UltraLabel22)
        Me.Ultra4.Controls.Add(Me.Check7)
        Me.Ultra4.Controls.Add(Me.UltraLabel23)
        Me.Ultra4.Controls.Add(Me.UltraLabel18)
        Me.Ultra4.Controls.Add(Me.UltraLabel19)
        Me.Ultra4.Controls.Add(Me.Check6)
        Me.Ultra4.Controls.Add(Me.UltraLabel20)
        Me.Ultra4.Controls.Add(Me.UltraLabel15)
        Me.Ultra4.Controls.Add(Me.UltraLabel16)
        Me.Ultra4.Controls.Add(Me.Check5)
        Me.Ultra4.Controls.Add(Me.UltraLabel17)
        Me.Ultra4.Controls.Add(Me.UltraLabel12)
        Me.Ultra4.Controls.Add(Me.UltraLabel13)
        Me.Ultra4.Controls.Add(Me.Check4)
        Me.Ultra4.Controls.Add(Me.tag4)
        Me.Ultra4.Controls.Add(Me.UltraLabel9)
        Me.Ultra4.Controls.Add(Me.UltraLabel10)
        Me.Ultra4.Controls.Add(Me.Check3)
        Me.Ultra4.Controls.Add(Me.tag3)
        Me.Ultra4.Controls.Add(Me.UltraLabel4)
        Me.Ultra4.Controls.Add(Me.UltraLabel5)
        Me.Ultra4.Controls.Add(Me.Check2)
        Me.Ultra4.Controls.Add(Me.tag2)
        Me.Ultra4.Controls.Add(Me.UltraLabel7)
        Me.Ultra4.Controls.Add(Me.UltraLabel6)
        Me.Ultra4.Controls.Add(Me.Check1)
        Me.Ultra4.Controls.Add(Me.tag1)
        Me.Ultra4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.Ultra4.HeaderAppearance = Appearance2
        Me.Ultra4.HeaderPosition = CType(1, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.Ultra4.Location = New System.Drawing.Point(0, 300)
        Me.Ultra4.Name = "Ultra4"
        Me.Ultra4.Size = New System.Drawing.Size(496, 208)
        Me.Ultra4.TabIndex = 28
        Me.Ultra4.Text = "Arbeitszeiten dieser Person"
        Me.Ultra4.ViewStyle = CType(2, Infragistics.Win.Misc.GroupBoxViewStyle)
        '
        'bis7
        '
        Me.bis7.AutoCompleteMode = CType(2, Infragistics.Win.AutoCompleteMode)
        Me.bis7.Enabled = False
        Me.bis7.Location = New System.Drawing.Point(392, 176)
        Me.bis7.Name = "bis7"
        Me.bis7.Size = New System.Drawing.Size(96, 23)
        Me.bis7.TabIndex = 83
        Me.bis7.Tag = "0"
        '
        'bis6
        '
        Me.bis6.AutoCompleteMode = CType(2, Infragistics.Win.AutoCompleteMode)
        Me.bis6.Enabled = False
        Me.bis6.Location = New System.Drawing.Point(392, 152)
        Me.bis6.Name = "bis6"
        Me.bis6.Size = New System.Drawing.Size(96, 23)
        Me.bis6.TabIndex = 82
        Me.bis6.Tag = "6"
        '
        'bis5
        '
        Me.bis5.AutoCompleteMode = CType(2, Infragistics.Win.AutoCompleteMode)
        Me.bis5.Enabled = False
        Me.bis5.Location = New System.Drawing.Point(392, 128)
        Me.bis5.Name = "bis5"
        Me.bis5.Size = New System.Drawing.Size(96, 23)
        Me.bis5.TabIndex = 81
        Me.bis5.Tag = "5"
        '
        'bis4
        '
        Me.bis4.AutoCompleteMode = CType(2, Infragistics.Win.AutoCompleteMode)
        Me.bis4.Enabled = False
        Me.bis4.Location = New System.Drawing.Point(392, 104)
        Me.bis4.Name = "bis4"
        Me.bis4.Size = New System.Drawing.Size(96, 23)
        Me.bis4.TabIndex = 80
        Me.bis4.Tag = "4"
        '
        'bis3
        '
        Me.bis3.AutoCompleteMode = CType(2, Infragistics.Win.AutoCompleteMode)
        Me.bis3.Enabled = False
        Me.bis3.Location = New System.Drawing.Point(392, 80)
        Me.bis3.Name = "bis3"
        Me.bis3.Size = New System.Drawing.Size(96, 23)
        Me.bis3.TabIndex = 79
        Me.bis3.Tag = "3"
        '
        'bis2
        '
        Me.bis2.AutoCompleteMode = CType(2, Infragistics.Win.AutoCompleteMode)
        Me.bis2.Enabled = False
        Me.bis2.Location = New System.Drawing.Point(392, 56)
        Me.bis2.Name = "bis2"
        Me.bis2.Size = New System.Drawing.Size(96, 23)
        Me.bis2.TabIndex = 78
        Me.bis2.Tag = "2"
        '
        'bis1
        '
        Me.bis1.AutoCompleteMode = CType(2, Infragistics.Win.AutoCompleteMode)
        Me.bis1.Enabled = False
        Me.bis1.Location = New System.Drawing.Point(392, 32)
        Me.bis1.Name = "bis1"
        Me.bis1.Size = New System.Drawing.Size(96, 23)
        Me.bis1.TabIndex = 77
        Me.bis1.Tag = "1"
        '
        'von7
        '
        Me.von7.AutoCompleteMode = CType(2, Infragistics.Win.AutoCompleteMode)
        Me.von7.Enabled = False
        Me.von7.Location = New System.Drawing.Point(264, 176)
        Me.von7.Name = "von7"
        Me.von7.Size = New System.Drawing.Size(96, 23)
        Me.von7.TabIndex = 76
        Me.von7.Tag = "0"
        '
        'von6
        '
        Me.von6.AutoCompleteMode = CType(2, Infragistics.Win.AutoCompleteMode)
        Me.von6.Enabled = False
        Me.von6.Location = New System.Drawing.Point(264, 152)
        Me.von6.Name = "von6"
        Me.von6.Size = New System.Drawing.Size(96, 23)
        Me.von6.TabIndex = 75
        Me.von6.Tag = "6"
        '
        'von5
        '
        Me.von5.AutoCompleteMode = CType(2, Infragistics.Win.AutoCompleteMode)
        Me.von5.Enabled = False
        Me.von5.Location = New System.Drawing.Point(264, 128)
        Me.von5.Name = "von5"
        Me.von5.Size = New System.Drawing.Size(96, 23)
        Me.von5.TabIndex = 74
        Me.von5.Tag = "5"
        '
        'von4
        '
        Me.von4.AutoCompleteMode = CType(2, Infragistics.Win.AutoCompleteMode)
        Me.von4.Enabled = False
        Me.von4.Location = New System.Drawing.Point(264, 104)
        Me.von4.Name = "von4"
        Me.von4.Size = New System.Drawing.Size(96, 23)
        Me.von4.TabIndex = 73
        Me.von4.Tag = "4"
        '
        'von3
        '
        Me.von3.AutoCompleteMode = CType(2, Infragistics.Win.AutoCompleteMode)
        Me.von3.Enabled = False
        Me.von3.Location = New System.Drawing.Point(264, 80)
        Me.von3.Name = "von3"
        Me.von3.Size = New System.Drawing.Size(96, 23)
        Me.von3.TabIndex = 72
        Me.von3.Tag = "3"
        '
        'von2
        '
        Me.von2.AutoCompleteMode = CType(2, Infragistics.Win.AutoCompleteMode)
        Me.von2.Enabled = False
        Me.von2.Location = New System.Drawing.Point(264, 56)
        Me.von2.Name = "von2"
        Me.von2.Size = New System.Drawing.Size(96, 23)
        Me.von2.TabIndex = 71
        Me.von2.Tag = "2"
        '
        'von1
        '
        Me.von1.AutoCompleteMode = CType(2, Infragistics.Win.AutoCompleteMode)
        Me.von1.Enabled = False
        Me.von1.Location = New System.Drawing.Point(264, 32)
        Me.von1.Name = "von1"
        Me.von1.Size = New System.Drawing.Size(96, 23)
        Me.von1.TabIndex = 29
        Me.von1.Tag = "1"
        '
        'UltraLabel21
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel21.Appearance = Appearance3
        Me.UltraLabel21.Location = New System.Drawing.Point(360, 176)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(26, 24)
        Me.UltraLabel21.TabIndex = 56
        Me.UltraLabel21.Text = "bis"
        '
        'UltraLabel22
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel22.Appearance = Appearance4
        Me.UltraLabel22.Location = New System.Drawing.Point(224, 176)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(36, 24)
        Me.UltraLabel22.TabIndex = 55
        Me.UltraLabel22.Text = "von"
        '
        'Check7
        '
        Me.Check7.Location = New System.Drawing.Point(120, 176)
        Me.Check7.Name = "Check7"
        Me.Check7.Size = New System.Drawing.Size(80, 20)
        Me.Check7.TabIndex = 52
        Me.Check7.Tag = "0"
        Me.Check7.Text = "Arbeitstag"
        Me.Check7.UseMnemonics = True
        '
        'UltraLabel23
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.UltraLabel23.Appearance = Appearance5
        Me.UltraLabel23.Location = New System.Drawing.Point(8, 176)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.Size = New System.Drawing.Size(88, 20)
        Me.UltraLabel23.TabIndex = 51
        Me.UltraLabel23.Text = "Sonntag"
        '
        'UltraLabel18
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel18.Appearance = Appearance6
        Me.UltraLabel18.Location = New System.Drawing.Point(360, 152)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(26, 24)
        Me.UltraLabel18.TabIndex = 50
        Me.UltraLabel18.Text = "bis"
        '
        'UltraLabel19
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel19.Appearance = Appearance7
        Me.UltraLabel19.Location = New System.Drawing.Point(224, 152)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(36, 24)
        Me.UltraLabel19.TabIndex = 49
        Me.UltraLabel19.Text = "von"
        '
        'Check6
        '
        Me.Check6.Location = New System.Drawing.Point(120, 152)
        Me.Check6.Name = "Check6"
        Me.Check6.Size = New System.Drawing.Size(80, 20)
        Me.Check6.TabIndex = 46
        Me.Check6.Tag = "6"
        Me.Check6.Text = "Arbeitstag"
        Me.Check6.UseMnemonics = True
        '
        'UltraLabel20
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.UltraLabel20.Appearance = Appearance8
        Me.UltraLabel20.Location = New System.Drawing.Point(8, 152)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(88, 20)
        Me.UltraLabel20.TabIndex = 45
        Me.UltraLabel20.Text = "Samstag"
        '
        'UltraLabel15
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance9
        Me.UltraLabel15.Location = New System.Drawing.Point(360, 128)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(26, 24)
        Me.UltraLabel15.TabIndex = 44
        Me.UltraLabel15.Text = "bis"
        '
        'UltraLabel16
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance10
        Me.UltraLabel16.Location = New System.Drawing.Point(224, 128)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(36, 24)
        Me.UltraLabel16.TabIndex = 43
        Me.UltraLabel16.Text = "von"
        '
        'Check5
        '
        Me.Check5.Location = New System.Drawing.Point(120, 128)
        Me.Check5.Name = "Check5"
        Me.Check5.Size = New System.Drawing.Size(80, 20)
        Me.Check5.TabIndex = 40
        Me.Check5.Tag = "5"
        Me.Check5.Text = "Arbeitstag"
        Me.Check5.UseMnemonics = True
        '
        'UltraLabel17
        '
        Appearance11.TextHAlignAsString = "Right"
        Me.UltraLabel17.Appearance = Appearance11
        Me.UltraLabel17.Location = New System.Drawing.Point(8, 128)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(88, 20)
        Me.UltraLabel17.TabIndex = 39
        Me.UltraLabel17.Text = "Freitag"
        '
        'UltraLabel12
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance12
        Me.UltraLabel12.Location = New System.Drawing.Point(360, 104)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(26, 24)
        Me.UltraLabel12.TabIndex = 38
        Me.UltraLabel12.Text = "bis"
        '
        'UltraLabel13
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance13
        Me.UltraLabel13.Location = New System.Drawing.Point(224, 104)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(36, 24)
        Me.UltraLabel13.TabIndex = 37
        Me.UltraLabel13.Text = "von"
        '
        'Check4
        '
        Me.Check4.Location = New System.Drawing.Point(120, 104)
        Me.Check4.Name = "Check4"
        Me.Check4.Size = New System.Drawing.Size(80, 20)
        Me.Check4.TabIndex = 34
        Me.Check4.Tag = "4"
        Me.Check4.Text = "Arbeitstag"
        Me.Check4.UseMnemonics = True
        '
        'tag4
        '
        Appearance14.TextHAlignAsString = "Right"
        Me.tag4.Appearance = Appearance14
        Me.tag4.Location = New System.Drawing.Point(8, 104)
        Me.tag4.Name = "tag4"
        Me.tag4.Size = New System.Drawing.Size(88, 20)
        Me.tag4.TabIndex = 33
        Me.tag4.Text = "Donnerstag"
        '
        'UltraLabel9
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance15
        Me.UltraLabel9.Location = New System.Drawing.Point(360, 80)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(26, 24)
        Me.UltraLabel9.TabIndex = 32
        Me.UltraLabel9.Text = "bis"
        '
        'UltraLabel10
        '
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance16
        Me.UltraLabel10.Location = New System.Drawing.Point(224, 80)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(36, 24)
        Me.UltraLabel10.TabIndex = 31
        Me.UltraLabel10.Text = "von"
        '
        'Check3
        '
        Me.Check3.Location = New System.Drawing.Point(120, 80)
        Me.Check3.Name = "Check3"
        Me.Check3.Size = New System.Drawing.Size(80, 20)
        Me.Check3.TabIndex = 28
        Me.Check3.Tag = "3"
        Me.Check3.Text = "Arbeitstag"
        Me.Check3.UseMnemonics = True
        '
        'tag3
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.tag3.Appearance = Appearance17
        Me.tag3.Location = New System.Drawing.Point(8, 80)
        Me.tag3.Name = "tag3"
        Me.tag3.Size = New System.Drawing.Size(88, 20)
        Me.tag3.TabIndex = 27
        Me.tag3.Text = "Mittwoch"
        '
        'UltraLabel4
        '
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance18
        Me.UltraLabel4.Location = New System.Drawing.Point(360, 56)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(26, 24)
        Me.UltraLabel4.TabIndex = 26
        Me.UltraLabel4.Text = "bis"
        '
        'UltraLabel5
        '
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance19
        Me.UltraLabel5.Location = New System.Drawing.Point(224, 56)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(36, 24)
        Me.UltraLabel5.TabIndex = 25
        Me.UltraLabel5.Text = "von"
        '
        'Check2
        '
        Me.Check2.Location = New System.Drawing.Point(120, 56)
        Me.Check2.Name = "Check2"
        Me.Check2.Size = New System.Drawing.Size(80, 20)
        Me.Check2.TabIndex = 22
        Me.Check2.Tag = "2"
        Me.Check2.Text = "Arbeitstag"
        Me.Check2.UseMnemonics = True
        '
        'tag2
        '
        Appearance20.TextHAlignAsString = "Right"
        Me.tag2.Appearance = Appearance20
        Me.tag2.Location = New System.Drawing.Point(8, 56)
        Me.tag2.Name = "tag2"
        Me.tag2.Size = New System.Drawing.Size(88, 20)
        Me.tag2.TabIndex = 21
        Me.tag2.Text = "Dienstag"
        '
        'UltraLabel7
        '
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance21
        Me.UltraLabel7.Location = New System.Drawing.Point(360, 32)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(26, 24)
        Me.UltraLabel7.TabIndex = 20
        Me.UltraLabel7.Text = "bis"
        '
        'UltraLabel6
        '
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance22
        Me.UltraLabel6.Location = New System.Drawing.Point(224, 32)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(36, 24)
        Me.UltraLabel6.TabIndex = 19
        Me.UltraLabel6.Text = "von"
        '
        'Check1
        '
        Me.Check1.Location = New System.Drawing.Point(120, 32)
        Me.Check1.Name = "Check1"
        Me.Check1.Size = New System.Drawing.Size(80, 20)
        Me.Check1.TabIndex = 15
        Me.Check1.Tag = "1"
        Me.Check1.Text = "Arbeitstag"
        Me.Check1.UseMnemonics = True
        '
        'tag1
        '
        Appearance23.TextHAlignAsString = "Right"
        Me.tag1.Appearance = Appearance23
        Me.tag1.Location = New System.Drawing.Point(8, 32)
        Me.tag1.Name = "tag1"
        Me.tag1.Size = New System.Drawing.Size(88, 20)
        Me.tag1.TabIndex = 14
        Me.tag1.Text = "Montag"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.CaptionAlignment = CType(1, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Me.UltraGroupBox3.Controls.Add(Me.UltraColorNoArbeit)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel14)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel24)
        Me.UltraGroupBox3.Controls.Add(Me.UltraColorFarbe2)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel25)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel26)
        Me.UltraGroupBox3.Controls.Add(Me.UltraColorFarbe1)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel11)
        Me.UltraGroupBox3.Controls.Add(Me.UltraColorArbeit)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Appearance24.TextHAlignAsString = "Center"
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraGroupBox3.HeaderAppearance = Appearance24
        Me.UltraGroupBox3.HeaderPosition = CType(1, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(0, 128)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(496, 166)
        Me.UltraGroupBox3.TabIndex = 27
        Me.UltraGroupBox3.Text = "Farbe für die Person"
        Me.UltraGroupBox3.ViewStyle = CType(2, Infragistics.Win.Misc.GroupBoxViewStyle)
        '
        'UltraColorNoArbeit
        '
        Me.UltraColorNoArbeit.Location = New System.Drawing.Point(252, 107)
        Me.UltraColorNoArbeit.Name = "UltraColorNoArbeit"
        Me.UltraColorNoArbeit.Size = New System.Drawing.Size(112, 23)
        Me.UltraColorNoArbeit.TabIndex = 32
        Me.UltraColorNoArbeit.Text = "Control"
        '
        'UltraLabel14
        '
        Appearance25.TextHAlignAsString = "Left"
        Me.UltraLabel14.Appearance = Appearance25
        Me.UltraLabel14.BackColorInternal = System.Drawing.SystemColors.Info
        Me.UltraLabel14.Location = New System.Drawing.Point(372, 107)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(120, 24)
        Me.UltraLabel14.TabIndex = 31
        Me.UltraLabel14.Text = "eine hellere Farbe!"
        '
        'UltraLabel24
        '
        Appearance26.TextHAlignAsString = "Right"
        Me.UltraLabel24.Appearance = Appearance26
        Me.UltraLabel24.Location = New System.Drawing.Point(12, 107)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.Size = New System.Drawing.Size(232, 20)
        Me.UltraLabel24.TabIndex = 30
        Me.UltraLabel24.Text = "Hintergrundfarbe für keine Arbeitszeit"
        '
        'UltraColorFarbe2
        '
        Me.UltraColorFarbe2.Location = New System.Drawing.Point(251, 61)
        Me.UltraColorFarbe2.Name = "UltraColorFarbe2"
        Me.UltraColorFarbe2.Size = New System.Drawing.Size(112, 23)
        Me.UltraColorFarbe2.TabIndex = 29
        Me.UltraColorFarbe2.Text = "Control"
        '
        'UltraLabel25
        '
        Appearance27.TextHAlignAsString = "Left"
        Me.UltraLabel25.Appearance = Appearance27
        Me.UltraLabel25.BackColorInternal = System.Drawing.SystemColors.Info
        Me.UltraLabel25.Location = New System.Drawing.Point(369, 33)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Size = New System.Drawing.Size(120, 24)
        Me.UltraLabel25.TabIndex = 28
        Me.UltraLabel25.Text = "eine hellere Farbe!"
        '
        'UltraLabel26
        '
        Appearance28.TextHAlignAsString = "Right"
        Me.UltraLabel26.Appearance = Appearance28
        Me.UltraLabel26.Location = New System.Drawing.Point(11, 61)
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.Size = New System.Drawing.Size(232, 20)
        Me.UltraLabel26.TabIndex = 27
        Me.UltraLabel26.Text = "zweite Hintergrundfarbe Teilnehmer"
        '
        'UltraColorFarbe1
        '
        Me.UltraColorFarbe1.Location = New System.Drawing.Point(250, 29)
        Me.UltraColorFarbe1.Name = "UltraColorFarbe1"
        Me.UltraColorFarbe1.Size = New System.Drawing.Size(112, 23)
        Me.UltraColorFarbe1.TabIndex = 20
        Me.UltraColorFarbe1.Text = "Control"
        '
        'UltraLabel8
        '
        Appearance29.TextHAlignAsString = "Left"
        Me.UltraLabel8.Appearance = Appearance29
        Me.UltraLabel8.BackColorInternal = System.Drawing.SystemColors.Info
        Me.UltraLabel8.Location = New System.Drawing.Point(369, 61)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(120, 24)
        Me.UltraLabel8.TabIndex = 19
        Me.UltraLabel8.Text = "eine dunklere Farbe!"
        '
        'UltraLabel11
        '
        Appearance30.TextHAlignAsString = "Right"
        Me.UltraLabel11.Appearance = Appearance30
        Me.UltraLabel11.Location = New System.Drawing.Point(10, 29)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(232, 20)
        Me.UltraLabel11.TabIndex = 18
        Me.UltraLabel11.Text = "erste Hintergrundfarbe Teilnehmer"
        '
        'UltraColorArbeit
        '
        Me.UltraColorArbeit.Location = New System.Drawing.Point(253, 135)
        Me.UltraColorArbeit.Name = "UltraColorArbeit"
        Me.UltraColorArbeit.Size = New System.Drawing.Size(112, 23)
        Me.UltraColorArbeit.TabIndex = 17
        Me.UltraColorArbeit.Text = "Control"
        '
        'UltraLabel3
        '
        Appearance31.TextHAlignAsString = "Left"
        Appearance31.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance31
        Me.UltraLabel3.BackColorInternal = System.Drawing.SystemColors.Info
        Me.UltraLabel3.Location = New System.Drawing.Point(373, 127)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(108, 39)
        Me.UltraLabel3.TabIndex = 15
        Me.UltraLabel3.Text = "wählen Sie eine helle Farbe aus!"
        '
        'UltraLabel1
        '
        Appearance32.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance32
        Me.UltraLabel1.Location = New System.Drawing.Point(13, 135)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(232, 20)
        Me.UltraLabel1.TabIndex = 14
        Me.UltraLabel1.Text = "Hintergrundfarbe für den Arbeitsbereich"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.CaptionAlignment = CType(1, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Me.UltraGroupBox2.Controls.Add(Me.chkLocked)
        Me.UltraGroupBox2.Controls.Add(Me.chkVisible)
        Me.UltraGroupBox2.Controls.Add(Me.chkAppointmentActionsEnabled)
        Me.UltraGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Appearance33.TextHAlignAsString = "Center"
        Appearance33.TextVAlignAsString = "Middle"
        Me.UltraGroupBox2.HeaderAppearance = Appearance33
        Me.UltraGroupBox2.HeaderPosition = CType(1, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(344, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(182, 122)
        Me.UltraGroupBox2.TabIndex = 26
        Me.UltraGroupBox2.Text = "Zugriffsrechte"
        Me.UltraGroupBox2.ViewStyle = CType(2, Infragistics.Win.Misc.GroupBoxViewStyle)
        '
        'chkLocked
        '
        Me.chkLocked.Location = New System.Drawing.Point(8, 56)
        Me.chkLocked.Name = "chkLocked"
        Me.chkLocked.Size = New System.Drawing.Size(165, 20)
        Me.chkLocked.TabIndex = 7
        Me.chkLocked.Text = "&Gesperrt"
        Me.chkLocked.UseMnemonics = True
        '
        'chkVisible
        '
        Me.chkVisible.Location = New System.Drawing.Point(8, 30)
        Me.chkVisible.Name = "chkVisible"
        Me.chkVisible.Size = New System.Drawing.Size(165, 20)
        Me.chkVisible.TabIndex = 6
        Me.chkVisible.Text = "Im Terminplaner &Sichtbar"
        Me.chkVisible.UseMnemonics = True
        '
        'chkAppointmentActionsEnabled
        '
        Me.chkAppointmentActionsEnabled.Location = New System.Drawing.Point(8, 82)
        Me.chkAppointmentActionsEnabled.Name = "chkAppointmentActionsEnabled"
        Me.chkAppointmentActionsEnabled.Size = New System.Drawing.Size(165, 20)
        Me.chkAppointmentActionsEnabled.TabIndex = 8
        Me.chkAppointmentActionsEnabled.Text = "Im &Urlaubsplaner sichtbar"
        Me.chkAppointmentActionsEnabled.UseMnemonics = True
        Me.chkAppointmentActionsEnabled.Visible = False
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.CaptionAlignment = CType(1, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Me.UltraGroupBox1.Controls.Add(Me.txtEmailAddress)
        Me.UltraGroupBox1.Controls.Add(Me.ultraLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.txtName)
        Me.UltraGroupBox1.Controls.Add(Me.lblEmailAddress)
        Me.UltraGroupBox1.Controls.Add(Me.txtKey)
        Me.UltraGroupBox1.Controls.Add(Me.lblKey)
        Me.UltraGroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Appearance34.TextHAlignAsString = "Center"
        Appearance34.TextVAlignAsString = "Middle"
        Me.UltraGroupBox1.HeaderAppearance = Appearance34
        Me.UltraGroupBox1.HeaderPosition = CType(1, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(344, 122)
        Me.UltraGroupBox1.TabIndex = 25
        Me.UltraGroupBox1.Text = "Personen-Daten"
        Me.UltraGroupBox1.ViewStyle = CType(2, Infragistics.Win.Misc.GroupBoxViewStyle)
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.DisplayMember = "Kategorie"
        Me.txtEmailAddress.FormattingEnabled = True
        Me.txtEmailAddress.Location = New System.Drawing.Point(120, 57)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(208, 23)
        Me.txtEmailAddress.TabIndex = 28
        Me.txtEmailAddress.ValueMember = "Kategorie"
        '
        'ultraLabel2
        '
        Appearance35.TextHAlignAsString = "Right"
        Me.ultraLabel2.Appearance = Appearance35
        Me.ultraLabel2.Location = New System.Drawing.Point(8, 32)
        Me.ultraLabel2.Name = "ultraLabel2"
        Me.ultraLabel2.Size = New System.Drawing.Size(104, 16)
        Me.ultraLabel2.TabIndex = 0
        Me.ultraLabel2.Text = "&Vor- und Zuname"
        '
        'txtName
        '
        Me.txtName.AcceptsReturn = True
        Me.txtName.AcceptsTab = True
        Me.txtName.Location = New System.Drawing.Point(120, 29)
        Me.txtName.Name = "txtName"
        Me.txtName.Nullable = False
        Me.txtName.Size = New System.Drawing.Size(208, 23)
        Me.txtName.TabIndex = 1
        '
        'lblEmailAddress
        '
        Appearance36.TextHAlignAsString = "Right"
        Me.lblEmailAddress.Appearance = Appearance36
        Me.lblEmailAddress.Location = New System.Drawing.Point(8, 60)
        Me.lblEmailAddress.Name = "lblEmailAddress"
        Me.lblEmailAddress.Size = New System.Drawing.Size(104, 20)
        Me.lblEmailAddress.TabIndex = 2
        Me.lblEmailAddress.Text = "&Gruppe"
        '
        'txtKey
        '
        Me.txtKey.Enabled = False
        Me.txtKey.Location = New System.Drawing.Point(120, 83)
        Me.txtKey.Name = "txtKey"
        Me.txtKey.Size = New System.Drawing.Size(208, 23)
        Me.txtKey.TabIndex = 5
        Me.txtKey.Text = "ganz wichtig!"
        '
        'lblKey
        '
        Appearance37.TextHAlignAsString = "Right"
        Me.lblKey.Appearance = Appearance37
        Me.lblKey.Location = New System.Drawing.Point(8, 88)
        Me.lblKey.Name = "lblKey"
        Me.lblKey.Size = New System.Drawing.Size(104, 16)
        Me.lblKey.TabIndex = 4
        Me.lblKey.Text = "&Schlüssel-Name"
        '
        'cmdOk
        '
        Me.cmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOk.Location = New System.Drawing.Point(797, 537)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(153, 23)
        Me.cmdOk.TabIndex = 10
        Me.cmdOk.Text = "&Schliessen"
        '
        'TestCalendarInfo
        '
        Me.TestCalendarInfo.AllowRecurringAppointments = True
        Me.TestCalendarInfo.DataBindingsForAppointments.AllDayEventMember = "AlleTage"
        Me.TestCalendarInfo.DataBindingsForAppointments.AllPropertiesMember = "NumByte"
        Me.TestCalendarInfo.DataBindingsForAppointments.DataKeyMember = "Datakey"
        Me.TestCalendarInfo.DataBindingsForAppointments.DataMember = ""
        Me.TestCalendarInfo.DataBindingsForAppointments.DateTimeFormatInfo = New System.Globalization.CultureInfo("de-DE")
        Me.TestCalendarInfo.DataBindingsForAppointments.DescriptionMember = "Info"
        Me.TestCalendarInfo.DataBindingsForAppointments.EndDateTimeMember = "Uhrzeitbis"
        Me.TestCalendarInfo.DataBindingsForAppointments.OriginalStartDateTimeMember = "Erinnerung"
        Me.TestCalendarInfo.DataBindingsForAppointments.OwnerKeyMember = "Wer"
        Me.TestCalendarInfo.DataBindingsForAppointments.RecurrenceIdMember = "RecID"
        Me.TestCalendarInfo.DataBindingsForAppointments.RecurrenceMember = "RecByte"
        Me.TestCalendarInfo.DataBindingsForAppointments.ReminderEnabledMember = "Alarm"
        Me.TestCalendarInfo.DataBindingsForAppointments.ReminderIntervalMember = "Alarmint"
        Me.TestCalendarInfo.DataBindingsForAppointments.ReminderUnitsMember = "AlarmUni"
        Me.TestCalendarInfo.DataBindingsForAppointments.StartDateTimeMember = "Uhrzeitvon"
        Me.TestCalendarInfo.DataBindingsForAppointments.SubjectMember = "Was"
        Me.TestCalendarInfo.DataBindingsForNotes.AllPropertiesMember = "Alles"
        Me.TestCalendarInfo.DataBindingsForNotes.DataKeyMember = "ID"
        Me.TestCalendarInfo.DataBindingsForNotes.DataMember = ""
        Me.TestCalendarInfo.DataBindingsForNotes.DateMember = "Date"
        Me.TestCalendarInfo.DataBindingsForNotes.DateTimeFormatInfo = New System.Globalization.CultureInfo("de-DE")
        Me.TestCalendarInfo.DataBindingsForNotes.DescriptionMember = "Notiz"
        Me.TestCalendarInfo.DataBindingsForNotes.OwnerKeyMember = "Owner"
        Me.TestCalendarInfo.DataBindingsForOwners.AllPropertiesMember = "Allander"
        Me.TestCalendarInfo.DataBindingsForOwners.DataMember = ""
        Me.TestCalendarInfo.DataBindingsForOwners.EmailAddressMember = "E-Mail"
        Me.TestCalendarInfo.DataBindingsForOwners.KeyMember = "Key"
        Me.TestCalendarInfo.DataBindingsForOwners.NameMember = "Person"
        Me.TestCalendarInfo.DataBindingsForOwners.VisibleMember = ""
        Me.TestCalendarInfo.FirstDayOfWeek = CType(1, Infragistics.Win.UltraWinSchedule.FirstDayOfWeek)
        Me.TestCalendarInfo.MaxAlternateSelectedDays = 7
        Me.TestCalendarInfo.MaxSelectedDays = 7
        Me.TestCalendarInfo.ReminderImage = CType(resources.GetObject("TestCalendarInfo.ReminderImage"), System.Drawing.Image)
        Me.TestCalendarInfo.SaveSettingsCategories = Infragistics.Win.UltraWinSchedule.CalendarInfoCategories.None
        Me.TestCalendarInfo.SettingsKey = "MDIForm.UltraCalendarInfo1"
        '
        'GridTeilnehmer
        '
        Me.GridTeilnehmer.DataSource = Me.PersonenBindingSource
        Appearance38.BackColor = System.Drawing.Color.White
        Me.GridTeilnehmer.DisplayLayout.Appearance = Appearance38
        UltraGridColumn1.Header.Editor = Nothing
        UltraGridColumn1.Header.VisiblePosition = 1
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.Header.Editor = Nothing
        UltraGridColumn2.Header.VisiblePosition = 2
        UltraGridColumn2.Hidden = True
        UltraGridColumn3.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        UltraGridColumn3.Header.Caption = "Teilnehmer"
        UltraGridColumn3.Header.Editor = Nothing
        UltraGridColumn3.Header.VisiblePosition = 3
        UltraGridColumn3.Width = 135
        UltraGridColumn4.Header.Editor = Nothing
        UltraGridColumn4.Header.VisiblePosition = 4
        UltraGridColumn4.Hidden = True
        UltraGridColumn5.Header.Editor = Nothing
        UltraGridColumn5.Header.VisiblePosition = 5
        UltraGridColumn5.Hidden = True
        UltraGridColumn6.Header.Editor = Nothing
        UltraGridColumn6.Header.VisiblePosition = 0
        UltraGridColumn6.Width = 40
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6})
        Me.GridTeilnehmer.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridTeilnehmer.DisplayLayout.GroupByBox.Hidden = True
        Me.GridTeilnehmer.DisplayLayout.MaxColScrollRegions = 1
        Me.GridTeilnehmer.DisplayLayout.MaxRowScrollRegions = 1
        Appearance39.BackColor = System.Drawing.Color.Transparent
        Me.GridTeilnehmer.DisplayLayout.Override.CardAreaAppearance = Appearance39
        Me.GridTeilnehmer.DisplayLayout.Override.CellClickAction = CType(4, Infragistics.Win.UltraWinGrid.CellClickAction)
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance40.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.FontData.BoldAsString = "True"
        Appearance40.FontData.Name = "Arial"
        Appearance40.FontData.SizeInPoints = 10.0!
        Appearance40.ForeColor = System.Drawing.Color.White
        Appearance40.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.GridTeilnehmer.DisplayLayout.Override.HeaderAppearance = Appearance40
        Me.GridTeilnehmer.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance41.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridTeilnehmer.DisplayLayout.Override.RowSelectorAppearance = Appearance41
        Me.GridTeilnehmer.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance42.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance42.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridTeilnehmer.DisplayLayout.Override.SelectedRowAppearance = Appearance42
        Me.GridTeilnehmer.DisplayLayout.ScrollBounds = CType(0, Infragistics.Win.UltraWinGrid.ScrollBounds)
        Me.GridTeilnehmer.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridTeilnehmer.DisplayLayout.ShowDeleteRowsPrompt = False
        Me.GridTeilnehmer.DisplayLayout.ViewStyle = CType(0, Infragistics.Win.UltraWinGrid.ViewStyle)
        Me.GridTeilnehmer.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridTeilnehmer.Dock = System.Windows.Forms.DockStyle.Left
        Me.GridTeilnehmer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridTeilnehmer.Location = New System.Drawing.Point(0, 0)
        Me.GridTeilnehmer.Name = "GridTeilnehmer"
        Me.GridTeilnehmer.Size = New System.Drawing.Size(200, 581)
        Me.GridTeilnehmer.TabIndex = 7
        '
        'PersonenBindingSource
        '
        Me.PersonenBindingSource.DataMember = "Personen"
        Me.PersonenBindingSource.DataSource = Me.TerminplanerDataSet
        '
        'TerminplanerDataSet
        '
        Me.TerminplanerDataSet.DataSetName = "TerminplanerDataSet"
        Me.TerminplanerDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PersonenTableAdapter
        '
        Me.PersonenTableAdapter.ClearBeforeFill = True
        '
        'frmTeilnehmer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 581)
        Me.ControlBox = False
        Me.Controls.Add(Me.GridTeilnehmer)
        Me.Controls.Add(Me.panel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmTeilnehmer"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Teilnehmer bearbeiten"
        Me.TopMost = True
        Me.panel3.ResumeLayout(False)
        Me.panel3.PerformLayout()
        CType(Me.UltraDayView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ultra4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ultra4.ResumeLayout(False)
        Me.Ultra4.PerformLayout()
        CType(Me.bis7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bis6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bis5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bis4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bis3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bis2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bis1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.von7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.von6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.von5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.von4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.von3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.von2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.von1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Check7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Check6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Check5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Check4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Check3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Check2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Check1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.UltraColorNoArbeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraColorFarbe2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraColorFarbe1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraColorArbeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.chkLocked, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVisible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAppointmentActionsEnabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridTeilnehmer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PersonenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TerminplanerDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraDayView1 As Infragistics.Win.UltraWinSchedule.UltraDayView
    Friend WithEvents Ultra4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents bis7 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents bis6 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents bis5 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents bis4 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents bis3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents bis2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents bis1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents von7 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents von6 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents von5 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents von4 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents von3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents von2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents von1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel21 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel22 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Check7 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel23 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel18 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel19 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Check6 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel20 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel15 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Check5 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Check4 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents tag4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Check3 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents tag3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Check2 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents tag2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Check1 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents tag1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraColorNoArbeit As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel24 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraColorFarbe2 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents UltraLabel25 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel26 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraColorFarbe1 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraColorArbeit As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents chkLocked As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkAppointmentActionsEnabled As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtEmailAddress As System.Windows.Forms.ComboBox
    Friend WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblEmailAddress As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKey As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblKey As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdOk As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TestCalendarInfo As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents CheckBoxUserGoogle As System.Windows.Forms.CheckBox
    Friend WithEvents GridTeilnehmer As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TerminplanerDataSet As Termin_und_Aufgabenplaner.TerminplanerDataSet
    Friend WithEvents PersonenBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PersonenTableAdapter As Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters.PersonenTableAdapter
    Public WithEvents chkVisible As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents Teilnehmerloeschen As Infragistics.Win.Misc.UltraButton
End Class
