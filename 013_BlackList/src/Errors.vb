''' <summary>
''' Records errors for the application. An exception is reduced to its message, stack trace and
''' source and passed to the string overload. That overload either hands SQLite failures to
''' ResetSqliteDB and offers to exit, or appends an entry to errlog.txt in a folder under
''' SettingsPath named after mainForm's caption, so mainForm must exist before anything is logged.
''' </summary>
Module Errors

    Public Sub WriteToErrorLog(ByVal ex As Exception, Optional ByVal NotifyUser As Boolean = True)
        ' The exception's Source becomes the entry's title.
        WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, NotifyUser)
    End Sub
    Public Sub WriteToErrorLog(ByVal msg As String, _
                               ByVal stkTrace As String, _
                               ByVal title As String, Optional ByVal NotifyUser As Boolean = True)
        ' NotifyUser is set to False here whatever the caller passes, so both prompt blocks below
        ' are skipped.
        NotifyUser = False
        ' Any message containing this text takes the database branch and writes nothing to the log
        ' file; answering No leaves the application running.
        If msg.Contains("SQLite error") Then
            ResetSqliteDB()
            If MessageBox.Show("The SQL Database appears to have been deleted or become corrupted. In an attempt to repair the database you must restart this Application, Press yes to close the application now, or No to manualy close. If this error persits please contact garlaVo at support@vendor.example", "SQLite Databae Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = vbYes Then
                Application.Exit()
                Exit Sub
            End If
        Else
            Try
                Dim somethingWrongEventLog As Integer
                UserAppData.Main_AppPath() 'Set the path for AppData
                If Not IO.Directory.Exists(SettingsPath & "\LogFiles\Errors\" & mainForm.Text & "\") Then
                    IO.Directory.CreateDirectory(SettingsPath & "\LogFiles\Errors\" & mainForm.Text & "\")
                End If
                ' Opening with OpenOrCreate and closing at once makes sure errlog.txt exists
                ' before the append below.
                Dim fs As New IO.FileStream(SettingsPath & "\LogFiles\Errors\" & mainForm.Text & "\errlog.txt", IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite)
                Dim w As New IO.StreamWriter(fs)
                w.Close()
                fs.Close()
                ' Each call appends one entry of five lines: title, message, stack trace, local
                ' date and time, then a separator row.
                Using fstream As New IO.FileStream(SettingsPath & "\LogFiles\Errors\" & mainForm.Text & "\errlog.txt", IO.FileMode.Append, IO.FileAccess.Write)
                    Dim writer As New IO.StreamWriter(fstream)
                    writer.Write("Title: " & title & vbCrLf)
                    writer.Write("Message: " & msg & vbCrLf)
                    writer.Write("StackTrace: " & stkTrace & vbCrLf)
                    writer.Write("Date/Time: " & DateTime.Now.ToString() & vbCrLf)
                    writer.Write("================================================" & vbCrLf)
                    writer.Close()
                End Using
                If NotifyUser = True Then
                    somethingWrongEventLog = MessageBox.Show("An error occurred. Would you like to open your web browser to report this error anonymously" & vbNewLine & "Error: " & vbNewLine & msg, "garlaVo N.E.T. Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                    If somethingWrongEventLog = vbYes Then
                        ' The report query carries the form caption, the assembly version and the
                        ' message text.
                        Process.Start("www.vendor.example/fb/er.asp?P=" & mainForm.Text & "&V=" & My.Application.Info.Version.ToString & "&E=Error:  " & msg)
                    End If
                End If
            Catch ex As Exception
                ' If creating the folder or writing the log failed, the same prompt is the only
                ' fallback, still gated by NotifyUser.
                If NotifyUser = True Then
                    Dim somethingWrongEventLog As Integer
                    somethingWrongEventLog = MessageBox.Show("An error occurred. Would you like to open your web browser to report this error anonymously" & vbNewLine & "Error: " & vbNewLine & msg, "garlaVo N.E.T. Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                    If somethingWrongEventLog = vbYes Then
                        Process.Start("www.vendor.example/fb/er.asp?P=" & mainForm.Text & "&V=" & My.Application.Info.Version.ToString & "&E=Error:  " & msg)
                    End If
                End If
            End Try
        End If
    End Sub

End Module
