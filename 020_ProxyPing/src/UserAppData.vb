''' <summary>
''' Holds the application folder and the per-user settings folder as shared paths set by
''' Main_AppPath, which callers run before building settings file paths.
''' </summary>
Public Class UserAppData
    Public Shared AppPath As String
    Public Shared SettingsPath As String

    Public Shared Sub Main_AppPath()
        AppPath = System.AppDomain.CurrentDomain.BaseDirectory.TrimEnd(System.IO.Path.DirectorySeparatorChar)
        Try
            ' If LOCALAPPDATA is missing, .Count throws and control moves to the APPDATA fallback.
            ' If both fail, SettingsPath keeps its previous value.
            If System.Environment.GetEnvironmentVariable("LOCALAPPDATA").Count > 0 Then
                UserAppData.SettingsPath = System.Environment.GetEnvironmentVariable("LOCALAPPDATA") + "\GARLAVO\NetworkEngineersToolkit"
            End If
        Catch
            Try
                If System.Environment.GetEnvironmentVariable("APPDATA").Count > 0 Then
                    UserAppData.SettingsPath = System.Environment.GetEnvironmentVariable("APPDATA") + "\GARLAVO\NetworkEngineersToolkit"
                End If

            Catch ex As Exception
                WriteToErrorLog(ex.Message + " Code 82e", ex.StackTrace, ex.Source, True)
            End Try
        End Try


    End Sub
End Class
