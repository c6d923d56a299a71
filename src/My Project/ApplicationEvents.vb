Namespace My
    ' Startup: Ereignisse der Anwendung (Startup, UnhandledException).
    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' My.Application is per thread: read My.Settings here first, so that its auto-save joins
            ' this application's Shutdown and not a worker thread's (Form1's BackgroundWorker).
            Dim Einstellungen = My.Settings
            ' Mono's application framework does not raise UnhandledException for exceptions in
            ' event handlers; they arrive as Application.ThreadException.
            AddHandler Windows.Forms.Application.ThreadException, Sub(s, a) MyApplication_UnhandledException(s, New ApplicationServices.UnhandledExceptionEventArgs(True, a.Exception))
            ' [STARTUP] in Events.ini: "sobald VocTrainor geöffnet wird"; then the event of the day, e.g. [15.12.].
            EventAuslösen("startup")
            EventAuslösen(Now.Day & "." & Now.Month & ".")
        End Sub

        Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            Dim Dialog As New Fehler With {.Fehlermeldung = e.Exception.Message, .Fehlerbericht = e.Exception.ToString}
            Dialog.ShowDialog()
            e.ExitApplication = Dialog.Beenden
            If Dialog.Beenden Then End
        End Sub
    End Class
End Namespace
