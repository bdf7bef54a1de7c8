<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyAufgaben
    Inherits DevExpress.XtraEditors.XtraUserControl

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
        Me.TerminplanerDataSet = New Termin_und_Aufgabenplaner.TerminplanerDataSet()
        Me.AufgabenBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AufgabenGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridAufgaben = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colNotiz = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.colErledigt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAufgabenTyp = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.TerminplanerDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AufgabenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AufgabenGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAufgaben, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TerminplanerDataSet
        '
        Me.TerminplanerDataSet.DataSetName = "TerminplanerDataSet"
        Me.TerminplanerDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'AufgabenBindingSource
        '
        Me.AufgabenBindingSource.DataMember = "Aufgaben"
        Me.AufgabenBindingSource.DataSource = Me.TerminplanerDataSet
        '
        'AufgabenGridControl
        '
        Me.AufgabenGridControl.DataSource = Me.AufgabenBindingSource
        Me.AufgabenGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AufgabenGridControl.Location = New System.Drawing.Point(0, 0)
        Me.AufgabenGridControl.MainView = Me.GridAufgaben
        Me.AufgabenGridControl.Name = "AufgabenGridControl"
        Me.AufgabenGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.RepositoryItemMemoEdit1})
        Me.AufgabenGridControl.Size = New System.Drawing.Size(460, 574)
        Me.AufgabenGridControl.TabIndex = 1
        Me.AufgabenGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridAufgaben})
        '
        'GridAufgaben
        '
        Me.GridAufgaben.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.Red
        Me.GridAufgaben.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridAufgaben.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridAufgaben.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridAufgaben.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GridAufgaben.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridAufgaben.Appearance.FocusedRow.Options.UseFont = True
        Me.GridAufgaben.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridAufgaben.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridAufgaben.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridAufgaben.Appearance.ViewCaption.BackColor = System.Drawing.Color.Red
        Me.GridAufgaben.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.GridAufgaben.Appearance.ViewCaption.Options.UseBackColor = True
        Me.GridAufgaben.Appearance.ViewCaption.Options.UseFont = True
        Me.GridAufgaben.ColumnPanelRowHeight = 30
        Me.GridAufgaben.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDatum, Me.colNotiz, Me.colErledigt, Me.colAufgabenTyp})
        Me.GridAufgaben.GridControl = Me.AufgabenGridControl
        Me.GridAufgaben.Name = "GridAufgaben"
        Me.GridAufgaben.NewItemRowText = "neue Aufgabe"
        Me.GridAufgaben.OptionsFilter.AllowFilterEditor = False
        Me.GridAufgaben.OptionsFilter.AllowMRUFilterList = False
        Me.GridAufgaben.OptionsView.RowAutoHeight = True
        Me.GridAufgaben.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.GridAufgaben.OptionsView.ShowGroupPanel = False
        Me.GridAufgaben.OptionsView.ShowViewCaption = True
        Me.GridAufgaben.PaintStyleName = "Office2003"
        Me.GridAufgaben.RowSeparatorHeight = 4
        Me.GridAufgaben.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colDatum, DevExpress.Data.ColumnSortOrder.Descending)})
        Me.GridAufgaben.ViewCaption = "Test"
        Me.GridAufgaben.ViewCaptionHeight = 50
        '
        'colDatum
        '
        Me.colDatum.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.colDatum.AppearanceCell.Options.UseFont = True
        Me.colDatum.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.colDatum.AppearanceHeader.Options.UseFont = True
        Me.colDatum.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colDatum.FieldName = "Datum"
        Me.colDatum.Name = "colDatum"
        Me.colDatum.OptionsFilter.AllowAutoFilter = False
        Me.colDatum.OptionsFilter.AllowFilter = False
        Me.colDatum.OptionsFilter.AllowInHeaderSearch = DevExpress.Utils.DefaultBoolean.[False]
        Me.colDatum.OptionsFilter.FilterBySortField = DevExpress.Utils.DefaultBoolean.[False]
        Me.colDatum.Visible = True
        Me.colDatum.VisibleIndex = 0
        Me.colDatum.Width = 78
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'colNotiz
        '
        Me.colNotiz.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.colNotiz.AppearanceCell.Options.UseFont = True
        Me.colNotiz.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.colNotiz.AppearanceHeader.Options.UseFont = True
        Me.colNotiz.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colNotiz.FieldName = "Notiz"
        Me.colNotiz.Name = "colNotiz"
        Me.colNotiz.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colNotiz.OptionsFilter.AllowAutoFilter = False
        Me.colNotiz.OptionsFilter.AllowFilter = False
        Me.colNotiz.OptionsFilter.FilterBySortField = DevExpress.Utils.DefaultBoolean.[True]
        Me.colNotiz.Visible = True
        Me.colNotiz.VisibleIndex = 1
        Me.colNotiz.Width = 244
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'colErledigt
        '
        Me.colErledigt.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.colErledigt.AppearanceCell.Options.UseFont = True
        Me.colErledigt.AppearanceCell.Options.UseTextOptions = True
        Me.colErledigt.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colErledigt.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.colErledigt.AppearanceHeader.Options.UseFont = True
        Me.colErledigt.AppearanceHeader.Options.UseTextOptions = True
        Me.colErledigt.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colErledigt.FieldName = "Erledigt"
        Me.colErledigt.Name = "colErledigt"
        Me.colErledigt.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colErledigt.OptionsFilter.AllowAutoFilter = False
        Me.colErledigt.OptionsFilter.AllowFilter = False
        Me.colErledigt.OptionsFilter.FilterBySortField = DevExpress.Utils.DefaultBoolean.[False]
        Me.colErledigt.OptionsFilter.ShowBlanksFilterItems = DevExpress.Utils.DefaultBoolean.[False]
        Me.colErledigt.Visible = True
        Me.colErledigt.VisibleIndex = 2
        Me.colErledigt.Width = 54
        '
        'colAufgabenTyp
        '
        Me.colAufgabenTyp.FieldName = "AufgabenTyp"
        Me.colAufgabenTyp.Name = "colAufgabenTyp"
        Me.colAufgabenTyp.Width = 20
        '
        'MyAufgaben
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.AufgabenGridControl)
        Me.Name = "MyAufgaben"
        Me.Size = New System.Drawing.Size(460, 574)
        CType(Me.TerminplanerDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AufgabenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AufgabenGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAufgaben, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TerminplanerDataSet As Termin_und_Aufgabenplaner.TerminplanerDataSet
    Friend WithEvents AufgabenBindingSource As BindingSource
    Friend WithEvents AufgabenBindingNavigator As BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As ToolStripSeparator
    Friend WithEvents AufgabenBindingNavigatorSaveItem As ToolStripButton
    Friend WithEvents AufgabenGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridAufgaben As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colDatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents colNotiz As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colErledigt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents colAufgabenTyp As DevExpress.XtraGrid.Columns.GridColumn
End Class
