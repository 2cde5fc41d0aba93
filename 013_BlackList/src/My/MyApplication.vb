Namespace My
    Partial Class MyApplication
        ' Runs before the main form is created: the launch check, which then loads the settings.
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Call Verify.main(e)
        End Sub
    End Class
End Namespace
