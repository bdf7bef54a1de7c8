<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutlookAppointmentForm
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
        Me.LabelBetreff = New System.Windows.Forms.Label()
        Me.TextBetreff = New System.Windows.Forms.TextBox()
        Me.PanelAdresse = New System.Windows.Forms.Panel()
        Me.LabelFirma = New System.Windows.Forms.Label()
        Me.TextFirma = New System.Windows.Forms.TextBox()
        Me.ButtonAdresse = New System.Windows.Forms.Button()
        Me.LabelStrasse = New System.Windows.Forms.Label()
        Me.TextStrasse = New System.Windows.Forms.TextBox()
        Me.LabelOrt = New System.Windows.Forms.Label()
        Me.TextOrt = New System.Windows.Forms.TextBox()
        Me.LabelTelefon = New System.Windows.Forms.Label()
        Me.TextTelefon = New System.Windows.Forms.TextBox()
        Me.LabelBeginn = New System.Windows.Forms.Label()
        Me.DateBeginn = New System.Windows.Forms.DateTimePicker()
        Me.DateBeginnZeit = New System.Windows.Forms.DateTimePicker()
        Me.CheckGanztags = New System.Windows.Forms.CheckBox()
        Me.LabelEnde = New System.Windows.Forms.Label()
        Me.DateEnde = New System.Windows.Forms.DateTimePicker()
        Me.DateEndeZeit = New System.Windows.Forms.DateTimePicker()
        Me.LabelTeilnehmer = New System.Windows.Forms.Label()
        Me.ComboTeilnehmer = New System.Windows.Forms.ComboBox()
        Me.LabelTerminart = New System.Windows.Forms.Label()
        Me.ComboTerminart = New System.Windows.Forms.ComboBox()
        Me.LabelGebucht = New System.Windows.Forms.Label()
        Me.ComboGebucht = New System.Windows.Forms.ComboBox()
        Me.CheckErinnerung = New System.Windows.Forms.CheckBox()
        Me.ComboErinnerung = New System.Windows.Forms.ComboBox()
        Me.GroupSerie = New System.Windows.Forms.GroupBox()
        Me.CheckSerie = New System.Windows.Forms.CheckBox()
        Me.LabelIntervall = New System.Windows.Forms.Label()
        Me.NumericIntervall = New System.Windows.Forms.NumericUpDown()
        Me.ComboSerienart = New System.Windows.Forms.ComboBox()
        Me.CheckSerienende = New System.Windows.Forms.CheckBox()
        Me.DateSerienende = New System.Windows.Forms.DateTimePicker()
        Me.TextBeschreibung = New System.Windows.Forms.TextBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonAbbrechen = New System.Windows.Forms.Button()
        Me.PanelAdresse.SuspendLayout()
        Me.GroupSerie.SuspendLayout()
        CType(Me.NumericIntervall, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelBetreff
        '
        Me.LabelBetreff.AutoSize = True
        Me.LabelBetreff.Location = New System.Drawing.Point(12, 15)
        Me.LabelBetreff.Name = "LabelBetreff"
        Me.LabelBetreff.Size = New System.Drawing.Size(92, 16)
        Me.LabelBetreff.TabIndex = 0
        Me.LabelBetreff.Text = "Betreff:"
        '
        'TextBetreff
        '
        Me.TextBetreff.Location = New System.Drawing.Point(110, 12)
        Me.TextBetreff.Name = "TextBetreff"
        Me.TextBetreff.Size = New System.Drawing.Size(518, 20)
        Me.TextBetreff.TabIndex = 1
        '
        'PanelAdresse
        '
        Me.PanelAdresse.Controls.Add(Me.TextTelefon)
        Me.PanelAdresse.Controls.Add(Me.LabelTelefon)
        Me.PanelAdresse.Controls.Add(Me.TextOrt)
        Me.PanelAdresse.Controls.Add(Me.LabelOrt)
        Me.PanelAdresse.Controls.Add(Me.TextStrasse)
        Me.PanelAdresse.Controls.Add(Me.LabelStrasse)
        Me.PanelAdresse.Controls.Add(Me.ButtonAdresse)
        Me.PanelAdresse.Controls.Add(Me.TextFirma)
        Me.PanelAdresse.Controls.Add(Me.LabelFirma)
        Me.PanelAdresse.Location = New System.Drawing.Point(0, 38)
        Me.PanelAdresse.Name = "PanelAdresse"
        Me.PanelAdresse.Size = New System.Drawing.Size(640, 118)
        Me.PanelAdresse.TabIndex = 2
        '
        'LabelFirma
        '
        Me.LabelFirma.AutoSize = True
        Me.LabelFirma.Location = New System.Drawing.Point(12, 9)
        Me.LabelFirma.Name = "LabelFirma"
        Me.LabelFirma.Size = New System.Drawing.Size(92, 16)
        Me.LabelFirma.TabIndex = 0
        Me.LabelFirma.Text = "Name / Firma:"
        '
        'TextFirma
        '
        Me.TextFirma.Location = New System.Drawing.Point(110, 6)
        Me.TextFirma.Name = "TextFirma"
        Me.TextFirma.Size = New System.Drawing.Size(400, 20)
        Me.TextFirma.TabIndex = 1
        '
        'ButtonAdresse
        '
        Me.ButtonAdresse.UseVisualStyleBackColor = True
        Me.ButtonAdresse.Location = New System.Drawing.Point(516, 4)
        Me.ButtonAdresse.Name = "ButtonAdresse"
        Me.ButtonAdresse.Size = New System.Drawing.Size(112, 24)
        Me.ButtonAdresse.TabIndex = 2
        Me.ButtonAdresse.Text = "Adresse ..."
        '
        'LabelStrasse
        '
        Me.LabelStrasse.AutoSize = True
        Me.LabelStrasse.Location = New System.Drawing.Point(12, 37)
        Me.LabelStrasse.Name = "LabelStrasse"
        Me.LabelStrasse.Size = New System.Drawing.Size(92, 16)
        Me.LabelStrasse.TabIndex = 3
        Me.LabelStrasse.Text = "Straße:"
        '
        'TextStrasse
        '
        Me.TextStrasse.Location = New System.Drawing.Point(110, 34)
        Me.TextStrasse.Name = "TextStrasse"
        Me.TextStrasse.Size = New System.Drawing.Size(518, 20)
        Me.TextStrasse.TabIndex = 4
        '
        'LabelOrt
        '
        Me.LabelOrt.AutoSize = True
        Me.LabelOrt.Location = New System.Drawing.Point(12, 65)
        Me.LabelOrt.Name = "LabelOrt"
        Me.LabelOrt.Size = New System.Drawing.Size(92, 16)
        Me.LabelOrt.TabIndex = 5
        Me.LabelOrt.Text = "Ort:"
        '
        'TextOrt
        '
        Me.TextOrt.Location = New System.Drawing.Point(110, 62)
        Me.TextOrt.Name = "TextOrt"
        Me.TextOrt.Size = New System.Drawing.Size(518, 20)
        Me.TextOrt.TabIndex = 6
        '
        'LabelTelefon
        '
        Me.LabelTelefon.AutoSize = True
        Me.LabelTelefon.Location = New System.Drawing.Point(12, 93)
        Me.LabelTelefon.Name = "LabelTelefon"
        Me.LabelTelefon.Size = New System.Drawing.Size(92, 16)
        Me.LabelTelefon.TabIndex = 7
        Me.LabelTelefon.Text = "Telefon:"
        '
        'TextTelefon
        '
        Me.TextTelefon.Location = New System.Drawing.Point(110, 90)
        Me.TextTelefon.Name = "TextTelefon"
        Me.TextTelefon.Size = New System.Drawing.Size(250, 20)
        Me.TextTelefon.TabIndex = 8
        '
        'LabelBeginn
        '
        Me.LabelBeginn.AutoSize = True
        Me.LabelBeginn.Location = New System.Drawing.Point(12, 165)
        Me.LabelBeginn.Name = "LabelBeginn"
        Me.LabelBeginn.Size = New System.Drawing.Size(92, 16)
        Me.LabelBeginn.TabIndex = 3
        Me.LabelBeginn.Text = "Beginn:"
        '
        'DateBeginn
        '
        Me.DateBeginn.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateBeginn.Location = New System.Drawing.Point(110, 162)
        Me.DateBeginn.Name = "DateBeginn"
        Me.DateBeginn.Size = New System.Drawing.Size(120, 20)
        Me.DateBeginn.TabIndex = 4
        '
        'DateBeginnZeit
        '
        Me.DateBeginnZeit.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateBeginnZeit.CustomFormat = "HH:mm"
        Me.DateBeginnZeit.ShowUpDown = True
        Me.DateBeginnZeit.Location = New System.Drawing.Point(236, 162)
        Me.DateBeginnZeit.Name = "DateBeginnZeit"
        Me.DateBeginnZeit.Size = New System.Drawing.Size(80, 20)
        Me.DateBeginnZeit.TabIndex = 5
        '
        'CheckGanztags
        '
        Me.CheckGanztags.UseVisualStyleBackColor = True
        Me.CheckGanztags.Location = New System.Drawing.Point(330, 162)
        Me.CheckGanztags.Name = "CheckGanztags"
        Me.CheckGanztags.Size = New System.Drawing.Size(120, 20)
        Me.CheckGanztags.TabIndex = 6
        Me.CheckGanztags.Text = "ganztägig"
        '
        'LabelEnde
        '
        Me.LabelEnde.AutoSize = True
        Me.LabelEnde.Location = New System.Drawing.Point(12, 193)
        Me.LabelEnde.Name = "LabelEnde"
        Me.LabelEnde.Size = New System.Drawing.Size(92, 16)
        Me.LabelEnde.TabIndex = 7
        Me.LabelEnde.Text = "Ende:"
        '
        'DateEnde
        '
        Me.DateEnde.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateEnde.Location = New System.Drawing.Point(110, 190)
        Me.DateEnde.Name = "DateEnde"
        Me.DateEnde.Size = New System.Drawing.Size(120, 20)
        Me.DateEnde.TabIndex = 8
        '
        'DateEndeZeit
        '
        Me.DateEndeZeit.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateEndeZeit.CustomFormat = "HH:mm"
        Me.DateEndeZeit.ShowUpDown = True
        Me.DateEndeZeit.Location = New System.Drawing.Point(236, 190)
        Me.DateEndeZeit.Name = "DateEndeZeit"
        Me.DateEndeZeit.Size = New System.Drawing.Size(80, 20)
        Me.DateEndeZeit.TabIndex = 9
        '
        'LabelTeilnehmer
        '
        Me.LabelTeilnehmer.AutoSize = True
        Me.LabelTeilnehmer.Location = New System.Drawing.Point(12, 225)
        Me.LabelTeilnehmer.Name = "LabelTeilnehmer"
        Me.LabelTeilnehmer.Size = New System.Drawing.Size(92, 16)
        Me.LabelTeilnehmer.TabIndex = 10
        Me.LabelTeilnehmer.Text = "Teilnehmer:"
        '
        'ComboTeilnehmer
        '
        Me.ComboTeilnehmer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboTeilnehmer.Location = New System.Drawing.Point(110, 222)
        Me.ComboTeilnehmer.Name = "ComboTeilnehmer"
        Me.ComboTeilnehmer.Size = New System.Drawing.Size(206, 21)
        Me.ComboTeilnehmer.TabIndex = 11
        '
        'LabelTerminart
        '
        Me.LabelTerminart.AutoSize = True
        Me.LabelTerminart.Location = New System.Drawing.Point(330, 225)
        Me.LabelTerminart.Name = "LabelTerminart"
        Me.LabelTerminart.Size = New System.Drawing.Size(84, 16)
        Me.LabelTerminart.TabIndex = 12
        Me.LabelTerminart.Text = "Terminart:"
        '
        'ComboTerminart
        '
        Me.ComboTerminart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboTerminart.Location = New System.Drawing.Point(420, 222)
        Me.ComboTerminart.Name = "ComboTerminart"
        Me.ComboTerminart.Size = New System.Drawing.Size(208, 21)
        Me.ComboTerminart.TabIndex = 13
        '
        'LabelGebucht
        '
        Me.LabelGebucht.AutoSize = True
        Me.LabelGebucht.Location = New System.Drawing.Point(12, 253)
        Me.LabelGebucht.Name = "LabelGebucht"
        Me.LabelGebucht.Size = New System.Drawing.Size(92, 16)
        Me.LabelGebucht.TabIndex = 14
        Me.LabelGebucht.Text = "Anzeigen als:"
        '
        'ComboGebucht
        '
        Me.ComboGebucht.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboGebucht.Location = New System.Drawing.Point(110, 250)
        Me.ComboGebucht.Name = "ComboGebucht"
        Me.ComboGebucht.Size = New System.Drawing.Size(206, 21)
        Me.ComboGebucht.TabIndex = 15
        '
        'CheckErinnerung
        '
        Me.CheckErinnerung.UseVisualStyleBackColor = True
        Me.CheckErinnerung.Location = New System.Drawing.Point(330, 250)
        Me.CheckErinnerung.Name = "CheckErinnerung"
        Me.CheckErinnerung.Size = New System.Drawing.Size(88, 20)
        Me.CheckErinnerung.TabIndex = 16
        Me.CheckErinnerung.Text = "Erinnerung:"
        '
        'ComboErinnerung
        '
        Me.ComboErinnerung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboErinnerung.Location = New System.Drawing.Point(420, 250)
        Me.ComboErinnerung.Name = "ComboErinnerung"
        Me.ComboErinnerung.Size = New System.Drawing.Size(208, 21)
        Me.ComboErinnerung.TabIndex = 17
        '
        'GroupSerie
        '
        Me.GroupSerie.Controls.Add(Me.DateSerienende)
        Me.GroupSerie.Controls.Add(Me.CheckSerienende)
        Me.GroupSerie.Controls.Add(Me.ComboSerienart)
        Me.GroupSerie.Controls.Add(Me.NumericIntervall)
        Me.GroupSerie.Controls.Add(Me.LabelIntervall)
        Me.GroupSerie.Controls.Add(Me.CheckSerie)
        Me.GroupSerie.Location = New System.Drawing.Point(12, 280)
        Me.GroupSerie.Name = "GroupSerie"
        Me.GroupSerie.Size = New System.Drawing.Size(616, 78)
        Me.GroupSerie.TabIndex = 18
        Me.GroupSerie.Text = "Serie"
        '
        'CheckSerie
        '
        Me.CheckSerie.UseVisualStyleBackColor = True
        Me.CheckSerie.Location = New System.Drawing.Point(10, 20)
        Me.CheckSerie.Name = "CheckSerie"
        Me.CheckSerie.Size = New System.Drawing.Size(116, 20)
        Me.CheckSerie.TabIndex = 0
        Me.CheckSerie.Text = "Serientermin"
        '
        'LabelIntervall
        '
        Me.LabelIntervall.AutoSize = True
        Me.LabelIntervall.Location = New System.Drawing.Point(132, 23)
        Me.LabelIntervall.Name = "LabelIntervall"
        Me.LabelIntervall.Size = New System.Drawing.Size(30, 16)
        Me.LabelIntervall.TabIndex = 1
        Me.LabelIntervall.Text = "alle"
        '
        'NumericIntervall
        '
        Me.NumericIntervall.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericIntervall.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericIntervall.Location = New System.Drawing.Point(166, 20)
        Me.NumericIntervall.Name = "NumericIntervall"
        Me.NumericIntervall.Size = New System.Drawing.Size(50, 20)
        Me.NumericIntervall.TabIndex = 2
        '
        'ComboSerienart
        '
        Me.ComboSerienart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSerienart.Items.AddRange(New Object() {"Tag(e)", "Woche(n)", "Monat(e)", "Jahr(e)"})
        Me.ComboSerienart.Location = New System.Drawing.Point(222, 20)
        Me.ComboSerienart.Name = "ComboSerienart"
        Me.ComboSerienart.Size = New System.Drawing.Size(150, 21)
        Me.ComboSerienart.TabIndex = 3
        '
        'CheckSerienende
        '
        Me.CheckSerienende.UseVisualStyleBackColor = True
        Me.CheckSerienende.Location = New System.Drawing.Point(10, 48)
        Me.CheckSerienende.Name = "CheckSerienende"
        Me.CheckSerienende.Size = New System.Drawing.Size(116, 20)
        Me.CheckSerienende.TabIndex = 4
        Me.CheckSerienende.Text = "endet am:"
        '
        'DateSerienende
        '
        Me.DateSerienende.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateSerienende.Location = New System.Drawing.Point(132, 47)
        Me.DateSerienende.Name = "DateSerienende"
        Me.DateSerienende.Size = New System.Drawing.Size(120, 20)
        Me.DateSerienende.TabIndex = 5
        '
        'TextBeschreibung
        '
        Me.TextBeschreibung.Multiline = True
        Me.TextBeschreibung.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBeschreibung.Location = New System.Drawing.Point(12, 366)
        Me.TextBeschreibung.Name = "TextBeschreibung"
        Me.TextBeschreibung.Size = New System.Drawing.Size(616, 150)
        Me.TextBeschreibung.TabIndex = 19
        '
        'ButtonOK
        '
        Me.ButtonOK.UseVisualStyleBackColor = True
        Me.ButtonOK.Location = New System.Drawing.Point(452, 526)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(85, 26)
        Me.ButtonOK.TabIndex = 20
        Me.ButtonOK.Text = "OK"
        '
        'ButtonAbbrechen
        '
        Me.ButtonAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonAbbrechen.UseVisualStyleBackColor = True
        Me.ButtonAbbrechen.Location = New System.Drawing.Point(543, 526)
        Me.ButtonAbbrechen.Name = "ButtonAbbrechen"
        Me.ButtonAbbrechen.Size = New System.Drawing.Size(85, 26)
        Me.ButtonAbbrechen.TabIndex = 21
        Me.ButtonAbbrechen.Text = "Abbrechen"
        '
        'OutlookAppointmentForm
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonAbbrechen
        Me.ClientSize = New System.Drawing.Size(640, 562)
        Me.Controls.Add(Me.ButtonAbbrechen)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.TextBeschreibung)
        Me.Controls.Add(Me.GroupSerie)
        Me.Controls.Add(Me.ComboErinnerung)
        Me.Controls.Add(Me.CheckErinnerung)
        Me.Controls.Add(Me.ComboGebucht)
        Me.Controls.Add(Me.LabelGebucht)
        Me.Controls.Add(Me.ComboTerminart)
        Me.Controls.Add(Me.LabelTerminart)
        Me.Controls.Add(Me.ComboTeilnehmer)
        Me.Controls.Add(Me.LabelTeilnehmer)
        Me.Controls.Add(Me.DateEndeZeit)
        Me.Controls.Add(Me.DateEnde)
        Me.Controls.Add(Me.LabelEnde)
        Me.Controls.Add(Me.CheckGanztags)
        Me.Controls.Add(Me.DateBeginnZeit)
        Me.Controls.Add(Me.DateBeginn)
        Me.Controls.Add(Me.LabelBeginn)
        Me.Controls.Add(Me.PanelAdresse)
        Me.Controls.Add(Me.TextBetreff)
        Me.Controls.Add(Me.LabelBetreff)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OutlookAppointmentForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Termin"
        CType(Me.NumericIntervall, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAdresse.ResumeLayout(False)
        Me.PanelAdresse.PerformLayout()
        Me.GroupSerie.ResumeLayout(False)
        Me.GroupSerie.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelBetreff As System.Windows.Forms.Label
    Friend WithEvents TextBetreff As System.Windows.Forms.TextBox
    Public WithEvents PanelAdresse As System.Windows.Forms.Panel
    Friend WithEvents LabelFirma As System.Windows.Forms.Label
    Friend WithEvents TextFirma As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAdresse As System.Windows.Forms.Button
    Friend WithEvents LabelStrasse As System.Windows.Forms.Label
    Friend WithEvents TextStrasse As System.Windows.Forms.TextBox
    Friend WithEvents LabelOrt As System.Windows.Forms.Label
    Friend WithEvents TextOrt As System.Windows.Forms.TextBox
    Friend WithEvents LabelTelefon As System.Windows.Forms.Label
    Friend WithEvents TextTelefon As System.Windows.Forms.TextBox
    Friend WithEvents LabelBeginn As System.Windows.Forms.Label
    Friend WithEvents DateBeginn As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateBeginnZeit As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckGanztags As System.Windows.Forms.CheckBox
    Friend WithEvents LabelEnde As System.Windows.Forms.Label
    Friend WithEvents DateEnde As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateEndeZeit As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelTeilnehmer As System.Windows.Forms.Label
    Friend WithEvents ComboTeilnehmer As System.Windows.Forms.ComboBox
    Friend WithEvents LabelTerminart As System.Windows.Forms.Label
    Friend WithEvents ComboTerminart As System.Windows.Forms.ComboBox
    Friend WithEvents LabelGebucht As System.Windows.Forms.Label
    Friend WithEvents ComboGebucht As System.Windows.Forms.ComboBox
    Friend WithEvents CheckErinnerung As System.Windows.Forms.CheckBox
    Friend WithEvents ComboErinnerung As System.Windows.Forms.ComboBox
    Friend WithEvents GroupSerie As System.Windows.Forms.GroupBox
    Friend WithEvents CheckSerie As System.Windows.Forms.CheckBox
    Friend WithEvents LabelIntervall As System.Windows.Forms.Label
    Friend WithEvents NumericIntervall As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboSerienart As System.Windows.Forms.ComboBox
    Friend WithEvents CheckSerienende As System.Windows.Forms.CheckBox
    Friend WithEvents DateSerienende As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBeschreibung As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonAbbrechen As System.Windows.Forms.Button
End Class
