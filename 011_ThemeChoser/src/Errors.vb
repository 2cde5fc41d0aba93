' Records errors to a per-form text log, except for SQLite failures, which trigger a database
' reset and a restart prompt instead. The exception overload passes its message, stack trace and
' source to the string overload, which does all the work. The log folder sits under
' UserAppData.SettingsPath in a subfolder named after Mainform's caption, so
' UserAppData.Main_AppPath is called before any path is built. Each entry is a block of title,
' message, stack trace and timestamp, followed by a separator line.
Imports System.IO

Module Errors
    Public Sub WriteToErrorLog(ByVal ex As Exception, Optional ByVal NotifyUser As Boolean = True)
        WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, NotifyUser)
    End Sub

    ''' <summary>
    ''' msg chooses the branch: a message containing "SQLite error" is never written to the log
    ''' file, and every other message is appended to it.
    ''' </summary>
    Public Sub WriteToErrorLog(ByVal msg As String, ByVal stkTrace As String, ByVal title As String, Optional ByVal NotifyUser As Boolean = True)

        NotifyUser = False


#Region "Reset Database"

        ' The test is a case-sensitive substring match on the message. If the user answers No
        ' after ResetSqliteDB, the method returns with nothing logged and the application stays
        ' open until the user closes it.
        If msg.Contains("SQLite error") Then

            ResetSqliteDB()

            If MessageBox.Show("The SQL Database appears to have been deleted or become corrupted. In an attempt to repair the database you must restart this Application, Press yes to close the application now, or No to manualy close. If this error persits please contact garlaVo at support@vendor.example", "SQLite Databae Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes Then
                Application.Exit()
                Exit Sub
            End If

#End Region

        Else

            Try
                ' This call comes first so that SettingsPath is set before the folder and file
                ' paths below are built from it.
                Call UserAppData.Main_AppPath()

                If Not Directory.Exists(UserAppData.SettingsPath & "\LogFiles\Errors\" & Mainform.Text & "\") Then
                    Directory.CreateDirectory(UserAppData.SettingsPath & "\LogFiles\Errors\" & Mainform.Text & "\")
                End If

                ' Try creating file if it dosen't already exist

                Dim oFile1 As System.IO.FileStream
                Dim oWrite1 As System.IO.StreamWriter

                ' Opening with OpenOrCreate and closing at once only ensures the file exists;
                ' nothing is written here.
                oFile1 = New System.IO.FileStream(UserAppData.SettingsPath & "\LogFiles\Errors\" & Mainform.Text & "\errlog.txt", FileMode.OpenOrCreate, FileAccess.ReadWrite)
                oWrite1 = New System.IO.StreamWriter(oFile1)
                oWrite1.Close()
                oFile1.Close()

                ' Append Errors
                Dim oFile As System.IO.FileStream
                Dim oWrite As System.IO.StreamWriter
                ' Append mode starts writing at the end, so earlier entries are kept, and the
                ' Finally closes the file even if a write throws.
                oFile = New System.IO.FileStream(UserAppData.SettingsPath & "\LogFiles\Errors\" & Mainform.Text & "\errlog.txt", FileMode.Append, FileAccess.Write)
                Try
                    oWrite = New System.IO.StreamWriter(oFile)

                    oWrite.Write("Title: " & title & vbNewLine)
                    oWrite.Write("Message: " & msg & vbNewLine)
                    oWrite.Write("StackTrace: " & stkTrace & vbNewLine)
                    oWrite.Write("Date/Time: " & DateTime.Now.ToString & vbNewLine)
                    ' The separator marks where one entry ends and the next one begins.
                    oWrite.Write("================================================" & vbNewLine)

                    oWrite.Close()
                Finally
                    oFile.Close()
                End Try

                If NotifyUser = True Then
                    Dim ry As Integer
                    ry = MessageBox.Show("An error occurred. Would you like to open your web browser to report this error anonymously" & vbNewLine & "Error: " & vbNewLine & msg, "garlaVo N.E.T. Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error)

                    If ry = Windows.Forms.DialogResult.Yes Then
                        ' The form caption, the application version and the error message go to
                        ' the browser as query-string values.
                        System.Diagnostics.Process.Start("www.vendor.example/fb/er.asp?P=" & Mainform.Text & "&V=" & My.Application.Info.Version.ToString & "&E=Error:  " & msg)
                    End If
                End If

            Catch ex As Exception
                ' If creating the folder or writing the log throws, the same report prompt is
                ' offered under the same NotifyUser condition, so the message can still reach the
                ' user.
                If NotifyUser = True Then
                    Dim ry As Integer
                    ry = MessageBox.Show("An error occurred. Would you like to open your web browser to report this error anonymously" & vbNewLine & "Error: " & vbNewLine & msg, "garlaVo N.E.T. Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error)

                    If ry = Windows.Forms.DialogResult.Yes Then
                        System.Diagnostics.Process.Start("www.vendor.example/fb/er.asp?P=" & Mainform.Text & "&V=" & My.Application.Info.Version.ToString & "&E=Error:  " & msg)

                    End If
                End If
            End Try

        End If


    End Sub

End Module
