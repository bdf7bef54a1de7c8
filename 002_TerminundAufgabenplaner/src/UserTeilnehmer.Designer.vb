<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserTeilnehmer
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.CheckBoxUserGoogle = New System.Windows.Forms.CheckBox()
        Me.PersonenBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TerminplanerDataSet = New Termin_und_Aufgabenplaner.TerminplanerDataSet()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.ButtonBild = New System.Windows.Forms.Button()
        Me.txtEmailAddress = New System.Windows.Forms.ComboBox()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPerson = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.chkAppointmentActionsEnabled = New DevExpress.XtraEditors.CheckEdit()
        Me.chkLocked = New DevExpress.XtraEditors.CheckEdit()
        Me.chkVisible = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.TextFarbe = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.UltraColorFarbe1 = New DevExpress.XtraEditors.ColorPickEdit()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelGoogle = New System.Windows.Forms.Label()
        Me.Buttonspeichern = New System.Windows.Forms.Button()
        Me.ButtonneuenTeilnehmer = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PersonenTableAdapter = New Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters.PersonenTableAdapter()
        CType(Me.PersonenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TerminplanerDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.chkAppointmentActionsEnabled.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLocked.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVisible.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.UltraColorFarbe1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBoxUserGoogle
        '
        Me.CheckBoxUserGoogle.AutoSize = True
        Me.CheckBoxUserGoogle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBoxUserGoogle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxUserGoogle.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.PersonenBindingSource, "GoogleSyn", True))
        Me.CheckBoxUserGoogle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxUserGoogle.Location = New System.Drawing.Point(34, 41)
        Me.CheckBoxUserGoogle.Name = "CheckBoxUserGoogle"
        Me.CheckBoxUserGoogle.Size = New System.Drawing.Size(426, 20)
        Me.CheckBoxUserGoogle.TabIndex = 39
        Me.CheckBoxUserGoogle.Text = "Termine für diesen Teilnehmer nach Google-Kalender synchronisieren"
        Me.CheckBoxUserGoogle.UseVisualStyleBackColor = False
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
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.GroupControl1.Appearance.BorderColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.Appearance.Options.UseBorderColor = True
        Me.GroupControl1.Appearance.Options.UseFont = True
        Me.GroupControl1.AppearanceCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GroupControl1.AppearanceCaption.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GroupControl1.AppearanceCaption.BorderColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Options.UseBorderColor = True
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl1.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupControl1.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl1.Controls.Add(Me.ButtonBild)
        Me.GroupControl1.Controls.Add(Me.txtEmailAddress)
        Me.GroupControl1.Controls.Add(Me.PictureEdit1)
        Me.GroupControl1.Controls.Add(Me.txtName)
        Me.GroupControl1.Controls.Add(Me.Label2)
        Me.GroupControl1.Controls.Add(Me.Label1)
        Me.GroupControl1.Location = New System.Drawing.Point(243, 3)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(501, 148)
        Me.GroupControl1.TabIndex = 43
        Me.GroupControl1.Text = "Teilnehmer-Daten"
        '
        'ButtonBild
        '
        Me.ButtonBild.Location = New System.Drawing.Point(129, 26)
        Me.ButtonBild.Name = "ButtonBild"
        Me.ButtonBild.Size = New System.Drawing.Size(53, 99)
        Me.ButtonBild.TabIndex = 59
        Me.ButtonBild.Text = "neues Bild"
        Me.ButtonBild.UseVisualStyleBackColor = True
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.PersonenBindingSource, "Kategorie", True))
        Me.txtEmailAddress.DisplayMember = "Kategorie"
        Me.txtEmailAddress.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailAddress.FormattingEnabled = True
        Me.txtEmailAddress.Location = New System.Drawing.Point(307, 71)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(174, 24)
        Me.txtEmailAddress.TabIndex = 49
        Me.txtEmailAddress.ValueMember = "Kategorie"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Location = New System.Drawing.Point(5, 25)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.PictureStoreMode = DevExpress.XtraEditors.Controls.PictureStoreMode.Image
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit1.Size = New System.Drawing.Size(120, 100)
        Me.PictureEdit1.TabIndex = 58
        '
        'txtName
        '
        Me.txtName.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PersonenBindingSource, "Person", True))
        Me.txtName.Location = New System.Drawing.Point(307, 40)
        Me.txtName.Name = "txtName"
        Me.txtName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Properties.Appearance.Options.UseFont = True
        Me.txtName.Size = New System.Drawing.Size(174, 22)
        Me.txtName.TabIndex = 31
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(194, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 25)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "&Gruppe"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(192, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 25)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "&Vor- und Zuname"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.PersonenBindingSource
        Me.GridControl1.Location = New System.Drawing.Point(3, 3)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(233, 429)
        Me.GridControl1.TabIndex = 44
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridView1.Appearance.FixedLine.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridView1.Appearance.FixedLine.BorderColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridView1.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView1.Appearance.FixedLine.Options.UseBorderColor = True
        Me.GridView1.Appearance.FixedLine.Options.UseFont = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPerson})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsNavigation.AutoFocusNewRow = True
        Me.GridView1.OptionsSelection.CheckBoxSelectorField = "Person"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colPerson
        '
        Me.colPerson.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colPerson.AppearanceCell.Options.UseFont = True
        Me.colPerson.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.colPerson.AppearanceHeader.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.colPerson.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colPerson.AppearanceHeader.Options.UseBackColor = True
        Me.colPerson.AppearanceHeader.Options.UseFont = True
        Me.colPerson.Caption = "Termin - Teilnehmer"
        Me.colPerson.FieldName = "Person"
        Me.colPerson.Name = "colPerson"
        Me.colPerson.OptionsColumn.AllowEdit = False
        Me.colPerson.OptionsColumn.AllowMove = False
        Me.colPerson.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colPerson.Visible = True
        Me.colPerson.VisibleIndex = 0
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.GroupControl2.Appearance.BorderColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.Appearance.Options.UseBorderColor = True
        Me.GroupControl2.Appearance.Options.UseFont = True
        Me.GroupControl2.AppearanceCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GroupControl2.AppearanceCaption.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GroupControl2.AppearanceCaption.BorderColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseBackColor = True
        Me.GroupControl2.AppearanceCaption.Options.UseBorderColor = True
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl2.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupControl2.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl2.Controls.Add(Me.chkAppointmentActionsEnabled)
        Me.GroupControl2.Controls.Add(Me.chkLocked)
        Me.GroupControl2.Controls.Add(Me.chkVisible)
        Me.GroupControl2.Location = New System.Drawing.Point(243, 143)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(182, 107)
        Me.GroupControl2.TabIndex = 50
        Me.GroupControl2.Text = "Zugriffsrechte"
        '
        'chkAppointmentActionsEnabled
        '
        Me.chkAppointmentActionsEnabled.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PersonenBindingSource, "imurlaupsplaner", True))
        Me.chkAppointmentActionsEnabled.Location = New System.Drawing.Point(5, 79)
        Me.chkAppointmentActionsEnabled.Name = "chkAppointmentActionsEnabled"
        Me.chkAppointmentActionsEnabled.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAppointmentActionsEnabled.Properties.Appearance.Options.UseFont = True
        Me.chkAppointmentActionsEnabled.Properties.Caption = "Im &Urlaubsplaner sichtbar"
        Me.chkAppointmentActionsEnabled.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkAppointmentActionsEnabled.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Blue
        Me.chkAppointmentActionsEnabled.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Red
        Me.chkAppointmentActionsEnabled.Size = New System.Drawing.Size(174, 22)
        Me.chkAppointmentActionsEnabled.TabIndex = 53
        Me.chkAppointmentActionsEnabled.ToolTip = "dieser Teilnehmer wird im Urlaubsplaner angezeigt."
        Me.chkAppointmentActionsEnabled.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'chkLocked
        '
        Me.chkLocked.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PersonenBindingSource, "gesperrt", True))
        Me.chkLocked.Location = New System.Drawing.Point(5, 53)
        Me.chkLocked.Name = "chkLocked"
        Me.chkLocked.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLocked.Properties.Appearance.Options.UseFont = True
        Me.chkLocked.Properties.Caption = "&Gesperrt"
        Me.chkLocked.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkLocked.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Blue
        Me.chkLocked.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Red
        Me.chkLocked.Size = New System.Drawing.Size(174, 22)
        Me.chkLocked.TabIndex = 52
        Me.chkLocked.ToolTip = "Wird dieser Teilnehmer angezeigt," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "können keine " & _
    "Termine eingetragen werden!"
        Me.chkLocked.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'chkVisible
        '
        Me.chkVisible.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PersonenBindingSource, "sichtbar", True))
        Me.chkVisible.Location = New System.Drawing.Point(5, 27)
        Me.chkVisible.Name = "chkVisible"
        Me.chkVisible.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVisible.Properties.Appearance.Options.UseFont = True
        Me.chkVisible.Properties.Caption = "Im Terminplaner &sichtbar"
        Me.chkVisible.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkVisible.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Blue
        Me.chkVisible.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Red
        Me.chkVisible.Size = New System.Drawing.Size(174, 22)
        Me.chkVisible.TabIndex = 51
        Me.chkVisible.ToolTip = "Wenn ein Teilnehmer nicht mehr existiert," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "muss e" & _
    "r auch nicht mehr angezeigt werden!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.chkVisible.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.BackColor2 = System.Drawing.Color.White
        Me.GroupControl3.Appearance.BorderColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.Appearance.Options.UseBorderColor = True
        Me.GroupControl3.Appearance.Options.UseFont = True
        Me.GroupControl3.AppearanceCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GroupControl3.AppearanceCaption.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GroupControl3.AppearanceCaption.BorderColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseBackColor = True
        Me.GroupControl3.AppearanceCaption.Options.UseBorderColor = True
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl3.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupControl3.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl3.Controls.Add(Me.TextFarbe)
        Me.GroupControl3.Controls.Add(Me.Label3)
        Me.GroupControl3.Controls.Add(Me.UltraColorFarbe1)
        Me.GroupControl3.Location = New System.Drawing.Point(431, 144)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(307, 106)
        Me.GroupControl3.TabIndex = 50
        Me.GroupControl3.Text = "Farbe für den Teilnehmer"
        '
        'TextFarbe
        '
        Me.TextFarbe.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PersonenBindingSource, "Farbe", True))
        Me.TextFarbe.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextFarbe.Location = New System.Drawing.Point(0, 64)
        Me.TextFarbe.Name = "TextFarbe"
        Me.TextFarbe.Size = New System.Drawing.Size(77, 21)
        Me.TextFarbe.TabIndex = 54
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(6, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(297, 25)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "Hintergrundfarbe Teilnehmer"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraColorFarbe1
        '
        Me.UltraColorFarbe1.EditValue = System.Drawing.Color.Empty
        Me.UltraColorFarbe1.Location = New System.Drawing.Point(83, 61)
        Me.UltraColorFarbe1.Name = "UltraColorFarbe1"
        Me.UltraColorFarbe1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraColorFarbe1.Properties.Appearance.Options.UseFont = True
        Me.UltraColorFarbe1.Properties.AutomaticColor = System.Drawing.Color.Black
        Me.UltraColorFarbe1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UltraColorFarbe1.Properties.ColorText = DevExpress.XtraEditors.Controls.ColorText.[Integer]
        Me.UltraColorFarbe1.Properties.ShowSystemColors = False
        Me.UltraColorFarbe1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.UltraColorFarbe1.Size = New System.Drawing.Size(145, 24)
        Me.UltraColorFarbe1.TabIndex = 53
        '
        'GroupControl4
        '
        Me.GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl4.Appearance.BackColor2 = System.Drawing.Color.White
        Me.GroupControl4.Appearance.BorderColor = System.Drawing.Color.White
        Me.GroupControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.Appearance.Options.UseBackColor = True
        Me.GroupControl4.Appearance.Options.UseBorderColor = True
        Me.GroupControl4.Appearance.Options.UseFont = True
        Me.GroupControl4.AppearanceCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GroupControl4.AppearanceCaption.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GroupControl4.AppearanceCaption.BorderColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseBackColor = True
        Me.GroupControl4.AppearanceCaption.Options.UseBorderColor = True
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl4.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupControl4.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl4.Controls.Add(Me.LabelGoogle)
        Me.GroupControl4.Controls.Add(Me.CheckBoxUserGoogle)
        Me.GroupControl4.Location = New System.Drawing.Point(242, 256)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(495, 142)
        Me.GroupControl4.TabIndex = 54
        Me.GroupControl4.Text = "Teilnehmer mit Google-Kalender synchronisieren"
        '
        'LabelGoogle
        '
        Me.LabelGoogle.BackColor = System.Drawing.SystemColors.Info
        Me.LabelGoogle.Location = New System.Drawing.Point(31, 64)
        Me.LabelGoogle.Name = "LabelGoogle"
        Me.LabelGoogle.Size = New System.Drawing.Size(429, 51)
        Me.LabelGoogle.TabIndex = 51
        Me.LabelGoogle.Text = "wenn Sie diese Auswahl aktivieren, wird auf dem angemeldeten " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Google-Acco" & _
    "unt ein extra Kalender für diesen Teilnehmer angelegt."
        Me.LabelGoogle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buttonspeichern
        '
        Me.Buttonspeichern.Location = New System.Drawing.Point(574, 409)
        Me.Buttonspeichern.Name = "Buttonspeichern"
        Me.Buttonspeichern.Size = New System.Drawing.Size(159, 23)
        Me.Buttonspeichern.TabIndex = 56
        Me.Buttonspeichern.Text = "&Änderungen speichern"
        Me.Buttonspeichern.UseVisualStyleBackColor = True
        '
        'ButtonneuenTeilnehmer
        '
        Me.ButtonneuenTeilnehmer.Location = New System.Drawing.Point(240, 409)
        Me.ButtonneuenTeilnehmer.Name = "ButtonneuenTeilnehmer"
        Me.ButtonneuenTeilnehmer.Size = New System.Drawing.Size(159, 23)
        Me.ButtonneuenTeilnehmer.TabIndex = 57
        Me.ButtonneuenTeilnehmer.Text = "&neuen Teilnehmer anlegen"
        Me.ButtonneuenTeilnehmer.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PersonenTableAdapter
        '
        Me.PersonenTableAdapter.ClearBeforeFill = True
        '
        'UserTeilnehmer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ButtonneuenTeilnehmer)
        Me.Controls.Add(Me.Buttonspeichern)
        Me.Controls.Add(Me.GroupControl4)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "UserTeilnehmer"
        Me.Size = New System.Drawing.Size(746, 435)
        CType(Me.PersonenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TerminplanerDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.chkAppointmentActionsEnabled.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLocked.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVisible.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.UltraColorFarbe1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CheckBoxUserGoogle As CheckBox
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TerminplanerDataSet As Termin_und_Aufgabenplaner.TerminplanerDataSet
    Friend WithEvents PersonenBindingSource As BindingSource
    Friend WithEvents colPerson As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtEmailAddress As ComboBox
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkAppointmentActionsEnabled As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkLocked As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkVisible As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label3 As Label
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelGoogle As Label
    Friend WithEvents Buttonspeichern As Button
    Friend WithEvents ButtonneuenTeilnehmer As Button
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ButtonBild As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents PersonenTableAdapter As TerminplanerDataSetTableAdapters.PersonenTableAdapter
    Friend WithEvents UltraColorFarbe1 As DevExpress.XtraEditors.ColorPickEdit
    Friend WithEvents TextFarbe As TextBox
End Class
