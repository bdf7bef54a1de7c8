<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserKalender
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.ComboBoxSyn = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TextBoxTitel = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.ComboBoxIntervall = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.TimeEnde = New DevExpress.XtraEditors.TimeEdit()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TimeFeierabend = New DevExpress.XtraEditors.TimeEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TimeArbeit = New DevExpress.XtraEditors.TimeEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TimeStart = New DevExpress.XtraEditors.TimeEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.chkMo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSun = New DevExpress.XtraEditors.CheckEdit()
        Me.chkWed = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTu = New DevExpress.XtraEditors.CheckEdit()
        Me.chkThu = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFri = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSat = New DevExpress.XtraEditors.CheckEdit()
        Me.ButtonSpeichern = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.TimeEnde.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeFeierabend.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeArbeit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkThu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFri.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label53.Location = New System.Drawing.Point(289, 375)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(69, 24)
        Me.Label53.TabIndex = 42
        Me.Label53.Text = "Sekunden"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxSyn
        '
        Me.ComboBoxSyn.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBoxSyn.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxSyn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxSyn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSyn.FormattingEnabled = True
        Me.ComboBoxSyn.Items.AddRange(New Object() {"30", "60", "120", "180", "240", "300", "360", "420", "480", "540", "600"})
        Me.ComboBoxSyn.Location = New System.Drawing.Point(230, 375)
        Me.ComboBoxSyn.Name = "ComboBoxSyn"
        Me.ComboBoxSyn.Size = New System.Drawing.Size(53, 24)
        Me.ComboBoxSyn.TabIndex = 41
        Me.ComboBoxSyn.Text = "30"
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label52.Location = New System.Drawing.Point(6, 340)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(240, 95)
        Me.Label52.TabIndex = 40
        Me.Label52.Text = "in welchem Zeitabstand sollen die Termine synchronisiert werden?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Alle 30 " & _
    "Sekunden in der kleinste Zeitabstand, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "10 Minuten der maximale Zeitabstand." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxTitel
        '
        Me.TextBoxTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTitel.Location = New System.Drawing.Point(155, 15)
        Me.TextBoxTitel.Name = "TextBoxTitel"
        Me.TextBoxTitel.Size = New System.Drawing.Size(203, 22)
        Me.TextBoxTitel.TabIndex = 39
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(6, 12)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(148, 24)
        Me.Label49.TabIndex = 38
        Me.Label49.Text = "Wie heist Ihr Kalender"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxIntervall
        '
        Me.ComboBoxIntervall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxIntervall.FormattingEnabled = True
        Me.ComboBoxIntervall.Items.AddRange(New Object() {"  5 Minuten", "10 Minuten", "15 Minuten", "30 Minuten", "60 Minuten"})
        Me.ComboBoxIntervall.Location = New System.Drawing.Point(155, 56)
        Me.ComboBoxIntervall.Name = "ComboBoxIntervall"
        Me.ComboBoxIntervall.Size = New System.Drawing.Size(140, 24)
        Me.ComboBoxIntervall.TabIndex = 34
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(7, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 24)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Zeitintervall"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupControl1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.Appearance.Options.UseBorderColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupControl1.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl1.Controls.Add(Me.TimeEnde)
        Me.GroupControl1.Controls.Add(Me.Label5)
        Me.GroupControl1.Controls.Add(Me.TimeFeierabend)
        Me.GroupControl1.Controls.Add(Me.Label4)
        Me.GroupControl1.Controls.Add(Me.TimeArbeit)
        Me.GroupControl1.Controls.Add(Me.Label3)
        Me.GroupControl1.Controls.Add(Me.TimeStart)
        Me.GroupControl1.Controls.Add(Me.Label2)
        Me.GroupControl1.Location = New System.Drawing.Point(10, 95)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(348, 166)
        Me.GroupControl1.TabIndex = 43
        Me.GroupControl1.Text = "Uhrzeiten für den Terminbereich"
        '
        'TimeEnde
        '
        Me.TimeEnde.EditValue = New Date(2021, 11, 23, 0, 0, 0, 0)
        Me.TimeEnde.Location = New System.Drawing.Point(263, 131)
        Me.TimeEnde.Name = "TimeEnde"
        Me.TimeEnde.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeEnde.Properties.Appearance.Options.UseFont = True
        Me.TimeEnde.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TimeEnde.Properties.Mask.EditMask = "t"
        Me.TimeEnde.Size = New System.Drawing.Size(63, 22)
        Me.TimeEnde.TabIndex = 46
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(8, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(250, 24)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "Bis wann soll die Zeit angezeigt werden?"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TimeFeierabend
        '
        Me.TimeFeierabend.EditValue = New Date(2021, 11, 23, 0, 0, 0, 0)
        Me.TimeFeierabend.Location = New System.Drawing.Point(263, 96)
        Me.TimeFeierabend.Name = "TimeFeierabend"
        Me.TimeFeierabend.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeFeierabend.Properties.Appearance.Options.UseFont = True
        Me.TimeFeierabend.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TimeFeierabend.Properties.Mask.EditMask = "t"
        Me.TimeFeierabend.Size = New System.Drawing.Size(63, 22)
        Me.TimeFeierabend.TabIndex = 44
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(8, 95)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(250, 24)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "Arbeitszeit bis:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TimeArbeit
        '
        Me.TimeArbeit.EditValue = New Date(2021, 11, 23, 0, 0, 0, 0)
        Me.TimeArbeit.Location = New System.Drawing.Point(263, 70)
        Me.TimeArbeit.Name = "TimeArbeit"
        Me.TimeArbeit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeArbeit.Properties.Appearance.Options.UseFont = True
        Me.TimeArbeit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TimeArbeit.Properties.Mask.EditMask = "t"
        Me.TimeArbeit.Size = New System.Drawing.Size(63, 22)
        Me.TimeArbeit.TabIndex = 42
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(8, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(250, 24)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "Arbeitszeit von:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TimeStart
        '
        Me.TimeStart.EditValue = New Date(2021, 11, 23, 0, 0, 0, 0)
        Me.TimeStart.Location = New System.Drawing.Point(263, 34)
        Me.TimeStart.Name = "TimeStart"
        Me.TimeStart.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeStart.Properties.Appearance.Options.UseFont = True
        Me.TimeStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TimeStart.Properties.Mask.EditMask = "t"
        Me.TimeStart.Size = New System.Drawing.Size(63, 22)
        Me.TimeStart.TabIndex = 40
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(8, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(250, 24)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Ab wann soll die Zeit angezeigt werden?"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Info
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(7, 275)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(351, 19)
        Me.Label22.TabIndex = 44
        Me.Label22.Text = "An welchen Tagen arbeitet Ihr Unternehmen?"
        '
        'chkMo
        '
        Me.chkMo.Location = New System.Drawing.Point(9, 297)
        Me.chkMo.Name = "chkMo"
        Me.chkMo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMo.Properties.Appearance.Options.UseFont = True
        Me.chkMo.Properties.Caption = "Mon"
        Me.chkMo.Size = New System.Drawing.Size(52, 20)
        Me.chkMo.TabIndex = 46
        '
        'chkSun
        '
        Me.chkSun.Location = New System.Drawing.Point(317, 297)
        Me.chkSun.Name = "chkSun"
        Me.chkSun.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSun.Properties.Appearance.Options.UseFont = True
        Me.chkSun.Properties.Caption = "Son"
        Me.chkSun.Size = New System.Drawing.Size(48, 20)
        Me.chkSun.TabIndex = 45
        '
        'chkWed
        '
        Me.chkWed.Location = New System.Drawing.Point(106, 297)
        Me.chkWed.Name = "chkWed"
        Me.chkWed.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWed.Properties.Appearance.Options.UseFont = True
        Me.chkWed.Properties.Caption = "Mit"
        Me.chkWed.Size = New System.Drawing.Size(48, 20)
        Me.chkWed.TabIndex = 47
        '
        'chkTu
        '
        Me.chkTu.Location = New System.Drawing.Point(61, 297)
        Me.chkTu.Name = "chkTu"
        Me.chkTu.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTu.Properties.Appearance.Options.UseFont = True
        Me.chkTu.Properties.Caption = "Die"
        Me.chkTu.Size = New System.Drawing.Size(48, 20)
        Me.chkTu.TabIndex = 48
        '
        'chkThu
        '
        Me.chkThu.Location = New System.Drawing.Point(155, 297)
        Me.chkThu.Name = "chkThu"
        Me.chkThu.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkThu.Properties.Appearance.Options.UseFont = True
        Me.chkThu.Properties.Caption = "Don"
        Me.chkThu.Size = New System.Drawing.Size(48, 20)
        Me.chkThu.TabIndex = 49
        '
        'chkFri
        '
        Me.chkFri.Location = New System.Drawing.Point(209, 297)
        Me.chkFri.Name = "chkFri"
        Me.chkFri.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFri.Properties.Appearance.Options.UseFont = True
        Me.chkFri.Properties.Caption = "Fre"
        Me.chkFri.Size = New System.Drawing.Size(48, 20)
        Me.chkFri.TabIndex = 50
        '
        'chkSat
        '
        Me.chkSat.Location = New System.Drawing.Point(263, 297)
        Me.chkSat.Name = "chkSat"
        Me.chkSat.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSat.Properties.Appearance.Options.UseFont = True
        Me.chkSat.Properties.Caption = "Sam"
        Me.chkSat.Size = New System.Drawing.Size(48, 20)
        Me.chkSat.TabIndex = 51
        '
        'ButtonSpeichern
        '
        Me.ButtonSpeichern.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSpeichern.Appearance.Options.UseFont = True
        Me.ButtonSpeichern.Location = New System.Drawing.Point(9, 438)
        Me.ButtonSpeichern.Name = "ButtonSpeichern"
        Me.ButtonSpeichern.Size = New System.Drawing.Size(349, 32)
        Me.ButtonSpeichern.TabIndex = 52
        Me.ButtonSpeichern.Text = "Speichern!!"
        Me.ButtonSpeichern.Visible = False
        '
        'UserKalender
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ButtonSpeichern)
        Me.Controls.Add(Me.chkMo)
        Me.Controls.Add(Me.chkSun)
        Me.Controls.Add(Me.chkWed)
        Me.Controls.Add(Me.chkTu)
        Me.Controls.Add(Me.chkThu)
        Me.Controls.Add(Me.chkFri)
        Me.Controls.Add(Me.chkSat)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.ComboBoxSyn)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.TextBoxTitel)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.ComboBoxIntervall)
        Me.Controls.Add(Me.Label1)
        Me.Name = "UserKalender"
        Me.Size = New System.Drawing.Size(372, 485)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.TimeEnde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeFeierabend.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeArbeit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkThu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFri.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSyn As System.Windows.Forms.ComboBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTitel As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxIntervall As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TimeStart As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents TimeEnde As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TimeFeierabend As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TimeArbeit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Private WithEvents chkMo As DevExpress.XtraEditors.CheckEdit
    Private WithEvents chkSun As DevExpress.XtraEditors.CheckEdit
    Private WithEvents chkWed As DevExpress.XtraEditors.CheckEdit
    Private WithEvents chkTu As DevExpress.XtraEditors.CheckEdit
    Private WithEvents chkThu As DevExpress.XtraEditors.CheckEdit
    Private WithEvents chkFri As DevExpress.XtraEditors.CheckEdit
    Private WithEvents chkSat As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonSpeichern As DevExpress.XtraEditors.SimpleButton
End Class
