''' <summary>
''' Sets the shared AppPath to the program's base directory without a trailing separator, and
''' SettingsPath to a fixed subfolder of LOCALAPPDATA. APPDATA is tried only if the LOCALAPPDATA
''' lookup throws, for example when the variable is missing. If both fail, the error is logged and
''' SettingsPath keeps its earlier value.
''' </summary>
Public Class UserAppData
    Public Shared AppPath As String, SettingsPath As String
    Public Shared Sub Main_AppPath()
        AppPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar)
        Try
            If Environment.GetEnvironmentVariable("LOCALAPPDATA").Count > 0 Then
                SettingsPath = Environment.GetEnvironmentVariable("LOCALAPPDATA") & "\GARLAVO\NetworkEngineersToolkit"
            End If
        Catch ex As Exception
            Try
                If Environment.GetEnvironmentVariable("APPDATA").Count > 0 Then
                    SettingsPath = Environment.GetEnvironmentVariable("APPDATA") & "\GARLAVO\NetworkEngineersToolkit"
                End If
            Catch ex2 As Exception
                Errors.WriteToErrorLog(ex2.Message, ex2.StackTrace, ex2.Source)
            End Try

        End Try
    End Sub
End Class
