' Declares the fields of the main ribbon window. These include ribbon groups, bar buttons,
' repository editors, grid columns, a splitter, a stack panel and a web browser. It also holds the
' typed dataset, table adapters and binding sources for appointments and tasks, and the Google
' Calendar authorization and service objects. Because the class is partial and the controls are
' declared WithEvents, event handlers in any other part of MDIForm can attach to these controls
' with Handles clauses.
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Calendar.v3

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MDIForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Erforderlich für den Windows Form-Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in other parts of this partial class subscribe to these items'
    ''' events with Handles clauses. Renaming a field breaks every Handles clause that names it.
    ''' </summary>
    Friend WithEvents RibbonPageGroup14 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonSQL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup15 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BemerkungTextBox As TextBox
    Friend WithEvents RepositoryItemSearchLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents RepositoryItemSearchLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarEditItem2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemSearchControl4 As DevExpress.XtraEditors.Repository.RepositoryItemSearchControl
    Friend WithEvents RibbonPageGroup16 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarCheckPool As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' The binding source sits between the tasks table adapter's data and the bound controls, so
    ''' position and edits are tracked in one place.
    ''' </summary>
    Friend WithEvents AufgabenBindingSource As BindingSource
    Friend WithEvents AufgabenTableAdapter As TerminplanerDataSetTableAdapters.AufgabenTableAdapter
    Friend WithEvents RepositoryItemDuration3 As DevExpress.XtraScheduler.UI.RepositoryItemDuration
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RibbonPageGroup12 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup17 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RepositoryItemSearchControl5 As DevExpress.XtraEditors.Repository.RepositoryItemSearchControl
    ''' <summary>
    ''' This typed dataset instance is the container that table adapters such as
    ''' TermineTableAdapter1 fill with rows.
    ''' </summary>
    Friend WithEvents TerminplanerDataSet1 As TerminplanerDataSet
    Friend WithEvents TermineTableAdapter1 As TerminplanerDataSetTableAdapters.TermineTableAdapter
    Friend WithEvents SplitterControl1 As DevExpress.XtraEditors.SplitterControl
    Friend WithEvents colBetreff1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFirma2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStrasse2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOrt2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTelefon1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInfo1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarCheckSuchen As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StackPanelAufgaben As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents BarButtonAufgabenStand As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonAufgabenWichtig As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonAufgabenArbeit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonAufgabenNeu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroupAufgL As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonAufgabeLoesch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents WebBrowser1 As WebBrowser
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents RibbonPageGroup11 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonKategorie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Termine1BindingSource As BindingSource
    Friend WithEvents Termine1TableAdapter As TerminplanerDataSetTableAdapters.Termine1TableAdapter
    ''' <summary>
    ''' A typed-dataset TableAdapterManager can save pending changes from several table adapters in
    ''' one UpdateAll call, ordering the inserts, updates and deletes across related tables.
    ''' </summary>
    Friend WithEvents TableAdapterManager As TerminplanerDataSetTableAdapters.TableAdapterManager

    ''' <summary>
    ''' The OAuth2 user credential carries the access and refresh tokens, and a Calendar v3 service
    ''' can use it to authorize its requests.
    ''' </summary>
    Private credential As UserCredential
    ''' <summary>
    ''' The service is Friend rather than Private, so other classes in the same assembly can issue
    ''' calendar requests through it.
    ''' </summary>
    Friend service As CalendarService
    Private UserK As UserKalender
    Private UserT As UserTeilnehmer
    Private UserD As UserDesign
    Private UserA As UserAlarm
    Private myGoogle As frmGoogle

    Public Alarm As String

    ''' <summary>
    ''' This binds to the Win32 SetProcessWorkingSetSize function in kernel32.dll. It sets the
    ''' minimum and maximum working-set sizes of the process given by the handle and returns zero on
    ''' failure.
    ''' </summary>
    Private Declare Function SetProcessWorkingSetSize Lib "kernel32.dll" (ByVal process As IntPtr, ByVal minimumWorkingSetSize As Integer, ByVal maximumWorkingSetSize As Integer) As Integer

End Class
