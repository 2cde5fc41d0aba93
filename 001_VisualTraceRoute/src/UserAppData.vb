''' <summary>
''' Works out two shared folder paths. AppPath is the executable's base directory without a trailing
''' separator. SettingsPath is a toolkit folder under LOCALAPPDATA, or under APPDATA if reading
''' LOCALAPPDATA throws. Both stay unset until Main_AppPath runs.
''' </summary>
Public Class UserAppData
    Public Shared AppPath As String
    Public Shared SettingsPath As String
    Public Shared Sub Main_AppPath()
        AppPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar)
        Try

            If Environment.GetEnvironmentVariable("LOCALAPPDATA").Count > 0 Then SettingsPath = Environment.GetEnvironmentVariable("LOCALAPPDATA") & "\GARLAVO\NetworkEngineersToolkit"
        Catch

            Try

                If Environment.GetEnvironmentVariable("APPDATA").Count > 0 Then SettingsPath = Environment.GetEnvironmentVariable("APPDATA") & "\GARLAVO\NetworkEngineersToolkit"
            Catch ex As Exception
                WriteToErrorLog(ex.Message & " Code 82e", ex.StackTrace, ex.Source, True)


            End Try
        End Try
    End Sub

End Class
