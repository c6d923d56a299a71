Namespace My
    ' Startup: Ereignisse der Anwendung (Startup, UnhandledException).
    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' [STARTUP] in Events.ini: "sobald VocTrainor geöffnet wird".
            EventAuslösen("startup")
        End Sub

        Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            Dim Dialog As New Fehler With {.g = e.Exception.Message, .Fehlerbericht = e.Exception.ToString}
            Dialog.ShowDialog()
            e.ExitApplication = Dialog.Beenden
        End Sub
    End Class
End Namespace
