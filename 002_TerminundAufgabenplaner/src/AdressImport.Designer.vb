<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdressImport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AdressImport))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonAdrLöschen = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonFeldspeichern = New DevExpress.XtraEditors.SimpleButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonFeldLaden = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupAdr = New DevExpress.XtraEditors.GroupControl()
        Me.AdrFelder = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ButtonImport = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBarControl1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupAdr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupAdr.SuspendLayout()
        Me.AdrFelder.SuspendLayout()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.ButtonFeldLaden)
        Me.GroupControl1.Controls.Add(Me.Label2)
        Me.GroupControl1.Controls.Add(Me.ButtonFeldspeichern)
        Me.GroupControl1.Controls.Add(Me.ButtonExcel)
        Me.GroupControl1.Controls.Add(Me.ButtonAdrLöschen)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 13)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(217, 390)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "was wollen Sie tun?"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Info
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(226, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(363, 155)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonAdrLöschen
        '
        Me.ButtonAdrLöschen.Location = New System.Drawing.Point(5, 44)
        Me.ButtonAdrLöschen.Name = "ButtonAdrLöschen"
        Me.ButtonAdrLöschen.Size = New System.Drawing.Size(207, 35)
        Me.ButtonAdrLöschen.TabIndex = 2
        Me.ButtonAdrLöschen.Text = "alle vorhandene Adressen löschen"
        '
        'ButtonExcel
        '
        Me.ButtonExcel.Location = New System.Drawing.Point(5, 100)
        Me.ButtonExcel.Name = "ButtonExcel"
        Me.ButtonExcel.Size = New System.Drawing.Size(207, 35)
        Me.ButtonExcel.TabIndex = 3
        Me.ButtonExcel.Text = "Excel-Tabelle öffnen"
        '
        'ButtonFeldspeichern
        '
        Me.ButtonFeldspeichern.Location = New System.Drawing.Point(5, 216)
        Me.ButtonFeldspeichern.Name = "ButtonFeldspeichern"
        Me.ButtonFeldspeichern.Size = New System.Drawing.Size(207, 35)
        Me.ButtonFeldspeichern.TabIndex = 4
        Me.ButtonFeldspeichern.Text = "Feldzuordnung speichern"
        Me.ButtonFeldspeichern.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Info
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 172)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(207, 31)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Sie können die Feldzuordnung speichern," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "oder eine vorhandene laden."
        '
        'ButtonFeldLaden
        '
        Me.ButtonFeldLaden.Location = New System.Drawing.Point(5, 266)
        Me.ButtonFeldLaden.Name = "ButtonFeldLaden"
        Me.ButtonFeldLaden.Size = New System.Drawing.Size(207, 35)
        Me.ButtonFeldLaden.TabIndex = 6
        Me.ButtonFeldLaden.Text = "gespeicherte Feldzuordnung laden"
        Me.ButtonFeldLaden.Visible = False
        '
        'GroupAdr
        '
        Me.GroupAdr.Controls.Add(Me.AdrFelder)
        Me.GroupAdr.Location = New System.Drawing.Point(221, 13)
        Me.GroupAdr.Name = "GroupAdr"
        Me.GroupAdr.Size = New System.Drawing.Size(432, 390)
        Me.GroupAdr.TabIndex = 7
        Me.GroupAdr.Text = "ordnen Sie die Felder zu!"
        Me.GroupAdr.Visible = False
        '
        'AdrFelder
        '
        Me.AdrFelder.AutoScroll = True
        Me.AdrFelder.Controls.Add(Me.ButtonImport)
        Me.AdrFelder.Controls.Add(Me.Label15)
        Me.AdrFelder.Controls.Add(Me.Label14)
        Me.AdrFelder.Controls.Add(Me.Label13)
        Me.AdrFelder.Controls.Add(Me.Label12)
        Me.AdrFelder.Controls.Add(Me.Label11)
        Me.AdrFelder.Controls.Add(Me.Label10)
        Me.AdrFelder.Controls.Add(Me.Label9)
        Me.AdrFelder.Controls.Add(Me.Label8)
        Me.AdrFelder.Controls.Add(Me.Label7)
        Me.AdrFelder.Controls.Add(Me.Label6)
        Me.AdrFelder.Controls.Add(Me.Label5)
        Me.AdrFelder.Controls.Add(Me.Label4)
        Me.AdrFelder.Controls.Add(Me.Label3)
        Me.AdrFelder.Controls.Add(Me.Label16)
        Me.AdrFelder.Controls.Add(Me.Label17)
        Me.AdrFelder.Location = New System.Drawing.Point(5, 26)
        Me.AdrFelder.Name = "AdrFelder"
        Me.AdrFelder.Size = New System.Drawing.Size(419, 356)
        Me.AdrFelder.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(15, 293)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(62, 13)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Kunden-Nr."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(15, 275)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 13)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "Rubrik"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(15, 255)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 13)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "WWW-Adresse"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 235)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 13)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "E-Mail-Adresse"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(15, 215)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 13)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Bemerkung"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 195)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Telefon Mobil"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 175)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Telefon Durchwahl"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 155)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Telefon Zentrale"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 135)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Ort"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 115)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Postleitzahl"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Strasse"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Nachname"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Vorname"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(15, 35)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 13)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Firma"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(15, 15)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(42, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Anrede"
        '
        'ButtonImport
        '
        Me.ButtonImport.Location = New System.Drawing.Point(18, 320)
        Me.ButtonImport.Name = "ButtonImport"
        Me.ButtonImport.Size = New System.Drawing.Size(398, 30)
        Me.ButtonImport.TabIndex = 16
        Me.ButtonImport.Text = "fertig! Jetzt importieren"
        '
        'ProgressBarControl1
        '
        Me.ProgressBarControl1.Location = New System.Drawing.Point(3, 409)
        Me.ProgressBarControl1.Name = "ProgressBarControl1"
        Me.ProgressBarControl1.Properties.NullText = "0"
        Me.ProgressBarControl1.Size = New System.Drawing.Size(655, 24)
        Me.ProgressBarControl1.TabIndex = 8
        Me.ProgressBarControl1.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'AdressImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ProgressBarControl1)
        Me.Controls.Add(Me.GroupAdr)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "AdressImport"
        Me.Size = New System.Drawing.Size(670, 448)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GroupAdr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupAdr.ResumeLayout(False)
        Me.AdrFelder.ResumeLayout(False)
        Me.AdrFelder.PerformLayout()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label1 As Label
    Friend WithEvents ButtonExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonAdrLöschen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonFeldspeichern As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label2 As Label
    Friend WithEvents ButtonFeldLaden As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupAdr As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AdrFelder As Panel
    Friend WithEvents ButtonImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents ProgressBarControl1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
End Class
