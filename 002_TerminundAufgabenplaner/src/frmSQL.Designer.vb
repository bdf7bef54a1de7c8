<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSQL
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSQL))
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
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ComboAdressen = New System.Windows.Forms.ComboBox()
        Me.OK = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ComboDatenbank = New System.Windows.Forms.ComboBox()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.UsernameTextBox = New System.Windows.Forms.TextBox()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.UsernameLabel = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ComboSQL = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.ButtonHilfe = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckSQL = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.Buttonschliessen = New System.Windows.Forms.Button()
        Me.TextHilfe = New System.Windows.Forms.TextBox()
        Me.GroupAdr.SuspendLayout()
        Me.AdrFelder.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.CheckSQL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.AdrFelder.Controls.Add(Me.TextHilfe)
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
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.CheckSQL)
        Me.GroupControl1.Controls.Add(Me.Label1)
        Me.GroupControl1.Controls.Add(Me.ButtonHilfe)
        Me.GroupControl1.Controls.Add(Me.Label31)
        Me.GroupControl1.Controls.Add(Me.Label11)
        Me.GroupControl1.Controls.Add(Me.ComboAdressen)
        Me.GroupControl1.Controls.Add(Me.PasswordLabel)
        Me.GroupControl1.Controls.Add(Me.OK)
        Me.GroupControl1.Controls.Add(Me.ComboSQL)
        Me.GroupControl1.Controls.Add(Me.Label30)
        Me.GroupControl1.Controls.Add(Me.Label29)
        Me.GroupControl1.Controls.Add(Me.ComboDatenbank)
        Me.GroupControl1.Controls.Add(Me.UsernameLabel)
        Me.GroupControl1.Controls.Add(Me.PasswordTextBox)
        Me.GroupControl1.Controls.Add(Me.UsernameTextBox)
        resources.ApplyResources(Me.GroupControl1, "GroupControl1")
        Me.GroupControl1.Name = "GroupControl1"
        '
        'ButtonHilfe
        '
        Me.ButtonHilfe.Cursor = System.Windows.Forms.Cursors.Help
        Me.ButtonHilfe.Image = My.Resources.Resources.eventlogInfo
        resources.ApplyResources(Me.ButtonHilfe, "ButtonHilfe")
        Me.ButtonHilfe.Name = "ButtonHilfe"
        Me.ButtonHilfe.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightCoral
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'CheckSQL
        '
        Me.CheckSQL.CheckMode = DevExpress.XtraEditors.CheckMode.Single
        Me.CheckSQL.CheckOnClick = True
        Me.CheckSQL.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.CheckSQL.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem(resources.GetObject("CheckSQL.Items"), resources.GetString("CheckSQL.Items1"), CType(resources.GetObject("CheckSQL.Items2"), System.Windows.Forms.CheckState)), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(resources.GetObject("CheckSQL.Items3"), resources.GetString("CheckSQL.Items4"))})
        resources.ApplyResources(Me.CheckSQL, "CheckSQL")
        Me.CheckSQL.Name = "CheckSQL"
        '
        'Buttonschliessen
        '
        resources.ApplyResources(Me.Buttonschliessen, "Buttonschliessen")
        Me.Buttonschliessen.Name = "Buttonschliessen"
        Me.Buttonschliessen.UseVisualStyleBackColor = True
        '
        'TextHilfe
        '
        resources.ApplyResources(Me.TextHilfe, "TextHilfe")
        Me.TextHilfe.Name = "TextHilfe"
        '
        'frmSQL
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Buttonschliessen)
        Me.Controls.Add(Me.ButtonSQLSave)
        Me.Controls.Add(Me.GroupAdr)
        Me.Controls.Add(Me.GroupControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSQL"
        Me.ShowInTaskbar = False
        Me.GroupAdr.ResumeLayout(False)
        Me.AdrFelder.ResumeLayout(False)
        Me.AdrFelder.PerformLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.CheckSQL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonSQLSave As Button
    Friend WithEvents GroupAdr As GroupBox
    Friend WithEvents AdrFelder As Panel
    Friend WithEvents Label51 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Label31 As Label
    Public WithEvents ComboAdressen As ComboBox
    Friend WithEvents OK As Button
    Friend WithEvents Label30 As Label
    Public WithEvents ComboDatenbank As ComboBox
    Friend WithEvents PasswordTextBox As TextBox
    Friend WithEvents UsernameTextBox As TextBox
    Friend WithEvents PasswordLabel As Label
    Friend WithEvents UsernameLabel As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents ComboSQL As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ButtonHilfe As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents CheckSQL As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents Buttonschliessen As Button
    Friend WithEvents TextHilfe As TextBox
End Class
