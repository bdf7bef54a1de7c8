<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGoogle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGoogle))
        Me.PictureBoxGut = New System.Windows.Forms.PictureBox()
        Me.LabelInfo1 = New System.Windows.Forms.Label()
        Me.ButtonGoogleVerbinden = New System.Windows.Forms.Button()
        Me.LabelInfo = New System.Windows.Forms.Label()
        Me.TextBoxGoogleBenutzer = New System.Windows.Forms.TextBox()
        Me.LabelGoogle = New System.Windows.Forms.Label()
        Me.CheckGooglesyn = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Buttonschliessen = New System.Windows.Forms.Button()
        CType(Me.PictureBoxGut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBoxGut
        '
        Me.PictureBoxGut.Image = My.Resources.Resources.apply
        Me.PictureBoxGut.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxGut.Location = New System.Drawing.Point(653, 315)
        Me.PictureBoxGut.Name = "PictureBoxGut"
        Me.PictureBoxGut.Size = New System.Drawing.Size(130, 123)
        Me.PictureBoxGut.TabIndex = 26
        Me.PictureBoxGut.TabStop = False
        Me.PictureBoxGut.Visible = False
        '
        'LabelInfo1
        '
        Me.LabelInfo1.BackColor = System.Drawing.SystemColors.Info
        Me.LabelInfo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelInfo1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelInfo1.Location = New System.Drawing.Point(21, 315)
        Me.LabelInfo1.Name = "LabelInfo1"
        Me.LabelInfo1.Size = New System.Drawing.Size(614, 95)
        Me.LabelInfo1.TabIndex = 25
        Me.LabelInfo1.Text = "Sie müssen nun die Verbindung testen!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dabei werden Sie auf Google weiter geleitet." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Melden Sie Sich mit Ihrem Konto " & _
    "an! (benutzen Sie die oben eingegebene Mail-Adresse)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LabelInfo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelInfo1.Visible = False
        '
        'ButtonGoogleVerbinden
        '
        Me.ButtonGoogleVerbinden.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonGoogleVerbinden.Location = New System.Drawing.Point(345, 434)
        Me.ButtonGoogleVerbinden.Name = "ButtonGoogleVerbinden"
        Me.ButtonGoogleVerbinden.Size = New System.Drawing.Size(290, 32)
        Me.ButtonGoogleVerbinden.TabIndex = 24
        Me.ButtonGoogleVerbinden.Text = "Google-Konto Verbinden"
        Me.ButtonGoogleVerbinden.UseVisualStyleBackColor = True
        Me.ButtonGoogleVerbinden.Visible = False
        '
        'LabelInfo
        '
        Me.LabelInfo.BackColor = System.Drawing.SystemColors.Info
        Me.LabelInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelInfo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelInfo.Location = New System.Drawing.Point(21, 256)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Size = New System.Drawing.Size(910, 52)
        Me.LabelInfo.TabIndex = 23
        Me.LabelInfo.Text = "Wir empfehlen Ihnen, speziell für den Terminplaner ein eigenes Google-Konto anzule" & _
    "gen, da Ihre Mitarbeiter die Zugangsdaten für dieses Konto benötigen und alle Ka" & _
    "lender einsehen können."
        Me.LabelInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelInfo.Visible = False
        '
        'TextBoxGoogleBenutzer
        '
        Me.TextBoxGoogleBenutzer.Location = New System.Drawing.Point(570, 220)
        Me.TextBoxGoogleBenutzer.Name = "TextBoxGoogleBenutzer"
        Me.TextBoxGoogleBenutzer.Size = New System.Drawing.Size(361, 20)
        Me.TextBoxGoogleBenutzer.TabIndex = 22
        Me.TextBoxGoogleBenutzer.Visible = False
        '
        'LabelGoogle
        '
        Me.LabelGoogle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelGoogle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelGoogle.Location = New System.Drawing.Point(18, 221)
        Me.LabelGoogle.Name = "LabelGoogle"
        Me.LabelGoogle.Size = New System.Drawing.Size(546, 26)
        Me.LabelGoogle.TabIndex = 21
        Me.LabelGoogle.Text = "dann geben Sie hier den Benutzername, bzw. die E-Mail-Adresse Ihres Google-Kontos" & _
    " ein."
        Me.LabelGoogle.Visible = False
        '
        'CheckGooglesyn
        '
        Me.CheckGooglesyn.AutoSize = True
        Me.CheckGooglesyn.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.CheckGooglesyn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckGooglesyn.Location = New System.Drawing.Point(273, 174)
        Me.CheckGooglesyn.Name = "CheckGooglesyn"
        Me.CheckGooglesyn.Size = New System.Drawing.Size(487, 28)
        Me.CheckGooglesyn.TabIndex = 20
        Me.CheckGooglesyn.Text = "Wollen Sie Termine mit Google synchronisieren?"
        Me.CheckGooglesyn.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Info
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(0, 42)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(972, 72)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = resources.GetString("Label10.Text")
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Info
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(972, 42)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Termine in den Google-Kalender übertragen, damit Ihre Mitarbeiter ihre Termine au" & _
    "f dem Handy erhalten."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buttonschliessen
        '
        Me.Buttonschliessen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Buttonschliessen.Location = New System.Drawing.Point(798, 434)
        Me.Buttonschliessen.Name = "Buttonschliessen"
        Me.Buttonschliessen.Size = New System.Drawing.Size(162, 32)
        Me.Buttonschliessen.TabIndex = 27
        Me.Buttonschliessen.Text = "abbrechen"
        Me.Buttonschliessen.UseVisualStyleBackColor = True
        '
        'frmGoogle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(972, 477)
        Me.Controls.Add(Me.Buttonschliessen)
        Me.Controls.Add(Me.PictureBoxGut)
        Me.Controls.Add(Me.LabelInfo1)
        Me.Controls.Add(Me.ButtonGoogleVerbinden)
        Me.Controls.Add(Me.LabelInfo)
        Me.Controls.Add(Me.TextBoxGoogleBenutzer)
        Me.Controls.Add(Me.LabelGoogle)
        Me.Controls.Add(Me.CheckGooglesyn)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGoogle"
        Me.Text = "Google Synchonisation einrichten"
        CType(Me.PictureBoxGut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents PictureBoxGut As PictureBox
    Friend WithEvents LabelInfo1 As Label
    Friend WithEvents ButtonGoogleVerbinden As Button
    Friend WithEvents LabelInfo As Label
    Friend WithEvents TextBoxGoogleBenutzer As TextBox
    Friend WithEvents LabelGoogle As Label
    Friend WithEvents CheckGooglesyn As CheckBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Buttonschliessen As Button
End Class
