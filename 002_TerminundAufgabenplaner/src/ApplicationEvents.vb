Namespace My

    Partial Friend Class MyApplication

        ' "Terminplaner.exe Pfad\Terminplaner.ri11" öffnet diese Datenbank (MeldStart_Geladen liest HatDatenbank).
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            If e.CommandLine.Count > 0 Then Deklar.HatDatenbank = e.CommandLine(0)
        End Sub

    End Class

End Namespace
