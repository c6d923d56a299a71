Namespace My
    ' Startup: Ereignisse der Anwendung (Startup, UnhandledException).
    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' Mono's application framework does not raise UnhandledException for exceptions in
            ' event handlers; they arrive as Application.ThreadException.
            AddHandler Windows.Forms.Application.ThreadException, Sub(s, a) MyApplication_UnhandledException(s, New ApplicationServices.UnhandledExceptionEventArgs(True, a.Exception))
            ' [STARTUP] in Events.ini: "sobald VocTrainor geöffnet wird".
            EventAuslösen("startup")
        End Sub

        Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            Dim Dialog As New Fehler With {.g = e.Exception.Message, .Fehlerbericht = e.Exception.ToString}
            Dialog.ShowDialog()
            e.ExitApplication = Dialog.Beenden
            If Dialog.Beenden Then End
        End Sub
    End Class
End Namespace
