Namespace My

    'HINWEIS: Diese Datei wird automatisch generiert. Die Einstellungen des Anwendungsframeworks:
    'MDIForm ist das Hauptformular, die Standardinstanz, die alle anderen Klassen als MDIForm.X erreichen.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Termin_und_Aufgabenplaner.MDIForm
        End Sub
    End Class

End Namespace
