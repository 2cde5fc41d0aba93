Imports System.IO
Imports System.Data.SQLite
Imports Bandwidth_Gauges.queries.session
Imports System.Windows.Forms.Application


Public Module Verify
    ''' <summary>
    ''' If all files needed for correct file exist.
    ''' </summary>
    Public Sub main(ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs)
        ' This must run before the connection opens, so the database file exists before the
        ' preferences tables are created.
        doesDatabaseExist()

        Dim con As Connection = New Connection
        con.createPrefDataBase()
        ' Close the connection once setup is finished, so the file is not held open.
        con.Close()
    End Sub


    ''' <summary>
    ''' Determines if the database exists or not.
    ''' If it does exist, then do nothing.
    ''' If it doesnt, then create the database file.
    ''' </summary>
    Private Sub doesDatabaseExist()
        ' SQLiteConnection.CreateFile overwrites an existing file. Checking first means an
        ' existing database is never replaced.
        If File.Exists(database_file) Then
            'nothing to do, everything is fine.
        Else
            'Create the database
            SQLiteConnection.CreateFile(database_file)
        End If

    End Sub

End Module
