' Logs errors to a text file, with a separate path for SQLite errors. The Exception overload
' passes its message, stack trace and source to the string overload. A message containing "SQLite
' error" triggers ResetSqliteDB and a restart prompt instead of a log entry. Any other message is
' appended to errlog.txt in a folder named after the main form's caption under
' UserAppData.SettingsPath. Exceptions while writing the log are caught here and not passed to the
' caller.
Imports System.IO

Module Errors
    Public Sub WriteToErrorLog(ByVal ex As Exception, Optional ByVal NotifyUser As Boolean = True)
        WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, NotifyUser)
    End Sub
    Public Sub WriteToErrorLog(ByVal msg As String, ByVal stkTrace As String, ByVal title As String, Optional ByVal NotifyUser As Boolean = True)
        NotifyUser = False
        ' The match is a case-sensitive substring test, so "SQLite error: no such table" takes
        ' this branch but "sqlite error" does not.
        If msg.Contains("SQLite error") Then
            ResetSqliteDB()

            ' Yes exits the application. No falls through and returns, so nothing is written to
            ' the log in either case.
            If MessageBox.Show("The SQL Database appears to have been deleted or become corrupted. In an attempt to repair the database you must restart this Application, Press yes to close the application now, or No to manualy close. If this error persits please contact garlaVo at support@garlavo.example", "SQLite Databae Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes Then
                Application.Exit()
                Exit Sub
            End If
        Else
            Try
                UserAppData.Main_AppPath()
                ' The form caption is part of the folder path, so changing MainForm.Text sends
                ' later entries to a different folder.
                If Not Directory.Exists(UserAppData.SettingsPath & "\LogFiles\Errors\" & MainForm.Text & "\") Then
                    Directory.CreateDirectory(UserAppData.SettingsPath & "\LogFiles\Errors\" & MainForm.Text & "\")
                End If
                ' Opening and closing the file here creates errlog.txt if it does not yet exist.
                Dim fs As New System.IO.FileStream(UserAppData.SettingsPath & "\LogFiles\Errors\" & MainForm.Text & "\errlog.txt", FileMode.OpenOrCreate, FileAccess.ReadWrite)
                Dim f As New System.IO.StreamWriter(fs)
                f.Close()
                fs.Close()
                ' Append mode adds each entry at the end of the file. Each entry is five lines:
                ' title, message, stack trace, time, and a row of equals signs that separates it
                ' from the next entry.
                Using st As New System.IO.FileStream(UserAppData.SettingsPath & "\LogFiles\Errors\" & MainForm.Text & "\errlog.txt", FileMode.Append, FileAccess.Write)
                    Dim sw As New System.IO.StreamWriter(st)
                    sw.Write("Title: " & title & vbCrLf)
                    sw.Write("Message: " & msg & vbCrLf)
                    sw.Write("StackTrace: " & stkTrace & vbCrLf)
                    ' DateTime.ToString formats the time with the current culture, so the format
                    ' depends on the machine's regional settings.
                    sw.Write("Date/Time: " & System.DateTime.Now.ToString & vbCrLf)
                    sw.Write("================================================" & vbCrLf)
                    sw.Close()
                End Using
                If NotifyUser Then

                    Dim cont As Integer = MessageBox.Show("An error occurred. Would you like to open your web browser to report this error anonymously" & vbCrLf & "Error: " & vbCrLf & msg, "garlaVo N.E.T. Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                    If cont = Windows.Forms.DialogResult.Yes Then
                        Dim ProgVersion As String = My.Application.Info.Version.ToString
                        Dim errStr As String = "www.garlavo.example/fb/er.asp?P=" & MainForm.Text & "&V=" & ProgVersion & "&E=" & "Error:  " & msg
                        Process.Start(errStr)
                    End If
                End If

            Catch ex As Exception

                If NotifyUser Then

                    Dim cont As Integer = MessageBox.Show("An error occurred. Would you like to open your web browser to report this error anonymously" & vbCrLf & "Error: " & vbCrLf & msg, "garlaVo N.E.T. Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                    If cont = Windows.Forms.DialogResult.Yes Then
                        Dim ProgVersion As String = My.Application.Info.Version.ToString
                        Dim errStr As String = "www.garlavo.example/fb/er.asp?P=" & MainForm.Text & "&V=" & ProgVersion & "&E=" & "Error:  " & msg
                        Process.Start(errStr)

                    End If
                End If
            End Try
        End If

    End Sub

End Module
