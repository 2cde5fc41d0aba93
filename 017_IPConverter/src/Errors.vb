''' <summary>
''' Records exceptions by appending the title, message, stack trace and time to errlog.txt in a
''' folder named after the main window caption under SettingsPath. Messages that contain "SQLite
''' error" take a different path: they reset the database and offer to close the application, and
''' write nothing to the log. The exception overload forwards to the string overload, and
''' Main_AppPath is called before SettingsPath is read.
''' </summary>
Module Errors
    ''' <summary>
    ''' Wrapper for the WriteToErrorLog Function
    ''' takes an exception as a param
    ''' </summary>
    ''' <param name="ex">an exception error</param>
    Public Sub WriteToErrorLog(ByVal ex As Exception, Optional ByVal NotifyUser As Boolean = True)
        ' The exception's Source becomes the logged title.
        WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, NotifyUser)
    End Sub

    ''' <summary>
    ''' Takes the error details to write an error to the attached text file
    ''' </summary>
    ''' <param name="msg">The error message raised</param>
    ''' <param name="stkTrace">The Error Stack</param>
    ''' <param name="title">The Error Source</param>
    Public Sub WriteToErrorLog(ByVal msg As String, ByVal stkTrace As String, ByVal title As String, Optional ByVal NotifyUser As Boolean = True)
        NotifyUser = False
        ' Contains is case-sensitive, so only this exact casing reaches the database reset.
        If msg.Contains("SQLite error") Then         'did they delete the sql database? 
            ResetSqliteDB()
            ' 6 is DialogResult.Yes; answering No leaves the application running on the reset
            ' database.
            If MessageBox.Show("The SQL Database appears to have been deleted or become corrupted. In an attempt to repair the database you must restart this Application, Press yes to close the application now, or No to manualy close. If this error persits please contact garlaVo at support@garlavo.example", "SQLite Databae Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = 6 Then
                Application.Exit()
            End If
        Else                'just a standard error
            Try
                Main_AppPath()
                ' CreateDirectory also builds any missing parent folders, so the first error
                ' creates the whole LogFiles\Errors tree.
                If Not System.IO.Directory.Exists(SettingsPath & "\LogFiles\Errors\" & MainForm.Text & "\") Then
                    System.IO.Directory.CreateDirectory(SettingsPath & "\LogFiles\Errors\" & MainForm.Text & "\")
                End If
                Dim fs As New System.IO.FileStream(SettingsPath & "\LogFiles\Errors\" & MainForm.Text & "\errlog.txt", System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.ReadWrite)
                Dim m_streamWriter As New System.IO.StreamWriter(fs)
                m_streamWriter.Close()
                fs.Close()
                ' Create a file to write to.
                Using fs2 As New System.IO.FileStream(SettingsPath & "\LogFiles\Errors\" & MainForm.Text & "\errlog.txt", System.IO.FileMode.Append, System.IO.FileAccess.Write)
                    ' Closing the writer flushes its buffered text into fs2 before the Using block
                    ' disposes the stream.
                    Dim sw As New System.IO.StreamWriter(fs2)
                    sw.Write("Title: " & title & vbNewLine)
                    sw.Write("Message: " & msg & vbNewLine)
                    sw.Write("StackTrace: " & stkTrace & vbNewLine)
                    sw.Write("Date/Time: " & Date.Now.ToString & vbNewLine)
                    ' Each call appends, so this separator divides one entry from the next in the
                    ' same file.
                    sw.Write("================================================" & vbNewLine)
                    sw.Close()
                End Using
                If NotifyUser = True Then
                    Dim AskMebox As Integer = MessageBox.Show("An error occurred. Would you like to open your web browser to report this error anonymously" & vbNewLine & "Error: " & vbNewLine & msg, "garlaVo N.E.T. Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                    If AskMebox = 6 Then
                        ' The caption, application version and message are passed as the P, V and
                        ' E query values.
                        Process.Start("www.garlavo.example/fb/er.asp?P=" & MainForm.Text & "&V=" & My.Application.Info.Version.ToString & "&E=Error:  " & msg)
                    End If
                End If
            Catch ex As Exception
                ' Any failure while building the path or writing the file lands here, and the same
                ' prompt is shown with no log entry written.
                If NotifyUser = True Then
                    Dim AskMebox As Integer = MessageBox.Show("An error occurred. Would you like to open your web browser to report this error anonymously" & vbNewLine & "Error: " & vbNewLine & msg, "garlaVo N.E.T. Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                    If AskMebox = 6 Then
                        Process.Start("www.garlavo.example/fb/er.asp?P=" & MainForm.Text & "&V=" & My.Application.Info.Version.ToString & "&E=Error:  " & msg)
                    End If
                End If
            End Try
        End If
    End Sub
End Module
