''' <summary>
''' Sets two shared paths: the executable's folder and a per-user settings folder under
''' LOCALAPPDATA, or APPDATA as a fallback. Both fields stay Nothing until Main_AppPath runs.
''' </summary>
Public Class UserAppData

    Public Shared AppPath As String
    Public Shared SettingsPath As String

    Public Shared Sub Main_AppPath()

        ' This is the executable's folder, whatever the working directory at launch.
        AppPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar)

        ' Find the ApplicationData folder
        Try
            ' A missing variable returns Nothing, so Count throws and control moves to the APPDATA
            ' branch; an empty value skips assignment without falling back.
            If Environment.GetEnvironmentVariable("LOCALAPPDATA").Count > 0 Then
                SettingsPath = Environment.GetEnvironmentVariable("LOCALAPPDATA") & "\GARLAVO\NetworkEngineersToolkit"
            End If
        Catch
            Try
                If Environment.GetEnvironmentVariable("APPDATA").Count > 0 Then
                    SettingsPath = Environment.GetEnvironmentVariable("APPDATA") & "\GARLAVO\NetworkEngineersToolkit"
                End If
            Catch ex As Exception
                ' When both lookups fail, SettingsPath remains unset and only the error is logged.
                Errors.WriteToErrorLog(ex.Message & " Code 82e", ex.StackTrace, ex.Source, True)
            End Try
        End Try

    End Sub

End Class
