Namespace queries.session

    ''' <summary>
    ''' The suite's SQLite database file (SettingsPath\SQLITE\garlaVo), which holds the credential sets
    ''' and the saved sessions.
    ''' </summary>
    Public Module Session
        Public ReadOnly Property database_file As String
            Get
                UserAppData.Main_AppPath()
                IO.Directory.CreateDirectory(UserAppData.SettingsPath & "\SQLITE")
                Return UserAppData.SettingsPath & "\SQLITE\garlaVo"
            End Get
        End Property
    End Module

End Namespace

''' <summary>
''' This program's use of the database (the class is mainModule's): createPrefDataBase makes the user's
''' settings folder on the first run (as every tool's start does), points My.Settings.ConnectionString at
''' database_file and adds the tables that are missing (the suite's schema script).
''' </summary>
Partial Class Connection
    Public Sub createPrefDataBase()
        mainModule.CheckUserAppData()
        mainModule.ConnString()
        mainModule.Create3dSNMP_DB(My.Settings.ConnectionString)
    End Sub

    ''' <summary>Every query opens and closes its own connection, so nothing stays open.</summary>
    Public Sub Close()
    End Sub
End Class
