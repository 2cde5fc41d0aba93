Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' Settings path, first-run files and the database connection string, before the main form opens.
            mainModule.Load()
        End Sub

    End Class

End Namespace
