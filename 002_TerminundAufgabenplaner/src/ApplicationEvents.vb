Namespace My

    Partial Friend Class MyApplication

        ' "Terminplaner.exe Pfad\Terminplaner.ri11" öffnet diese Datenbank (MeldStart_Geladen liest HatDatenbank), mit vollem
        ' Pfad, denn die Reparatur legt ihre Dateien in dessen Ordner (bei "Terminplaner.ri11" allein sonst "\...": ins Wurzelverzeichnis).
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            If e.CommandLine.Count > 0 Then Deklar.HatDatenbank = IO.Path.GetFullPath(e.CommandLine(0))
        End Sub

    End Class

End Namespace
