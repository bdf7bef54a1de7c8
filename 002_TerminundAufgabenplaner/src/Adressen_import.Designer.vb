<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Adressen_import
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Adressen_import))
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.Ultraspeichern = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButtonEnd = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButtonimport = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButtonlöschen = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.AdrFelder = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Ultrafertig = New Infragistics.Win.Misc.UltraButton()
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupAdr = New System.Windows.Forms.GroupBox()
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.AdrFelder.SuspendLayout()
        Me.GroupAdr.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.UltraButton1)
        Me.UltraGroupBox1.Controls.Add(Me.Ultraspeichern)
        Me.UltraGroupBox1.Controls.Add(Me.UltraButtonEnd)
        Me.UltraGroupBox1.Controls.Add(Me.UltraButtonimport)
        Me.UltraGroupBox1.Controls.Add(Me.UltraButtonlöschen)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(232, 418)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.Text = "was wollen Sie tun?"
        '
        'UltraButton1
        '
        Me.UltraButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UltraButton1.Location = New System.Drawing.Point(6, 269)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(220, 41)
        Me.UltraButton1.TabIndex = 5
        Me.UltraButton1.Text = "gespeicherte Feldzuordnung laden"
        Me.UltraButton1.Visible = False
        '
        'Ultraspeichern
        '
        Me.Ultraspeichern.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ultraspeichern.Location = New System.Drawing.Point(6, 222)
        Me.Ultraspeichern.Name = "Ultraspeichern"
        Me.Ultraspeichern.Size = New System.Drawing.Size(220, 41)
        Me.Ultraspeichern.TabIndex = 4
        Me.Ultraspeichern.Text = "Feldzuordnung speichern"
        Me.Ultraspeichern.Visible = False
        '
        'UltraButtonEnd
        '
        Me.UltraButtonEnd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UltraButtonEnd.Location = New System.Drawing.Point(6, 366)
        Me.UltraButtonEnd.Name = "UltraButtonEnd"
        Me.UltraButtonEnd.Size = New System.Drawing.Size(220, 41)
        Me.UltraButtonEnd.TabIndex = 3
        Me.UltraButtonEnd.Text = "Beenden"
        '
        'UltraButtonimport
        '
        Me.UltraButtonimport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UltraButtonimport.Location = New System.Drawing.Point(6, 98)
        Me.UltraButtonimport.Name = "UltraButtonimport"
        Me.UltraButtonimport.Size = New System.Drawing.Size(220, 41)
        Me.UltraButtonimport.TabIndex = 2
        Me.UltraButtonimport.Text = "Adressen importieren"
        '
        'UltraButtonlöschen
        '
        Me.UltraButtonlöschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UltraButtonlöschen.Location = New System.Drawing.Point(6, 35)
        Me.UltraButtonlöschen.Name = "UltraButtonlöschen"
        Me.UltraButtonlöschen.Size = New System.Drawing.Size(220, 41)
        Me.UltraButtonlöschen.TabIndex = 1
        Me.UltraButtonlöschen.Text = "alle Adressen löschen"
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Info
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(275, 22)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(433, 111)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = resources.GetString("UltraLabel1.Text")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "Excel-Tabelle"
        Me.OpenFileDialog1.Title = "Exceltabelle"
        '
        'AdrFelder
        '
        Me.AdrFelder.AutoScroll = True
        Me.AdrFelder.Controls.Add(Me.Ultrafertig)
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
        Me.AdrFelder.Controls.Add(Me.Label2)
        Me.AdrFelder.Controls.Add(Me.Label1)
        Me.AdrFelder.Location = New System.Drawing.Point(6, 25)
        Me.AdrFelder.Name = "AdrFelder"
        Me.AdrFelder.Size = New System.Drawing.Size(419, 377)
        Me.AdrFelder.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(15, 293)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 13)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Kunden-Nr."
        '
        'Ultrafertig
        '
        Me.Ultrafertig.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ultrafertig.Location = New System.Drawing.Point(7, 336)
        Me.Ultrafertig.Name = "Ultrafertig"
        Me.Ultrafertig.Size = New System.Drawing.Size(409, 28)
        Me.Ultrafertig.TabIndex = 14
        Me.Ultrafertig.Text = "fertig! Jetzt importieren"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(15, 275)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 13)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "Rubrik"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(15, 255)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(81, 13)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "WWW-Adresse"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 235)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 13)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "E-Mail-Adresse"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(15, 215)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(42, 13)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Telefax"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 195)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Telefon Mobil"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 175)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(97, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Telefon Durchwahl"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 155)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Telefon Zentrale"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 135)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Ort"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 115)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Postleitzahl"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Strasse"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Firma"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Anrede"
        '
        'GroupAdr
        '
        Me.GroupAdr.Controls.Add(Me.AdrFelder)
        Me.GroupAdr.Location = New System.Drawing.Point(262, 22)
        Me.GroupAdr.Name = "GroupAdr"
        Me.GroupAdr.Size = New System.Drawing.Size(450, 408)
        Me.GroupAdr.TabIndex = 3
        Me.GroupAdr.TabStop = False
        Me.GroupAdr.Text = "Ordnen Sie die Felder zu!"
        Me.GroupAdr.Visible = False
        '
        'UltraProgressBar1
        '
        Me.UltraProgressBar1.Location = New System.Drawing.Point(12, 436)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(696, 25)
        Me.UltraProgressBar1.TabIndex = 4
        Me.UltraProgressBar1.Text = "[Value]"
        Me.UltraProgressBar1.Visible = False
        '
        'Adressen_import
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(724, 465)
        Me.Controls.Add(Me.UltraProgressBar1)
        Me.Controls.Add(Me.GroupAdr)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Adressen_import"
        Me.Text = "Adressen importieren"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.AdrFelder.ResumeLayout(False)
        Me.AdrFelder.PerformLayout()
        Me.GroupAdr.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraButtonlöschen As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraButtonEnd As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButtonimport As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents AdrFelder As System.Windows.Forms.Panel
    Friend WithEvents GroupAdr As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Ultraspeichern As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Ultrafertig As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
End Class
