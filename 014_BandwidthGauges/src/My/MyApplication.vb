' Wires the application lifecycle events: startup hands off to Verify.main for the database
' checks, and unhandled exceptions are logged and shown rather than ending the program.
Imports Microsoft.VisualBasic.ApplicationServices

Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shutdown

        End Sub

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As StartupEventArgs) Handles Me.Startup
            Verify.main(e)
        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs) Handles Me.UnhandledException
            Errors.WriteToErrorLog(e.Exception.Message, e.Exception.StackTrace, e.Exception.Source, True)
            ' Keeps the application running after the error is logged and shown; leaving it True
            ' would close the program.
            e.ExitApplication = False
        End Sub

    End Class

End Namespace
