' Startup passes its arguments to Verify.main before the main form is created, and any unhandled
' exception is written to the error log instead of ending the program.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shutdown

        End Sub

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            SNMP_Security_Settings.Verify.main(e)
        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            SNMP_Security_Settings.Errors.WriteToErrorLog(e.Exception.Message, e.Exception.StackTrace, e.Exception.Source, True)
            ' Setting this to False keeps the application running after the error is logged,
            ' rather than letting the framework close it.
            e.ExitApplication = False
        End Sub

    End Class

End Namespace
