<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserAlarm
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
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TreeList1 = New DevExpress.XtraTreeList.TreeList()
        Me.Person = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.ID = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ButtonSpeichern = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Info
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(3, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(266, 56)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Wählen Sie hier alle Teilnehmer aus, für welche Sie auf diesem Computer die Termi" &
    "nerinnerungen anzeigen lassen wollen!"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TreeList1
        '
        Me.TreeList1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeList1.Appearance.Row.Options.UseFont = True
        Me.TreeList1.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.Person, Me.ID})
        Me.TreeList1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeList1.Location = New System.Drawing.Point(1, 72)
        Me.TreeList1.Name = "TreeList1"
        Me.TreeList1.OptionsLayout.AddNewColumns = False
        Me.TreeList1.OptionsView.CheckBoxStyle = DevExpress.XtraTreeList.DefaultNodeCheckBoxStyle.Check
        Me.TreeList1.OptionsView.ShowIndicator = False
        Me.TreeList1.Size = New System.Drawing.Size(267, 326)
        Me.TreeList1.TabIndex = 2
        '
        'Person
        '
        Me.Person.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Person.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Person.AppearanceHeader.Options.UseBackColor = True
        Me.Person.AppearanceHeader.Options.UseFont = True
        Me.Person.AppearanceHeader.Options.UseTextOptions = True
        Me.Person.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Person.Caption = "Teilnehmer - Liste"
        Me.Person.FieldName = "Person"
        Me.Person.Name = "Person"
        Me.Person.Visible = True
        Me.Person.VisibleIndex = 0
        '
        'ID
        '
        Me.ID.FieldName = "ID"
        Me.ID.Name = "ID"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Info
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(3, 401)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(265, 53)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Der Grung ist: stellen Sie Sich vor, es sind 100 Teilnehmer angelegt und jeder PC" &
    " würde für alle 100 Teilnehmer die Terminerinnerung anzeigen!"
        '
        'ButtonSpeichern
        '
        Me.ButtonSpeichern.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSpeichern.Appearance.Options.UseFont = True
        Me.ButtonSpeichern.ImageOptions.Image = My.Resources.Resources.apply_32x32
        Me.ButtonSpeichern.Location = New System.Drawing.Point(7, 463)
        Me.ButtonSpeichern.Name = "ButtonSpeichern"
        Me.ButtonSpeichern.Size = New System.Drawing.Size(261, 32)
        Me.ButtonSpeichern.TabIndex = 4
        Me.ButtonSpeichern.Text = "Auswahl speichern"
        '
        'UserAlarm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ButtonSpeichern)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TreeList1)
        Me.Controls.Add(Me.Label4)
        Me.Name = "UserAlarm"
        Me.Size = New System.Drawing.Size(272, 496)
        CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label4 As Label
    Friend WithEvents TreeList1 As DevExpress.XtraTreeList.TreeList
    Friend WithEvents Person As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents ID As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents Label5 As Label
    Friend WithEvents ButtonSpeichern As DevExpress.XtraEditors.SimpleButton
End Class
