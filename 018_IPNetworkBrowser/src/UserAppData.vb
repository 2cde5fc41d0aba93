''' <summary>
''' Sets two shared paths: AppPath to the executable's folder with any trailing separator removed,
''' and SettingsPath to a folder under LOCALAPPDATA. It falls back to APPDATA when reading
''' LOCALAPPDATA throws, as .Count does when the variable is unset, and leaves SettingsPath
''' unchanged if neither applies.
''' </summary>
Public Class UserAppData
    Public Shared AppPath As String
    Public Shared SettingsPath As String

    Public Shared Sub Main_AppPath()
        ' AppPath follows the executable's folder.
        AppPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar)
        Try
            If Environment.GetEnvironmentVariable("LOCALAPPDATA").Count > 0 Then

                SettingsPath = Environment.GetEnvironmentVariable("LOCALAPPDATA") + "\GARLAVO\NetworkEngineersToolkit"

            End If
        Catch
            Try
                If Environment.GetEnvironmentVariable("APPDATA").Count > 0 Then

                    SettingsPath = Environment.GetEnvironmentVariable("APPDATA") + "\GARLAVO\NetworkEngineersToolkit"

                End If

            Catch ex As Exception
                WriteToErrorLog(ex.Message & " Code 82e", ex.StackTrace, ex.Source, True)
            End Try
        End Try
    End Sub


End Class
