Namespace My

    Partial Friend Class MyApplication

        ' Runs before the main form is created: the launch check, which then runs mainModule.Load.
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Verify.main(e)
        End Sub

    End Class

End Namespace
