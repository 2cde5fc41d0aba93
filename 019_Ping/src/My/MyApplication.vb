Namespace My
    Partial Class MyApplication
        ' This code is called at application start up but before the main form is created.
        Private Sub MyApplication_Startup(ByVal sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' Runs before OnCreateMainForm, so the main form does not exist yet during this check.
            Call Verify.main(e)
        End Sub

        Private Sub MyApplication_Shutdown(sender As Object, e As EventArgs) Handles Me.Shutdown

        End Sub


        ' This code is called when an unhandled exception is thrown by the application.
        Private Sub MyApplication_UnhandledException(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            WriteToErrorLog(e.Exception.Message, e.Exception.StackTrace, e.Exception.Source, True)
            ' Keeps the program running after the error is logged; without this the runtime ends
            ' the application once this handler returns.
            e.ExitApplication = False
        End Sub
    End Class
End Namespace
