<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlarm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlarm))
        Me.AlleSchliessen = New System.Windows.Forms.Button()
        Me.schliessen = New System.Windows.Forms.Button()
        Me.Elementöffnen = New System.Windows.Forms.Button()
        Me.Erneuterinnern = New System.Windows.Forms.Button()
        Me.cboReminder = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LabelBetreff = New System.Windows.Forms.Label()
        Me.Labelort = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Betreff = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Fällig = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Key = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.fuerWen = New System.Windows.Forms.Label()
        CType(Me.cboReminder,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'AlleSchliessen
        '
        Me.AlleSchliessen.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AlleSchliessen.Location = New System.Drawing.Point(3, 248)
        Me.AlleSchliessen.Name = "AlleSchliessen"
        Me.AlleSchliessen.Size = New System.Drawing.Size(87, 23)
        Me.AlleSchliessen.TabIndex = 0
        Me.AlleSchliessen.Text = "Alle schliessen"
        '
        'schliessen
        '
        Me.schliessen.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.schliessen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.schliessen.Location = New System.Drawing.Point(347, 248)
        Me.schliessen.Name = "schliessen"
        Me.schliessen.Size = New System.Drawing.Size(88, 23)
        Me.schliessen.TabIndex = 1
        Me.schliessen.Text = "Schliessen"
        '
        'Elementöffnen
        '
        Me.Elementöffnen.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Elementöffnen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Elementöffnen.Location = New System.Drawing.Point(251, 248)
        Me.Elementöffnen.Name = "Elementöffnen"
        Me.Elementöffnen.Size = New System.Drawing.Size(88, 23)
        Me.Elementöffnen.TabIndex = 2
        Me.Elementöffnen.Text = "Element öffnen"
        '
        'Erneuterinnern
        '
        Me.Erneuterinnern.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Erneuterinnern.Location = New System.Drawing.Point(347, 312)
        Me.Erneuterinnern.Name = "Erneuterinnern"
        Me.Erneuterinnern.Size = New System.Drawing.Size(88, 23)
        Me.Erneuterinnern.TabIndex = 3
        Me.Erneuterinnern.Text = "Erneut erinnern"
        '
        'cboReminder
        '
        Me.cboReminder.AutoSize = false
        Me.cboReminder.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboReminder.Location = New System.Drawing.Point(8, 312)
        Me.cboReminder.Name = "cboReminder"
        Me.cboReminder.Size = New System.Drawing.Size(336, 21)
        Me.cboReminder.TabIndex = 36
        '
        'LabelBetreff
        '
        Me.LabelBetreff.Location = New System.Drawing.Point(32, 72)
        Me.LabelBetreff.Name = "LabelBetreff"
        Me.LabelBetreff.Size = New System.Drawing.Size(408, 16)
        Me.LabelBetreff.TabIndex = 37
        '
        'Labelort
        '
        Me.Labelort.Location = New System.Drawing.Point(32, 88)
        Me.Labelort.Name = "Labelort"
        Me.Labelort.Size = New System.Drawing.Size(408, 16)
        Me.Labelort.TabIndex = 38
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.Location = New System.Drawing.Point(32, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(408, 24)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "Label1"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(8, 40)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 32)
        Me.PictureBox1.TabIndex = 40
        Me.PictureBox1.TabStop = false
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 280)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(336, 31)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Klicken Sie auf ""Erneut erinnern"" um nach Ablauf des unten gewählten Zeitraums e"& _ 
    "rneut erinnert zu werden."
        '
        'ListView1
        '
        Me.ListView1.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.ListView1.AutoArrange = false
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Betreff, Me.Fällig, Me.Key})
        Me.ListView1.FullRowSelect = true
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.HoverSelection = true
        Me.ListView1.LabelWrap = false
        Me.ListView1.LargeImageList = Me.ImageList1
        Me.ListView1.Location = New System.Drawing.Point(8, 112)
        Me.ListView1.MultiSelect = false
        Me.ListView1.Name = "ListView1"
        Me.ListView1.ShowGroups = false
        Me.ListView1.Size = New System.Drawing.Size(432, 128)
        Me.ListView1.SmallImageList = Me.ImageList1
        Me.ListView1.StateImageList = Me.ImageList1
        Me.ListView1.TabIndex = 42
        Me.ListView1.UseCompatibleStateImageBehavior = false
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'Betreff
        '
        Me.Betreff.Text = "Betreff:"
        Me.Betreff.Width = 245
        '
        'Fällig
        '
        Me.Fällig.Text = "Fällig...."
        Me.Fällig.Width = 180
        '
        'Key
        '
        Me.Key.Text = "Key"
        Me.Key.Width = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"),System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Appointment.bmp")
        Me.ImageList1.Images.SetKeyName(1, "ICO00122.ICO")
        '
        'fuerWen
        '
        Me.fuerWen.Dock = System.Windows.Forms.DockStyle.Top
        Me.fuerWen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.fuerWen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.fuerWen.Location = New System.Drawing.Point(0, 0)
        Me.fuerWen.Name = "fuerWen"
        Me.fuerWen.Size = New System.Drawing.Size(446, 32)
        Me.fuerWen.TabIndex = 43
        Me.fuerWen.Text = "Alarm für"
        Me.fuerWen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmAlarm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(446, 342)
        Me.Controls.Add(Me.fuerWen)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Labelort)
        Me.Controls.Add(Me.LabelBetreff)
        Me.Controls.Add(Me.cboReminder)
        Me.Controls.Add(Me.Erneuterinnern)
        Me.Controls.Add(Me.Elementöffnen)
        Me.Controls.Add(Me.schliessen)
        Me.Controls.Add(Me.AlleSchliessen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "frmAlarm"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "1 Erinnerung"
        CType(Me.cboReminder,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents AlleSchliessen As System.Windows.Forms.Button
    Friend WithEvents schliessen As System.Windows.Forms.Button
    Friend WithEvents Elementöffnen As System.Windows.Forms.Button
    Friend WithEvents Erneuterinnern As System.Windows.Forms.Button
    Friend WithEvents cboReminder As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LabelBetreff As System.Windows.Forms.Label
    Friend WithEvents Labelort As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Betreff As System.Windows.Forms.ColumnHeader
    Friend WithEvents Fällig As System.Windows.Forms.ColumnHeader
    Friend WithEvents fuerWen As System.Windows.Forms.Label
    Friend WithEvents Key As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
End Class
