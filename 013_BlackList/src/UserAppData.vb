Public Class UserAppData

    ' Replace the hard coded variables so we can go portal and keep all downloads and runs within the proper app
    Public Shared AppPath As String
    Public Shared SettingsPath As String

    Public Shared Sub Main_AppPath()
        ' Follows the executable's folder, not the working directory at launch.
        AppPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar)
        Try
            ' An unset variable gives Nothing and Count then throws, so the Catch falls back to
            ' APPDATA.
            If Environment.GetEnvironmentVariable("LOCALAPPDATA").Count > 0 Then
                SettingsPath = Environment.GetEnvironmentVariable("LOCALAPPDATA") & "\GARLAVO\NetworkEngineersToolkit"
            End If
        Catch err1 As Exception
            Try
                If Environment.GetEnvironmentVariable("APPDATA").Count > 0 Then
                    SettingsPath = Environment.GetEnvironmentVariable("APPDATA") & "\GARLAVO\NetworkEngineersToolkit"
                End If
            Catch err As Exception
                ' If both variables fail, SettingsPath stays unset.
                WriteToErrorLog(err.Message & " Code 82e", err.StackTrace, err.Source, True)
            End Try
        End Try

    End Sub

End Class
