Option Explicit On
Option Strict Off
Imports System.IO 'used to import Input Output Filestreams And stream writer

Module Errors


    ''' <summary>
    ''' Writes the exception's Message, StackTrace and Source, the last as the entry's title.
    ''' </summary>
    Public Sub WriteToErrorLog(ByVal ex As Exception, Optional ByVal NotifyUser As Boolean = True)
        WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, NotifyUser)
    End Sub

    Public Sub WriteToErrorLog(ByVal msg As String, ByVal stkTrace As String, ByVal title As String, Optional ByVal NotifyUser As Boolean = True)
        NotifyUser = False 'Disabled the ability to report anonymous errors
        ' Any message containing "SQLite error" resets the database and returns without writing to
        ' the log. Answering Yes on the prompt exits the application.
        If msg.Contains("SQLite error") Then
            ResetSqliteDB()

            If MessageBox.Show("The SQL Database appears to have been deleted or become corrupted. In an attempt to repair the database you must restart this Application, Press yes to close the application now, or No to manualy close. If this error persits please contact garlaVo at support@vendor.example", "SQLite Databae Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes Then
                Application.Exit()
                Exit Sub
            End If

            Exit Sub
        End If

        ' Only the file writing is guarded. Because NotifyUser is always False by this point, a
        ' failure here ends with nothing written and nothing shown.
        Try
            'First Check for the existence of Systemdrive+ "full path of" our Error log.
            'Done with Registry Value Stored Path Plus /LogFiles/Errors
            UserAppData.Main_AppPath()
            ' One log folder per application title. The folder name comes from MainForm.Text, so
            ' changing the form caption moves the log.
            If Not Directory.Exists(UserAppData.SettingsPath & "\LogFiles\Errors\" & MainForm.Text & "\") Then
                Directory.CreateDirectory(UserAppData.SettingsPath & "\LogFiles\Errors\" & MainForm.Text & "\") 'Creates the folders for the path
            End If

            'Then create/write to our error log further specified with the Form's Name
            Dim fsFileCreator As New FileStream(UserAppData.SettingsPath & "\LogFiles\Errors\" & MainForm.Text & "\errlog.txt", FileMode.OpenOrCreate, FileAccess.ReadWrite)
            Dim stwFileWriter As New StreamWriter(fsFileCreator)
            stwFileWriter.Close()
            fsFileCreator.Close()

            'Now open our error log and give Error Info.
            Using fs As New FileStream(UserAppData.SettingsPath & "\LogFiles\Errors\" & MainForm.Text & "\errlog.txt", FileMode.Append, FileAccess.Write)
                Dim stwWriter As New StreamWriter(fs)

                stwWriter.Write("Title: " & title & vbNewLine)
                stwWriter.Write("Message: " & msg & vbNewLine)
                stwWriter.Write("StackTrace: " & stkTrace & vbNewLine)
                stwWriter.Write("Date/Time: " & Date.Now.ToString & vbNewLine)
                stwWriter.Write("================================================" & vbNewLine)
                stwWriter.Close()
            End Using

            If NotifyUser = True Then
                Dim I As Integer
                I = MessageBox.Show("An error occurred. Would you like to open your web browser to report this error anonymously" & vbNewLine & "Error: " & vbNewLine & msg, "garlaVo N.E.T. Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                If I = 6 Then
                    System.Diagnostics.Process.Start("www.vendor.example/fb/er.asp?P=" & MainForm.Text & "&V=" & My.Application.Info.Version.ToString & "&E=Error:  " & msg)
                End If
            End If
        Catch ex As Exception 'If there was an error writing to the errorlog Or some other cause is impeding us from that then we should just show a message box with the information
            If NotifyUser = True Then
                Dim I As Integer
                I = MessageBox.Show("An error occurred. Would you like to open your web browser to report this error anonymously" & vbNewLine & "Error: " & vbNewLine & msg, "garlaVo N.E.T. Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                If I = 6 Then
                    System.Diagnostics.Process.Start("www.vendor.example/fb/er.asp?P=" & MainForm.Text & "&V=" & My.Application.Info.Version.ToString & "&E=Error:  " & msg)
                End If
            End If
        End Try
    End Sub
End Module
