Imports DevExpress.XtraBars
Imports DevExpress.XtraScheduler.PdfExport
Partial Class MDIForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents NavbarUrlaub As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents SchedulerDataStorage1 As DevExpress.XtraScheduler.SchedulerDataStorage
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewImageColumn1 As DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn2 As DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewImageColumn2 As DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents TreeListTeilnehmer As DevExpress.XtraTreeList.TreeList
    Friend WithEvents Person As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn2 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListTerminarten As DevExpress.XtraTreeList.TreeList
    Friend WithEvents Terminarten As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents Farbe As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents RepositoryItemDuration1 As DevExpress.XtraScheduler.UI.RepositoryItemDuration
    Friend WithEvents SchedulerBarController1 As DevExpress.XtraScheduler.UI.SchedulerBarController
    Friend WithEvents RepositoryItemBenutzer As DevExpress.XtraScheduler.UI.RepositoryItemAppointmentResource
    Friend WithEvents AppointmentResourceSuchen As DevExpress.XtraScheduler.UI.RepositoryItemAppointmentResource
    Friend WithEvents RepositoryItemSearchControl1 As DevExpress.XtraEditors.Repository.RepositoryItemSearchControl
    Friend WithEvents RepositoryItemAppointmentResource3 As DevExpress.XtraScheduler.UI.RepositoryItemAppointmentResource
    Friend WithEvents RepositoryItemSearchControl2 As DevExpress.XtraEditors.Repository.RepositoryItemSearchControl
    Friend WithEvents RepositoryItemSearchControl3 As DevExpress.XtraEditors.Repository.RepositoryItemSearchControl
    Friend WithEvents RibbonEinstellungen As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents NavBarGroupControlContainer1 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents CheckBoxErledigt As CheckBox
    Friend WithEvents TabControlKalender As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TabTermine As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabAufgaben As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabAdressen As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabTools As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TableLayoutPanelADR As TableLayoutPanel
    Friend WithEvents GroupControlAdresse As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Linkwww As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LinkMail As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents GridAdressen As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKDNR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRubrik As DevExpress.XtraGrid.Columns.GridColumn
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
    Friend WithEvents colBemerkung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWWWAdresse As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TextBoxIBAN As TextBox
End Class
