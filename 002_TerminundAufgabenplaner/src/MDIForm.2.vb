' Part of the ribbon MDI main form: it builds four icons from resource bitmaps, runs the designer
' setup in the constructor, and on disposal frees the designer's component container before the
' base form cleans up.
Imports System.ComponentModel
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Util.Store
Imports Intro_modul
Imports Google.Apis.Upload
Imports DevExpress.Utils.Html.Internal
Imports Google.Apis.Services

Partial Public Class MDIForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Wird vom Windows Form-Designer benötigt.

    'Sonstige Vaiablen
    Private ReadOnly icoActiv As Icon = Icon.FromHandle(My.Resources.aktiv.GetHicon())
    ''' <summary>
    ''' Like the field above, each icon is made once per form instance from a resource bitmap's icon
    ''' handle.
    ''' </summary>
    Private ReadOnly icoinActiv As Icon = Icon.FromHandle(My.Resources.inaktiv.GetHicon())
    Private ReadOnly icoSyn As Icon = Icon.FromHandle(My.Resources.synchronisiere.GetHicon())
    Private ReadOnly icoFehler As Icon = Icon.FromHandle(My.Resources.WarningHS.GetHicon())

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, and only if the container
        ' exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
