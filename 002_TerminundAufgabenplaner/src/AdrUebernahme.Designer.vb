<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdrUebernahme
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
        Me.components = New System.ComponentModel.Container()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.AdressenBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TerminplanerDataSet = New Termin_und_Aufgabenplaner.TerminplanerDataSet()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colKDNR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBemerkung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAnrede = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFirma = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVorname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNachname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStrasse = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPLZOrt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOrt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTelefonZentrale = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTelefonDurchwahl = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMobil = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEMail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKontonummer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBank = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAnlagedatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWWWAdresse = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRubrik = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonOK = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdressenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TerminplanerDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.AdressenBindingSource
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(800, 293)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'AdressenBindingSource
        '
        Me.AdressenBindingSource.DataMember = "Adressen"
        Me.AdressenBindingSource.DataSource = Me.TerminplanerDataSet
        '
        'TerminplanerDataSet
        '
        Me.TerminplanerDataSet.DataSetName = "TerminplanerDataSet"
        Me.TerminplanerDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colKDNR, Me.colID, Me.colBemerkung, Me.colAnrede, Me.colFirma, Me.colVorname, Me.colNachname, Me.colStrasse, Me.colPLZOrt, Me.colOrt, Me.colTelefonZentrale, Me.colTelefonDurchwahl, Me.colMobil, Me.colEMail, Me.colKontonummer, Me.colBank, Me.colAnlagedatum, Me.colWWWAdresse, Me.colRubrik})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsFind.AlwaysVisible = True
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colKDNR
        '
        Me.colKDNR.FieldName = "KDNR"
        Me.colKDNR.Name = "colKDNR"
        Me.colKDNR.Visible = True
        Me.colKDNR.VisibleIndex = 7
        Me.colKDNR.Width = 100
        '
        'colID
        '
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        '
        'colBemerkung
        '
        Me.colBemerkung.FieldName = "Bemerkung"
        Me.colBemerkung.Name = "colBemerkung"
        '
        'colAnrede
        '
        Me.colAnrede.FieldName = "Anrede"
        Me.colAnrede.Name = "colAnrede"
        Me.colAnrede.Visible = True
        Me.colAnrede.VisibleIndex = 0
        '
        'colFirma
        '
        Me.colFirma.FieldName = "Firma"
        Me.colFirma.Name = "colFirma"
        Me.colFirma.Visible = True
        Me.colFirma.VisibleIndex = 1
        Me.colFirma.Width = 97
        '
        'colVorname
        '
        Me.colVorname.FieldName = "Vorname"
        Me.colVorname.Name = "colVorname"
        Me.colVorname.Visible = True
        Me.colVorname.VisibleIndex = 2
        Me.colVorname.Width = 97
        '
        'colNachname
        '
        Me.colNachname.FieldName = "Nachname"
        Me.colNachname.Name = "colNachname"
        Me.colNachname.Visible = True
        Me.colNachname.VisibleIndex = 3
        Me.colNachname.Width = 97
        '
        'colStrasse
        '
        Me.colStrasse.FieldName = "Strasse"
        Me.colStrasse.Name = "colStrasse"
        Me.colStrasse.Visible = True
        Me.colStrasse.VisibleIndex = 4
        Me.colStrasse.Width = 97
        '
        'colPLZOrt
        '
        Me.colPLZOrt.FieldName = "PLZOrt"
        Me.colPLZOrt.Name = "colPLZOrt"
        Me.colPLZOrt.Visible = True
        Me.colPLZOrt.VisibleIndex = 5
        Me.colPLZOrt.Width = 67
        '
        'colOrt
        '
        Me.colOrt.FieldName = "Ort"
        Me.colOrt.Name = "colOrt"
        Me.colOrt.Visible = True
        Me.colOrt.VisibleIndex = 6
        Me.colOrt.Width = 145
        '
        'colTelefonZentrale
        '
        Me.colTelefonZentrale.FieldName = "TelefonZentrale"
        Me.colTelefonZentrale.Name = "colTelefonZentrale"
        '
        'colTelefonDurchwahl
        '
        Me.colTelefonDurchwahl.FieldName = "TelefonDurchwahl"
        Me.colTelefonDurchwahl.Name = "colTelefonDurchwahl"
        '
        'colMobil
        '
        Me.colMobil.FieldName = "Mobil"
        Me.colMobil.Name = "colMobil"
        '
        'colEMail
        '
        Me.colEMail.FieldName = "EMail"
        Me.colEMail.Name = "colEMail"
        '
        'colKontonummer
        '
        Me.colKontonummer.FieldName = "Kontonummer"
        Me.colKontonummer.Name = "colKontonummer"
        '
        'colBank
        '
        Me.colBank.FieldName = "Bank"
        Me.colBank.Name = "colBank"
        '
        'colAnlagedatum
        '
        Me.colAnlagedatum.FieldName = "Anlagedatum"
        Me.colAnlagedatum.Name = "colAnlagedatum"
        '
        'colWWWAdresse
        '
        Me.colWWWAdresse.FieldName = "WWWAdresse"
        Me.colWWWAdresse.Name = "colWWWAdresse"
        '
        'colRubrik
        '
        Me.colRubrik.FieldName = "Rubrik"
        Me.colRubrik.Name = "colRubrik"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.ButtonCancel)
        Me.PanelControl1.Controls.Add(Me.ButtonOK)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 242)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(800, 51)
        Me.PanelControl1.TabIndex = 1
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(550, 16)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(238, 23)
        Me.ButtonCancel.TabIndex = 1
        Me.ButtonCancel.Text = "abbrechen und schließen"
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(12, 16)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(242, 23)
        Me.ButtonOK.TabIndex = 0
        Me.ButtonOK.Text = "markierte Adresse übernehmen"
        '
        'AdrUebernahme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 293)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "AdrUebernahme"
        Me.Text = "Adresse auswählen zur Übernahme in den Termin"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdressenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TerminplanerDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TerminplanerDataSet As TerminplanerDataSet
    Friend WithEvents AdressenBindingSource As BindingSource
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBemerkung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAnrede As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFirma As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVorname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNachname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStrasse As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPLZOrt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOrt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTelefonZentrale As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTelefonDurchwahl As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMobil As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEMail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKontonummer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBank As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAnlagedatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWWWAdresse As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRubrik As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKDNR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ButtonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonOK As DevExpress.XtraEditors.SimpleButton
End Class
