<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Einstellungen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Einstellungen))
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.ComboBoxSyn = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TextBoxTitel = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.UltraDayView1 = New Infragistics.Win.UltraWinSchedule.UltraDayView()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraSo = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraSa = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraFr = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraDo = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraMi = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraDi = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraMo = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboStunden = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboStart = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Userzahl = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LabelerstAnmelden = New System.Windows.Forms.Label()
        Me.CheckBoxAnmeldung = New System.Windows.Forms.CheckBox()
        Me.UltraGroupAnmeldung = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBoxBenutzer = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Pass1 = New System.Windows.Forms.TextBox()
        Me.Pass2 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.treTeilnehmer = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Teil6 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Teil5 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Teil4 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Teil3 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Teil2 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Teil1 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.PictureBoxGut = New System.Windows.Forms.PictureBox()
        Me.LabelInfo1 = New System.Windows.Forms.Label()
        Me.ButtonTest = New System.Windows.Forms.Button()
        Me.LabelInfo = New System.Windows.Forms.Label()
        Me.TextBoxGoogleBenutzer = New System.Windows.Forms.TextBox()
        Me.LabelGoogle = New System.Windows.Forms.Label()
        Me.CheckGooglesyn = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ButtonSQLSave = New System.Windows.Forms.Button()
        Me.GroupAdr = New System.Windows.Forms.GroupBox()
        Me.AdrFelder = New System.Windows.Forms.Panel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TextBoxWPfad = New System.Windows.Forms.TextBox()
        Me.LabelWartungssoftware = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ComboAdressen = New System.Windows.Forms.ComboBox()
        Me.OK = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ComboDatenbank = New System.Windows.Forms.ComboBox()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.UsernameTextBox = New System.Windows.Forms.TextBox()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.UsernameLabel = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ComboSQL = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CheckBoxFarbverlauf = New System.Windows.Forms.CheckBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.UltraColor1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.UltraDayView2 = New Infragistics.Win.UltraWinSchedule.UltraDayView()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraMessageBoxManager1 = New Infragistics.Win.UltraMessageBox.UltraMessageBoxManager(Me.components)
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraDayView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraSo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraSa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraFr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraMi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraMo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGroupAnmeldung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupAnmeldung.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.treTeilnehmer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.PictureBoxGut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.GroupAdr.SuspendLayout()
        Me.AdrFelder.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.UltraColor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDayView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Label53)
        Me.UltraTabPageControl1.Controls.Add(Me.ComboBoxSyn)
        Me.UltraTabPageControl1.Controls.Add(Me.Label52)
        Me.UltraTabPageControl1.Controls.Add(Me.TextBoxTitel)
        Me.UltraTabPageControl1.Controls.Add(Me.Label49)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraDayView1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl1.Controls.Add(Me.ComboBox1)
        Me.UltraTabPageControl1.Controls.Add(Me.Userzahl)
        Me.UltraTabPageControl1.Controls.Add(Me.Label1)
        Me.UltraTabPageControl1.Controls.Add(Me.Label27)
        resources.ApplyResources(Me.UltraTabPageControl1, "UltraTabPageControl1")
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.Name = "Label53"
        '
        'ComboBoxSyn
        '
        Me.ComboBoxSyn.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBoxSyn.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxSyn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxSyn.FormattingEnabled = True
        Me.ComboBoxSyn.Items.AddRange(New Object() {resources.GetString("ComboBoxSyn.Items"), resources.GetString("ComboBoxSyn.Items1"), resources.GetString("ComboBoxSyn.Items2"), resources.GetString("ComboBoxSyn.Items3"), resources.GetString("ComboBoxSyn.Items4"), resources.GetString("ComboBoxSyn.Items5"), resources.GetString("ComboBoxSyn.Items6"), resources.GetString("ComboBoxSyn.Items7"), resources.GetString("ComboBoxSyn.Items8"), resources.GetString("ComboBoxSyn.Items9"), resources.GetString("ComboBoxSyn.Items10")})
        resources.ApplyResources(Me.ComboBoxSyn, "ComboBoxSyn")
        Me.ComboBoxSyn.Name = "ComboBoxSyn"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.Name = "Label52"
        '
        'TextBoxTitel
        '
        resources.ApplyResources(Me.TextBoxTitel, "TextBoxTitel")
        Me.TextBoxTitel.Name = "TextBoxTitel"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.Name = "Label49"
        '
        'UltraDayView1
        '
        Me.UltraDayView1.GroupingStyle = Infragistics.Win.UltraWinSchedule.DayViewGroupingStyle.TimelineView
        resources.ApplyResources(Me.UltraDayView1, "UltraDayView1")
        Me.UltraDayView1.Name = "UltraDayView1"
        Me.UltraDayView1.TimeSlotDescriptorLabelStyle = Infragistics.Win.UltraWinSchedule.TimeSlotDescriptorLabelStyle.ShowMinutes
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.UltraGroupBox1.Controls.Add(Me.UltraSo)
        Me.UltraGroupBox1.Controls.Add(Me.UltraSa)
        Me.UltraGroupBox1.Controls.Add(Me.UltraFr)
        Me.UltraGroupBox1.Controls.Add(Me.UltraDo)
        Me.UltraGroupBox1.Controls.Add(Me.UltraMi)
        Me.UltraGroupBox1.Controls.Add(Me.UltraDi)
        Me.UltraGroupBox1.Controls.Add(Me.UltraMo)
        Me.UltraGroupBox1.Controls.Add(Me.Label22)
        Me.UltraGroupBox1.Controls.Add(Me.ComboStunden)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.ComboStart)
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        resources.ApplyResources(Me.UltraGroupBox1, "UltraGroupBox1")
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.UltraGroupBox1.HeaderAppearance = Appearance8
        Me.UltraGroupBox1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'UltraSo
        '
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.UltraSo.Appearance = Appearance1
        Me.UltraSo.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        resources.ApplyResources(Me.UltraSo, "UltraSo")
        Me.UltraSo.Name = "UltraSo"
        '
        'UltraSa
        '
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.UltraSa.Appearance = Appearance2
        Me.UltraSa.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        resources.ApplyResources(Me.UltraSa, "UltraSa")
        Me.UltraSa.Name = "UltraSa"
        '
        'UltraFr
        '
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.UltraFr.Appearance = Appearance3
        Me.UltraFr.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        resources.ApplyResources(Me.UltraFr, "UltraFr")
        Me.UltraFr.Name = "UltraFr"
        '
        'UltraDo
        '
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.UltraDo.Appearance = Appearance4
        Me.UltraDo.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        resources.ApplyResources(Me.UltraDo, "UltraDo")
        Me.UltraDo.Name = "UltraDo"
        '
        'UltraMi
        '
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.UltraMi.Appearance = Appearance5
        Me.UltraMi.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        resources.ApplyResources(Me.UltraMi, "UltraMi")
        Me.UltraMi.Name = "UltraMi"
        '
        'UltraDi
        '
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.UltraDi.Appearance = Appearance6
        Me.UltraDi.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        resources.ApplyResources(Me.UltraDi, "UltraDi")
        Me.UltraDi.Name = "UltraDi"
        '
        'UltraMo
        '
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.UltraMo.Appearance = Appearance7
        Me.UltraMo.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        resources.ApplyResources(Me.UltraMo, "UltraMo")
        Me.UltraMo.Name = "UltraMo"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'ComboStunden
        '
        Me.ComboStunden.FormattingEnabled = True
        Me.ComboStunden.Items.AddRange(New Object() {resources.GetString("ComboStunden.Items"), resources.GetString("ComboStunden.Items1"), resources.GetString("ComboStunden.Items2"), resources.GetString("ComboStunden.Items3"), resources.GetString("ComboStunden.Items4"), resources.GetString("ComboStunden.Items5"), resources.GetString("ComboStunden.Items6"), resources.GetString("ComboStunden.Items7"), resources.GetString("ComboStunden.Items8"), resources.GetString("ComboStunden.Items9"), resources.GetString("ComboStunden.Items10"), resources.GetString("ComboStunden.Items11"), resources.GetString("ComboStunden.Items12"), resources.GetString("ComboStunden.Items13"), resources.GetString("ComboStunden.Items14"), resources.GetString("ComboStunden.Items15"), resources.GetString("ComboStunden.Items16"), resources.GetString("ComboStunden.Items17"), resources.GetString("ComboStunden.Items18"), resources.GetString("ComboStunden.Items19"), resources.GetString("ComboStunden.Items20"), resources.GetString("ComboStunden.Items21"), resources.GetString("ComboStunden.Items22"), resources.GetString("ComboStunden.Items23")})
        resources.ApplyResources(Me.ComboStunden, "ComboStunden")
        Me.ComboStunden.Name = "ComboStunden"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'ComboStart
        '
        Me.ComboStart.FormattingEnabled = True
        resources.ApplyResources(Me.ComboStart, "ComboStart")
        Me.ComboStart.Name = "ComboStart"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1"), resources.GetString("ComboBox1.Items2"), resources.GetString("ComboBox1.Items3"), resources.GetString("ComboBox1.Items4"), resources.GetString("ComboBox1.Items5")})
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Userzahl
        '
        Me.Userzahl.FormattingEnabled = True
        Me.Userzahl.Items.AddRange(New Object() {resources.GetString("Userzahl.Items"), resources.GetString("Userzahl.Items1"), resources.GetString("Userzahl.Items2"), resources.GetString("Userzahl.Items3"), resources.GetString("Userzahl.Items4"), resources.GetString("Userzahl.Items5"), resources.GetString("Userzahl.Items6"), resources.GetString("Userzahl.Items7")})
        resources.ApplyResources(Me.Userzahl, "Userzahl")
        Me.Userzahl.Name = "Userzahl"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.LabelerstAnmelden)
        Me.UltraTabPageControl2.Controls.Add(Me.CheckBoxAnmeldung)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupAnmeldung)
        Me.UltraTabPageControl2.Controls.Add(Me.Label26)
        resources.ApplyResources(Me.UltraTabPageControl2, "UltraTabPageControl2")
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        '
        'LabelerstAnmelden
        '
        Me.LabelerstAnmelden.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.LabelerstAnmelden, "LabelerstAnmelden")
        Me.LabelerstAnmelden.Name = "LabelerstAnmelden"
        '
        'CheckBoxAnmeldung
        '
        resources.ApplyResources(Me.CheckBoxAnmeldung, "CheckBoxAnmeldung")
        Me.CheckBoxAnmeldung.BackColor = System.Drawing.SystemColors.Info
        Me.CheckBoxAnmeldung.Name = "CheckBoxAnmeldung"
        Me.CheckBoxAnmeldung.UseVisualStyleBackColor = False
        '
        'UltraGroupAnmeldung
        '
        Me.UltraGroupAnmeldung.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.UltraGroupAnmeldung.Controls.Add(Me.Label28)
        Me.UltraGroupAnmeldung.Controls.Add(Me.Label24)
        Me.UltraGroupAnmeldung.Controls.Add(Me.TextBoxBenutzer)
        Me.UltraGroupAnmeldung.Controls.Add(Me.Label25)
        Me.UltraGroupAnmeldung.Controls.Add(Me.Label6)
        Me.UltraGroupAnmeldung.Controls.Add(Me.Label23)
        Me.UltraGroupAnmeldung.Controls.Add(Me.Button2)
        Me.UltraGroupAnmeldung.Controls.Add(Me.Pass1)
        Me.UltraGroupAnmeldung.Controls.Add(Me.Pass2)
        resources.ApplyResources(Appearance9, "Appearance9")
        Me.UltraGroupAnmeldung.HeaderAppearance = Appearance9
        resources.ApplyResources(Me.UltraGroupAnmeldung, "UltraGroupAnmeldung")
        Me.UltraGroupAnmeldung.Name = "UltraGroupAnmeldung"
        Me.UltraGroupAnmeldung.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'TextBoxBenutzer
        '
        resources.ApplyResources(Me.TextBoxBenutzer, "TextBoxBenutzer")
        Me.TextBoxBenutzer.Name = "TextBoxBenutzer"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Pass1
        '
        resources.ApplyResources(Me.Pass1, "Pass1")
        Me.Pass1.Name = "Pass1"
        '
        'Pass2
        '
        resources.ApplyResources(Me.Pass2, "Pass2")
        Me.Pass2.Name = "Pass2"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Label5)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl3.Controls.Add(Me.Label4)
        resources.ApplyResources(Me.UltraTabPageControl3, "UltraTabPageControl3")
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.UltraGroupBox2.Controls.Add(Me.treTeilnehmer)
        resources.ApplyResources(Me.UltraGroupBox2, "UltraGroupBox2")
        resources.ApplyResources(Appearance10, "Appearance10")
        Me.UltraGroupBox2.HeaderAppearance = Appearance10
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'treTeilnehmer
        '
        resources.ApplyResources(Me.treTeilnehmer, "treTeilnehmer")
        Me.treTeilnehmer.FullRowSelect = True
        Me.treTeilnehmer.Name = "treTeilnehmer"
        resources.ApplyResources(UltraTreeNode1, "UltraTreeNode1")
        UltraTreeNode1.ForceApplyResources = ""
        Me.treTeilnehmer.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode1})
        Override1.NodeStyle = Infragistics.Win.UltraWinTree.NodeStyle.CheckBox
        Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.Extended
        Me.treTeilnehmer.Override = Override1
        Me.treTeilnehmer.ShowLines = False
        Me.treTeilnehmer.ShowRootLines = False
        Me.treTeilnehmer.ViewStyle = Infragistics.Win.UltraWinTree.ViewStyle.Standard
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Label7)
        Me.UltraTabPageControl6.Controls.Add(Me.Label21)
        Me.UltraTabPageControl6.Controls.Add(Me.Label12)
        Me.UltraTabPageControl6.Controls.Add(Me.Teil6)
        Me.UltraTabPageControl6.Controls.Add(Me.Label14)
        Me.UltraTabPageControl6.Controls.Add(Me.Teil5)
        Me.UltraTabPageControl6.Controls.Add(Me.Label15)
        Me.UltraTabPageControl6.Controls.Add(Me.Teil4)
        Me.UltraTabPageControl6.Controls.Add(Me.Label13)
        Me.UltraTabPageControl6.Controls.Add(Me.Teil3)
        Me.UltraTabPageControl6.Controls.Add(Me.Label16)
        Me.UltraTabPageControl6.Controls.Add(Me.Teil2)
        Me.UltraTabPageControl6.Controls.Add(Me.Label17)
        Me.UltraTabPageControl6.Controls.Add(Me.Teil1)
        Me.UltraTabPageControl6.Controls.Add(Me.Label18)
        Me.UltraTabPageControl6.Controls.Add(Me.Label19)
        Me.UltraTabPageControl6.Controls.Add(Me.Label20)
        resources.ApplyResources(Me.UltraTabPageControl6, "UltraTabPageControl6")
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'Teil6
        '
        Me.Teil6.FormattingEnabled = True
        resources.ApplyResources(Me.Teil6, "Teil6")
        Me.Teil6.Name = "Teil6"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Name = "Label14"
        '
        'Teil5
        '
        Me.Teil5.FormattingEnabled = True
        resources.ApplyResources(Me.Teil5, "Teil5")
        Me.Teil5.Name = "Teil5"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'Teil4
        '
        Me.Teil4.FormattingEnabled = True
        resources.ApplyResources(Me.Teil4, "Teil4")
        Me.Teil4.Name = "Teil4"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'Teil3
        '
        Me.Teil3.FormattingEnabled = True
        resources.ApplyResources(Me.Teil3, "Teil3")
        Me.Teil3.Name = "Teil3"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'Teil2
        '
        Me.Teil2.FormattingEnabled = True
        resources.ApplyResources(Me.Teil2, "Teil2")
        Me.Teil2.Name = "Teil2"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'Teil1
        '
        Me.Teil1.FormattingEnabled = True
        resources.ApplyResources(Me.Teil1, "Teil1")
        Me.Teil1.Name = "Teil1"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.PictureBoxGut)
        Me.UltraTabPageControl4.Controls.Add(Me.LabelInfo1)
        Me.UltraTabPageControl4.Controls.Add(Me.ButtonTest)
        Me.UltraTabPageControl4.Controls.Add(Me.LabelInfo)
        Me.UltraTabPageControl4.Controls.Add(Me.TextBoxGoogleBenutzer)
        Me.UltraTabPageControl4.Controls.Add(Me.LabelGoogle)
        Me.UltraTabPageControl4.Controls.Add(Me.CheckGooglesyn)
        Me.UltraTabPageControl4.Controls.Add(Me.Label10)
        Me.UltraTabPageControl4.Controls.Add(Me.Label9)
        resources.ApplyResources(Me.UltraTabPageControl4, "UltraTabPageControl4")
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        '
        'PictureBoxGut
        '
        Me.PictureBoxGut.Image = My.Resources.apply
        resources.ApplyResources(Me.PictureBoxGut, "PictureBoxGut")
        Me.PictureBoxGut.Name = "PictureBoxGut"
        Me.PictureBoxGut.TabStop = False
        '
        'LabelInfo1
        '
        Me.LabelInfo1.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.LabelInfo1, "LabelInfo1")
        Me.LabelInfo1.Name = "LabelInfo1"
        '
        'ButtonTest
        '
        resources.ApplyResources(Me.ButtonTest, "ButtonTest")
        Me.ButtonTest.Name = "ButtonTest"
        Me.ButtonTest.UseVisualStyleBackColor = True
        '
        'LabelInfo
        '
        Me.LabelInfo.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.LabelInfo, "LabelInfo")
        Me.LabelInfo.Name = "LabelInfo"
        '
        'TextBoxGoogleBenutzer
        '
        resources.ApplyResources(Me.TextBoxGoogleBenutzer, "TextBoxGoogleBenutzer")
        Me.TextBoxGoogleBenutzer.Name = "TextBoxGoogleBenutzer"
        '
        'LabelGoogle
        '
        resources.ApplyResources(Me.LabelGoogle, "LabelGoogle")
        Me.LabelGoogle.Name = "LabelGoogle"
        '
        'CheckGooglesyn
        '
        resources.ApplyResources(Me.CheckGooglesyn, "CheckGooglesyn")
        Me.CheckGooglesyn.Name = "CheckGooglesyn"
        Me.CheckGooglesyn.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.ButtonSQLSave)
        Me.UltraTabPageControl5.Controls.Add(Me.GroupAdr)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGroupBox3)
        resources.ApplyResources(Me.UltraTabPageControl5, "UltraTabPageControl5")
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        '
        'ButtonSQLSave
        '
        resources.ApplyResources(Me.ButtonSQLSave, "ButtonSQLSave")
        Me.ButtonSQLSave.Name = "ButtonSQLSave"
        Me.ButtonSQLSave.UseVisualStyleBackColor = True
        '
        'GroupAdr
        '
        Me.GroupAdr.Controls.Add(Me.AdrFelder)
        resources.ApplyResources(Me.GroupAdr, "GroupAdr")
        Me.GroupAdr.Name = "GroupAdr"
        Me.GroupAdr.TabStop = False
        '
        'AdrFelder
        '
        resources.ApplyResources(Me.AdrFelder, "AdrFelder")
        Me.AdrFelder.Controls.Add(Me.Label51)
        Me.AdrFelder.Controls.Add(Me.Label48)
        Me.AdrFelder.Controls.Add(Me.Label47)
        Me.AdrFelder.Controls.Add(Me.Label46)
        Me.AdrFelder.Controls.Add(Me.Label32)
        Me.AdrFelder.Controls.Add(Me.Label33)
        Me.AdrFelder.Controls.Add(Me.Label34)
        Me.AdrFelder.Controls.Add(Me.Label35)
        Me.AdrFelder.Controls.Add(Me.Label36)
        Me.AdrFelder.Controls.Add(Me.Label37)
        Me.AdrFelder.Controls.Add(Me.Label38)
        Me.AdrFelder.Controls.Add(Me.Label39)
        Me.AdrFelder.Controls.Add(Me.Label40)
        Me.AdrFelder.Controls.Add(Me.Label41)
        Me.AdrFelder.Controls.Add(Me.Label42)
        Me.AdrFelder.Controls.Add(Me.Label43)
        Me.AdrFelder.Controls.Add(Me.Label44)
        Me.AdrFelder.Controls.Add(Me.Label45)
        Me.AdrFelder.Name = "AdrFelder"
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.Name = "Label51"
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.Name = "Label48"
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.Name = "Label47"
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Name = "Label46"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.Name = "Label40"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.Name = "Label41"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.Name = "Label42"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.Name = "Label43"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Name = "Label44"
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Name = "Label45"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Controls.Add(Me.TextBoxWPfad)
        Me.UltraGroupBox3.Controls.Add(Me.LabelWartungssoftware)
        Me.UltraGroupBox3.Controls.Add(Me.Label31)
        Me.UltraGroupBox3.Controls.Add(Me.ComboAdressen)
        Me.UltraGroupBox3.Controls.Add(Me.OK)
        Me.UltraGroupBox3.Controls.Add(Me.Label30)
        Me.UltraGroupBox3.Controls.Add(Me.ComboDatenbank)
        Me.UltraGroupBox3.Controls.Add(Me.PasswordTextBox)
        Me.UltraGroupBox3.Controls.Add(Me.UsernameTextBox)
        Me.UltraGroupBox3.Controls.Add(Me.PasswordLabel)
        Me.UltraGroupBox3.Controls.Add(Me.UsernameLabel)
        Me.UltraGroupBox3.Controls.Add(Me.PictureBox1)
        Me.UltraGroupBox3.Controls.Add(Me.Label29)
        Me.UltraGroupBox3.Controls.Add(Me.ComboSQL)
        Me.UltraGroupBox3.Controls.Add(Me.Label11)
        resources.ApplyResources(Me.UltraGroupBox3, "UltraGroupBox3")
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'TextBoxWPfad
        '
        Me.TextBoxWPfad.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Wartungspfad", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.TextBoxWPfad, "TextBoxWPfad")
        Me.TextBoxWPfad.Name = "TextBoxWPfad"
        Me.TextBoxWPfad.Text = My.MySettings.Default.Wartungspfad
        '
        'LabelWartungssoftware
        '
        Me.LabelWartungssoftware.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.LabelWartungssoftware, "LabelWartungssoftware")
        Me.LabelWartungssoftware.Name = "LabelWartungssoftware"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'ComboAdressen
        '
        Me.ComboAdressen.FormattingEnabled = True
        resources.ApplyResources(Me.ComboAdressen, "ComboAdressen")
        Me.ComboAdressen.Name = "ComboAdressen"
        '
        'OK
        '
        resources.ApplyResources(Me.OK, "OK")
        Me.OK.Name = "OK"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'ComboDatenbank
        '
        Me.ComboDatenbank.FormattingEnabled = True
        resources.ApplyResources(Me.ComboDatenbank, "ComboDatenbank")
        Me.ComboDatenbank.Name = "ComboDatenbank"
        '
        'PasswordTextBox
        '
        resources.ApplyResources(Me.PasswordTextBox, "PasswordTextBox")
        Me.PasswordTextBox.Name = "PasswordTextBox"
        '
        'UsernameTextBox
        '
        resources.ApplyResources(Me.UsernameTextBox, "UsernameTextBox")
        Me.UsernameTextBox.Name = "UsernameTextBox"
        '
        'PasswordLabel
        '
        resources.ApplyResources(Me.PasswordLabel, "PasswordLabel")
        Me.PasswordLabel.Name = "PasswordLabel"
        '
        'UsernameLabel
        '
        resources.ApplyResources(Me.UsernameLabel, "UsernameLabel")
        Me.UsernameLabel.Name = "UsernameLabel"
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Help
        Me.PictureBox1.Image = My.Resources.synchronisiere
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'ComboSQL
        '
        Me.ComboSQL.FormattingEnabled = True
        resources.ApplyResources(Me.ComboSQL, "ComboSQL")
        Me.ComboSQL.Name = "ComboSQL"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.LightCoral
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.CheckBoxFarbverlauf)
        Me.UltraTabPageControl7.Controls.Add(Me.Label50)
        Me.UltraTabPageControl7.Controls.Add(Me.Label8)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraColor1)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraDayView2)
        resources.ApplyResources(Me.UltraTabPageControl7, "UltraTabPageControl7")
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        '
        'CheckBoxFarbverlauf
        '
        resources.ApplyResources(Me.CheckBoxFarbverlauf, "CheckBoxFarbverlauf")
        Me.CheckBoxFarbverlauf.Name = "CheckBoxFarbverlauf"
        Me.CheckBoxFarbverlauf.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.Name = "Label50"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'UltraColor1
        '
        Me.UltraColor1.DefaultColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.UltraColor1, "UltraColor1")
        Me.UltraColor1.Name = "UltraColor1"
        '
        'UltraDayView2
        '
        Me.UltraDayView2.GroupingStyle = Infragistics.Win.UltraWinSchedule.DayViewGroupingStyle.TimelineView
        resources.ApplyResources(Me.UltraDayView2, "UltraDayView2")
        Me.UltraDayView2.Name = "UltraDayView2"
        Me.UltraDayView2.TimeSlotDescriptorLabelStyle = Infragistics.Win.UltraWinSchedule.TimeSlotDescriptorLabelStyle.ShowMinutes
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'Cancel_Button
        '
        resources.ApplyResources(Me.Cancel_Button, "Cancel_Button")
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.CloseButtonLocation = Infragistics.Win.UltraWinTabs.TabCloseButtonLocation.None
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl7)
        resources.ApplyResources(Me.UltraTabControl1, "UltraTabControl1")
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        UltraTab1.TabPage = Me.UltraTabPageControl1
        resources.ApplyResources(UltraTab1, "UltraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.TabPage = Me.UltraTabPageControl2
        resources.ApplyResources(UltraTab2, "UltraTab2")
        UltraTab2.ForceApplyResources = ""
        UltraTab3.TabPage = Me.UltraTabPageControl3
        resources.ApplyResources(UltraTab3, "UltraTab3")
        UltraTab3.ForceApplyResources = ""
        UltraTab6.TabPage = Me.UltraTabPageControl6
        resources.ApplyResources(UltraTab6, "UltraTab6")
        UltraTab6.ForceApplyResources = ""
        UltraTab4.TabPage = Me.UltraTabPageControl4
        resources.ApplyResources(UltraTab4, "UltraTab4")
        UltraTab4.ForceApplyResources = ""
        UltraTab5.TabPage = Me.UltraTabPageControl5
        resources.ApplyResources(UltraTab5, "UltraTab5")
        UltraTab5.ForceApplyResources = ""
        UltraTab7.TabPage = Me.UltraTabPageControl7
        resources.ApplyResources(UltraTab7, "UltraTab7")
        UltraTab7.ForceApplyResources = ""
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab6, UltraTab4, UltraTab5, UltraTab7})
        Me.UltraTabControl1.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.UltraTabSharedControlsPage1, "UltraTabSharedControlsPage1")
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        '
        'UltraMessageBoxManager1
        '
        Me.UltraMessageBoxManager1.ContainingControl = Me
        '
        'Einstellungen
        '
        Me.AcceptButton = Me.OK_Button
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Einstellungen"
        Me.ShowInTaskbar = False
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.UltraDayView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraSo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraSa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraFr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraMi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraMo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.UltraGroupAnmeldung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupAnmeldung.ResumeLayout(False)
        Me.UltraGroupAnmeldung.PerformLayout()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.treTeilnehmer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.PictureBoxGut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.GroupAdr.ResumeLayout(False)
        Me.AdrFelder.ResumeLayout(False)
        Me.AdrFelder.PerformLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        CType(Me.UltraColor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDayView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents UltraDayView1 As Infragistics.Win.UltraWinSchedule.UltraDayView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboStart As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboStunden As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents treTeilnehmer As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Teil6 As System.Windows.Forms.ComboBox
    Friend WithEvents Teil5 As System.Windows.Forms.ComboBox
    Friend WithEvents Teil4 As System.Windows.Forms.ComboBox
    Friend WithEvents Teil3 As System.Windows.Forms.ComboBox
    Friend WithEvents Teil2 As System.Windows.Forms.ComboBox
    Friend WithEvents Teil1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents UltraSo As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraSa As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraFr As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraDo As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraMi As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraDi As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraMo As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Pass2 As System.Windows.Forms.TextBox
    Friend WithEvents Pass1 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Userzahl As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TextBoxBenutzer As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CheckGooglesyn As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxGoogleBenutzer As System.Windows.Forms.TextBox
    Friend WithEvents LabelGoogle As System.Windows.Forms.Label
    Friend WithEvents LabelInfo As System.Windows.Forms.Label
    Friend WithEvents ButtonTest As System.Windows.Forms.Button
    Friend WithEvents LabelInfo1 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ComboSQL As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents ComboDatenbank As System.Windows.Forms.ComboBox
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UsernameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents UsernameLabel As System.Windows.Forms.Label
    Friend WithEvents UltraMessageBoxManager1 As Infragistics.Win.UltraMessageBox.UltraMessageBoxManager
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents ComboAdressen As System.Windows.Forms.ComboBox
    Friend WithEvents GroupAdr As System.Windows.Forms.GroupBox
    Friend WithEvents AdrFelder As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents ButtonSQLSave As System.Windows.Forms.Button
    Friend WithEvents UltraGroupAnmeldung As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents CheckBoxAnmeldung As System.Windows.Forms.CheckBox
    Friend WithEvents LabelerstAnmelden As System.Windows.Forms.Label
    Public WithEvents PictureBoxGut As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxTitel As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents TextBoxWPfad As System.Windows.Forms.TextBox
    Friend WithEvents LabelWartungssoftware As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraDayView2 As Infragistics.Win.UltraWinSchedule.UltraDayView
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents UltraColor1 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents CheckBoxFarbverlauf As System.Windows.Forms.CheckBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSyn As System.Windows.Forms.ComboBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label

End Class
