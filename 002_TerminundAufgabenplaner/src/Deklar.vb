''' <summary>
''' Holds program-wide state that every form reads and writes, with no locking: the database path,
''' license and login flags, sync and view settings, and the update and help addresses. The archive
''' routine refuses to run while Lizenz is False and builds its archive and compaction paths from
''' DatenbankPfad, so DatenbankPfad must be set before then, since it starts as Nothing. Provider is
''' only a connection-string prefix, and a database file path must be appended to it. The update
''' fields take the sixth character of the product version, so a version string shorter than six
''' characters makes initialization fail.
''' </summary>
Module Deklar

    Public Provider As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source="
    Public Hilfepfad As String = "http://www.planer-updates.example/cms/front_content.php?idart=10&lang=1"
    Public appData As String
    Public UpdateString As String = "http://www.planer-updates.example/cms/update/terminplaner2023/" & Application.ProductVersion.Substring(5, 1) & "update.html"
    Public DownloadPfad As String = "http://www.planer-updates.example/cms/update/terminplaner2023/Terminplaner110" & Application.ProductVersion.Substring(5, 1) & ".exe"
    Public UdateFile As String = "/Terminplaner110" & Application.ProductVersion.Substring(5, 1) & ".exe"

    Public appdataPfad As String = "\" & "-DorneRio- Software" & "\Terminplaner2023\"

    Public DatenbankPfad As String = Nothing
    Public HatDatenbank As String = Nothing
    Public SynTime As Integer = 30000
    Public Lizenz As Boolean = False
    Public updateprüfen As Boolean = True
    Public IchLadeNoch As Boolean = False
    Public KalenderTitel As String = String.Empty
    Public formschliessen As Boolean = True
    Public APP_REGISTRY_PATH As String = "Software\DorneRio\Terminplaner 11.0"
    Public mitGoogleverbunden As Boolean = False
    Public Intervall As String
    Public _EinstellungenInfo As EinstellungenInfo = Nothing
    Public _Benutzer As String
    Public _Passwort As String
    Public _ichbinAngemeldet As Boolean = False
    Public UserzahlDay As Integer = 4
    Public UserzahlWorkWeek As Integer = 3
    Public UserzahlWeek As Integer = 3
    Public UserzahlMonat As Integer = 2
    Public EinstellungenRow As TerminplanerDataSet.EinstellungenRow
    Public m_EditTyp As Integer
    Public Nummer As String = Nothing
    Public GoogleJaNein As Boolean = False
    Public SQLJa As Boolean = False
    Public Anmeldung As Boolean = False
    Public Zeitlinie As Boolean = False
    Public GoogleBenutzer As String
    Public MySQLorSQL As Boolean = False
    Public Property WorkDays As DevExpress.XtraScheduler.WeekDays
    Public sPath As String
    Public Optio As frmSQL
    Public ActiveAufgabe As String

End Module
