<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Feiertage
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Feiertage))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TerminplanerDataSet = New Termin_und_Aufgabenplaner.TerminplanerDataSet()
        Me.FeiertageBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FeiertageDataGridView = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.DataGridViewTextBoxColumn1 = New Infragistics.Win.UltraDataGridView.UltraCalendarComboColumn(Me.components)
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.TerminplanerDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FeiertageBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FeiertageDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Info
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(587, 48)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Hier legen Sie Feiertage, freie Tage und Betriebsurlaub an." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Diese Termine werden für al" &
    "le Teilnehmer angezeigt."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TerminplanerDataSet
        '
        Me.TerminplanerDataSet.DataSetName = "TerminplanerDataSet"
        Me.TerminplanerDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'FeiertageBindingSource
        '
        Me.FeiertageBindingSource.DataMember = "Feiertage"
        Me.FeiertageBindingSource.DataSource = Me.TerminplanerDataSet
        '
        'FeiertageDataGridView
        '
        Me.FeiertageDataGridView.AutoGenerateColumns = False
        Me.FeiertageDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.FeiertageDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.FeiertageDataGridView.DataSource = Me.FeiertageBindingSource
        Me.FeiertageDataGridView.Location = New System.Drawing.Point(12, 51)
        Me.FeiertageDataGridView.Name = "FeiertageDataGridView"
        Me.FeiertageDataGridView.Size = New System.Drawing.Size(567, 298)
        Me.FeiertageDataGridView.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(349, 355)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(208, 28)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Speichern und schliessen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ColorDialog1
        '
        Me.ColorDialog1.Color = System.Drawing.Color.White
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.ButtonStyle = CType(10, Infragistics.Win.UIElementButtonStyle)
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Datum"
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn1.DefaultNewRowValue = resources.GetObject("DataGridViewTextBoxColumn1.DefaultNewRowValue")
        Me.DataGridViewTextBoxColumn1.DisplayStyle = CType(10, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.DataGridViewTextBoxColumn1.HeaderText = "Datum"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewTextBoxColumn1.ToolTipText = "Datum des ersten Tages"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Was"
        Me.DataGridViewTextBoxColumn2.HeaderText = "was für ein Tag?"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Farbe"
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Transparent
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn3.HeaderText = "Termin-Farbe"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Tage"
        Me.DataGridViewTextBoxColumn4.HeaderText = "wieviel Tage"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'Feiertage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(587, 393)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.FeiertageDataGridView)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Feiertage"
        Me.Text = "Feiertage"
        CType(Me.TerminplanerDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FeiertageBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FeiertageDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TerminplanerDataSet As Termin_und_Aufgabenplaner.TerminplanerDataSet
    Friend WithEvents FeiertageBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FeiertageDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents DataGridViewTextBoxColumn1 As Infragistics.Win.UltraDataGridView.UltraCalendarComboColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
