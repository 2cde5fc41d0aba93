''' <summary>
''' Fills two shared fields, the executable's folder and a per-user settings folder, which other
''' code reads after calling Main_AppPath. LOCALAPPDATA is preferred, and APPDATA is tried only when
''' reading it throws.
''' </summary>
Public Class UserAppData
    Public Shared AppPath As String
    Public Shared SettingsPath As String
    Public Shared Sub Main_AppPath()
        AppPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar)
        Try

            ' An unset LOCALAPPDATA makes Count throw, and that exception is what sends the lookup
            ' to APPDATA instead.
            If Environment.GetEnvironmentVariable("LOCALAPPDATA").Count > 0 Then
                ' A set but empty LOCALAPPDATA throws nothing, so SettingsPath keeps its prior
                ' value and APPDATA is never tried.
                SettingsPath = Environment.GetEnvironmentVariable("LOCALAPPDATA") & "\GARLAVO\NetworkEngineersToolkit"
            End If
        Catch z1 As Exception
            Try
                If Environment.GetEnvironmentVariable("APPDATA").Count > 0 Then
                    SettingsPath = Environment.GetEnvironmentVariable("APPDATA") & "\GARLAVO\NetworkEngineersToolkit"
                End If
            Catch z As Exception
                WriteToErrorLog(z.Message & " Code 82e", z.StackTrace, z.Source, True)
            End Try

        End Try


    End Sub


End Class
