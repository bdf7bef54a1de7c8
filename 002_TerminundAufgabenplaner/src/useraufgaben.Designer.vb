<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class useraufgaben
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(useraufgaben))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Aufgaben", -1)
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Date", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Notiz")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Owner")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Alles")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Erledigt")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripStandard = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripwichtig = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripinArbeit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripNEU = New System.Windows.Forms.ToolStripButton()
        Me.UltraOwner1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.AufgabenBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TerminplanerDataSet = New Termin_und_Aufgabenplaner.TerminplanerDataSet()
        Me.AufgabenTableAdapter = New Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters.AufgabenTableAdapter()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.UltraOwner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AufgabenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TerminplanerDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStandard, Me.ToolStripwichtig, Me.ToolStripinArbeit, Me.ToolStripSeparator1, Me.ToolStripNEU})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(458, 25)
        Me.ToolStrip1.TabIndex = 21
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripStandard
        '
        Me.ToolStripStandard.Image = CType(resources.GetObject("ToolStripStandard.Image"), System.Drawing.Image)
        Me.ToolStripStandard.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripStandard.Name = "ToolStripStandard"
        Me.ToolStripStandard.Size = New System.Drawing.Size(74, 22)
        Me.ToolStripStandard.Text = "Standard"
        '
        'ToolStripwichtig
        '
        Me.ToolStripwichtig.Image = CType(resources.GetObject("ToolStripwichtig.Image"), System.Drawing.Image)
        Me.ToolStripwichtig.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripwichtig.Name = "ToolStripwichtig"
        Me.ToolStripwichtig.Size = New System.Drawing.Size(97, 22)
        Me.ToolStripwichtig.Text = "ganz wichtig!"
        '
        'ToolStripinArbeit
        '
        Me.ToolStripinArbeit.Image = CType(resources.GetObject("ToolStripinArbeit.Image"), System.Drawing.Image)
        Me.ToolStripinArbeit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripinArbeit.Name = "ToolStripinArbeit"
        Me.ToolStripinArbeit.Size = New System.Drawing.Size(87, 22)
        Me.ToolStripinArbeit.Text = "ist in Arbeit"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripNEU
        '
        Me.ToolStripNEU.Image = CType(resources.GetObject("ToolStripNEU.Image"), System.Drawing.Image)
        Me.ToolStripNEU.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripNEU.Name = "ToolStripNEU"
        Me.ToolStripNEU.Size = New System.Drawing.Size(101, 22)
        Me.ToolStripNEU.Text = "neue Aufgabe"
        '
        'UltraOwner1
        '
        Me.UltraOwner1.DataSource = Me.AufgabenBindingSource
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BackColor2 = System.Drawing.SystemColors.Window
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraOwner1.DisplayLayout.Appearance = Appearance1
        UltraGridBand7.ColHeaderLines = 2
        UltraGridColumn14.Header.Editor = Nothing
        UltraGridColumn14.Header.VisiblePosition = 0
        UltraGridColumn14.Hidden = True
        UltraGridColumn15.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Appearance2.TextHAlignAsString = "Center"
        UltraGridColumn15.Header.Appearance = Appearance2
        UltraGridColumn15.Header.Caption = "Datum"
        UltraGridColumn15.Header.Editor = Nothing
        UltraGridColumn15.Header.VisiblePosition = 1
        UltraGridColumn15.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownCalendar
        UltraGridColumn15.Width = 98
        UltraGridColumn16.Header.Editor = Nothing
        UltraGridColumn16.Header.VisiblePosition = 2
        UltraGridColumn16.Width = 290
        UltraGridColumn17.Header.Editor = Nothing
        UltraGridColumn17.Header.VisiblePosition = 3
        UltraGridColumn17.Hidden = True
        UltraGridColumn18.Header.Editor = Nothing
        UltraGridColumn18.Header.VisiblePosition = 4
        UltraGridColumn18.Hidden = True
        UltraGridColumn19.Header.Editor = Nothing
        UltraGridColumn19.Header.VisiblePosition = 5
        UltraGridColumn19.Width = 50
        UltraGridBand7.Columns.AddRange(New Object() {UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19})
        UltraGridBand7.GroupHeadersVisible = False
        Appearance3.FontData.Name = "Arial"
        Appearance3.FontData.SizeInPoints = 12.0!
        Appearance3.TextHAlignAsString = "Center"
        UltraGridBand7.Header.Appearance = Appearance3
        UltraGridBand7.Header.Editor = Nothing
        UltraGridBand7.HeaderVisible = True
        UltraGridBand7.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridBand7.Override.DefaultRowHeight = 40
        UltraGridBand7.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.UltraOwner1.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.UltraOwner1.DisplayLayout.InterBandSpacing = 10
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.UltraOwner1.DisplayLayout.Override.CardAreaAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.UltraOwner1.DisplayLayout.Override.HeaderAppearance = Appearance5
        Appearance6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.UltraOwner1.DisplayLayout.Override.RowAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraOwner1.DisplayLayout.Override.RowSelectorAppearance = Appearance7
        Me.UltraOwner1.DisplayLayout.Override.RowSelectorWidth = 12
        Me.UltraOwner1.DisplayLayout.Override.RowSpacingBefore = 2
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.ForeColor = System.Drawing.Color.Black
        Me.UltraOwner1.DisplayLayout.Override.SelectedRowAppearance = Appearance8
        Me.UltraOwner1.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UltraOwner1.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.UltraOwner1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraOwner1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraOwner1.Location = New System.Drawing.Point(0, 25)
        Me.UltraOwner1.Name = "UltraOwner1"
        Me.UltraOwner1.Size = New System.Drawing.Size(458, 462)
        Me.UltraOwner1.TabIndex = 23
        '
        'AufgabenBindingSource
        '
        Me.AufgabenBindingSource.DataMember = "Aufgaben"
        Me.AufgabenBindingSource.DataSource = Me.TerminplanerDataSet
        '
        'TerminplanerDataSet
        '
        Me.TerminplanerDataSet.DataSetName = "TerminplanerDataSet"
        Me.TerminplanerDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'AufgabenTableAdapter
        '
        Me.AufgabenTableAdapter.ClearBeforeFill = True
        '
        'useraufgaben
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UltraOwner1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "useraufgaben"
        Me.Size = New System.Drawing.Size(458, 487)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.UltraOwner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AufgabenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TerminplanerDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripStandard As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripwichtig As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripinArbeit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripNEU As System.Windows.Forms.ToolStripButton
    Friend WithEvents UltraOwner1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents AufgabenBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TerminplanerDataSet As Termin_und_Aufgabenplaner.TerminplanerDataSet
    Friend WithEvents AufgabenTableAdapter As Termin_und_Aufgabenplaner.TerminplanerDataSetTableAdapters.AufgabenTableAdapter


End Class
