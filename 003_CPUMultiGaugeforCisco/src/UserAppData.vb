Public Class UserAppData
    Public Shared AppPath As String  '//Publicly declared application execution path for anywhere in the code to reference
    Public Shared SettingsPath As String '// Path to roaming appdata settings folder
    ''' <summary>
    ''' Sets AppPath and SettingsPath, which every settings file path is built from, so callers run
    ''' this first. If neither variable yields a value, SettingsPath keeps whatever it held before.
    ''' </summary>
    Public Shared Sub Main_AppPath()
        ' /// Uses the Runinng path of execution to know where the Appplication file
        ' /// is then
        '/// uses that to read and write to settings files located in the same directory

        AppPath = System.AppDomain.CurrentDomain.BaseDirectory.TrimEnd(System.IO.Path.DirectorySeparatorChar) '// put the application directory path in a string

        '/// Added fix here to switch the SettingsPath from the platform running toolkit (32bit vs64bit) to a
        ' platform free path that stores in a same location
        Try
            ' An unset variable returns Nothing and .Count then throws, which moves control to the
            ' APPDATA attempt in the Catch.
            If System.Environment.GetEnvironmentVariable("LOCALAPPDATA").Count > 0 Then
                SettingsPath = System.Environment.GetEnvironmentVariable("LOCALAPPDATA") + "\GARLAVO\NetworkEngineersToolkit"
            End If
        Catch ex As Exception

            ' try again using appadata folder
            Try
                If System.Environment.GetEnvironmentVariable("APPDATA").Count > 0 Then
                    SettingsPath = System.Environment.GetEnvironmentVariable("APPDATA") + "\GARLAVO\NetworkEngineersToolkit"
                End If
            Catch exy As Exception
                ' Only a failure of the APPDATA attempt is logged.
                Errors.WriteToErrorLog(exy.Message + " Code 82e", exy.StackTrace, exy.Source, True)
            End Try
        End Try

    End Sub

End Class
