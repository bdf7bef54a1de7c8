<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSicherheit
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSicherheit))
        Me.GroupAnmeldung = New DevExpress.XtraEditors.GroupControl()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBoxBenutzer = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ButtonPasswort = New System.Windows.Forms.Button()
        Me.Pass1 = New System.Windows.Forms.TextBox()
        Me.Pass2 = New System.Windows.Forms.TextBox()
        Me.LabelerstAnmelden = New System.Windows.Forms.Label()
        Me.CheckBoxAnmeldung = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ButtonSchliessen = New System.Windows.Forms.Button()
        CType(Me.GroupAnmeldung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupAnmeldung.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupAnmeldung
        '
        Me.GroupAnmeldung.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupAnmeldung.Appearance.BackColor2 = System.Drawing.Color.White
        Me.GroupAnmeldung.Appearance.BorderColor = System.Drawing.Color.White
        Me.GroupAnmeldung.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupAnmeldung.Appearance.Options.UseBackColor = True
        Me.GroupAnmeldung.Appearance.Options.UseBorderColor = True
        Me.GroupAnmeldung.Appearance.Options.UseFont = True
        Me.GroupAnmeldung.AppearanceCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GroupAnmeldung.AppearanceCaption.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GroupAnmeldung.AppearanceCaption.BorderColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GroupAnmeldung.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupAnmeldung.AppearanceCaption.Options.UseBackColor = True
        Me.GroupAnmeldung.AppearanceCaption.Options.UseBorderColor = True
        Me.GroupAnmeldung.AppearanceCaption.Options.UseFont = True
        Me.GroupAnmeldung.AppearanceCaption.Options.UseForeColor = True
        Me.GroupAnmeldung.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupAnmeldung.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupAnmeldung.Controls.Add(Me.Label28)
        Me.GroupAnmeldung.Controls.Add(Me.Label24)
        Me.GroupAnmeldung.Controls.Add(Me.TextBoxBenutzer)
        Me.GroupAnmeldung.Controls.Add(Me.Label25)
        Me.GroupAnmeldung.Controls.Add(Me.Label6)
        Me.GroupAnmeldung.Controls.Add(Me.Label23)
        Me.GroupAnmeldung.Controls.Add(Me.ButtonPasswort)
        Me.GroupAnmeldung.Controls.Add(Me.Pass1)
        Me.GroupAnmeldung.Controls.Add(Me.Pass2)
        Me.GroupAnmeldung.Location = New System.Drawing.Point(6, 179)
        Me.GroupAnmeldung.Name = "GroupAnmeldung"
        Me.GroupAnmeldung.Size = New System.Drawing.Size(570, 225)
        Me.GroupAnmeldung.TabIndex = 62
        Me.GroupAnmeldung.Text = "Benutzer und Passwort"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.Info
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(367, 23)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(189, 60)
        Me.Label28.TabIndex = 28
        Me.Label28.Text = "wählen Sie einen Namen, welchen Sie nicht vergessen können, z.B.: admin"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Info
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(33, 150)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(170, 24)
        Me.Label24.TabIndex = 21
        Me.Label24.Text = "Passwort:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxBenutzer
        '
        Me.TextBoxBenutzer.Location = New System.Drawing.Point(176, 35)
        Me.TextBoxBenutzer.Name = "TextBoxBenutzer"
        Me.TextBoxBenutzer.Size = New System.Drawing.Size(185, 23)
        Me.TextBoxBenutzer.TabIndex = 27
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Info
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(15, 97)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(541, 49)
        Me.Label25.TabIndex = 20
        Me.Label25.Text = "Geben Sie hier ein Passwort ein und bestätigen Sie dieses mit 'OK'"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Info
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(15, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(155, 43)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "geben Sie hier einen Benutzernamen ein:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Info
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(33, 178)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(170, 20)
        Me.Label23.TabIndex = 22
        Me.Label23.Text = "Passwort wiederholen:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonPasswort
        '
        Me.ButtonPasswort.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonPasswort.Location = New System.Drawing.Point(413, 150)
        Me.ButtonPasswort.Name = "ButtonPasswort"
        Me.ButtonPasswort.Size = New System.Drawing.Size(130, 47)
        Me.ButtonPasswort.TabIndex = 23
        Me.ButtonPasswort.Text = "Passwort bestätigen"
        Me.ButtonPasswort.UseVisualStyleBackColor = True
        '
        'Pass1
        '
        Me.Pass1.Location = New System.Drawing.Point(209, 151)
        Me.Pass1.Name = "Pass1"
        Me.Pass1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Pass1.Size = New System.Drawing.Size(198, 23)
        Me.Pass1.TabIndex = 24
        '
        'Pass2
        '
        Me.Pass2.Location = New System.Drawing.Point(209, 177)
        Me.Pass2.Name = "Pass2"
        Me.Pass2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Pass2.Size = New System.Drawing.Size(198, 23)
        Me.Pass2.TabIndex = 25
        '
        'LabelerstAnmelden
        '
        Me.LabelerstAnmelden.BackColor = System.Drawing.SystemColors.Info
        Me.LabelerstAnmelden.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.LabelerstAnmelden.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelerstAnmelden.Location = New System.Drawing.Point(3, 131)
        Me.LabelerstAnmelden.Name = "LabelerstAnmelden"
        Me.LabelerstAnmelden.Size = New System.Drawing.Size(573, 33)
        Me.LabelerstAnmelden.TabIndex = 61
        Me.LabelerstAnmelden.Text = "Sie haben bereits ein Passwort; Melden Sie Sich erst an!!"
        Me.LabelerstAnmelden.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelerstAnmelden.Visible = False
        '
        'CheckBoxAnmeldung
        '
        Me.CheckBoxAnmeldung.AutoSize = True
        Me.CheckBoxAnmeldung.BackColor = System.Drawing.SystemColors.Info
        Me.CheckBoxAnmeldung.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxAnmeldung.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxAnmeldung.Location = New System.Drawing.Point(71, 91)
        Me.CheckBoxAnmeldung.Name = "CheckBoxAnmeldung"
        Me.CheckBoxAnmeldung.Size = New System.Drawing.Size(434, 28)
        Me.CheckBoxAnmeldung.TabIndex = 60
        Me.CheckBoxAnmeldung.Text = "Wollen Sie dies auch für normale Termine?"
        Me.CheckBoxAnmeldung.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.SystemColors.Info
        Me.Label26.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(3, 9)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(573, 64)
        Me.Label26.TabIndex = 59
        Me.Label26.Text = "In unserem Urlaubsplaner können Urlaubstermine nur nach Anmeldung mit Benutzernam" &
    "e und Kennwort angelegt, geändert und gelöscht werden."
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonSchliessen
        '
        Me.ButtonSchliessen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonSchliessen.Location = New System.Drawing.Point(394, 410)
        Me.ButtonSchliessen.Name = "ButtonSchliessen"
        Me.ButtonSchliessen.Size = New System.Drawing.Size(178, 32)
        Me.ButtonSchliessen.TabIndex = 63
        Me.ButtonSchliessen.Text = "Speichern und schliessen"
        Me.ButtonSchliessen.UseVisualStyleBackColor = True
        Me.ButtonSchliessen.Visible = False
        '
        'frmSicherheit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 444)
        Me.Controls.Add(Me.ButtonSchliessen)
        Me.Controls.Add(Me.GroupAnmeldung)
        Me.Controls.Add(Me.LabelerstAnmelden)
        Me.Controls.Add(Me.CheckBoxAnmeldung)
        Me.Controls.Add(Me.Label26)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSicherheit"
        Me.Text = "Benutzer und Passwort einrichten"
        CType(Me.GroupAnmeldung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupAnmeldung.ResumeLayout(False)
        Me.GroupAnmeldung.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupAnmeldung As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label28 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents TextBoxBenutzer As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents ButtonPasswort As Button
    Friend WithEvents Pass1 As TextBox
    Friend WithEvents Pass2 As TextBox
    Friend WithEvents LabelerstAnmelden As Label
    Friend WithEvents CheckBoxAnmeldung As CheckBox
    Friend WithEvents Label26 As Label
    Friend WithEvents ButtonSchliessen As Button
End Class
