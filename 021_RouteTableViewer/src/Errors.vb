Imports System
Imports System.IO
Imports System.Diagnostics
Imports System.Windows.Forms
Module Errors
    ''' <summary>
    ''' Forwards the exception's message, stack trace and source to the string overload, where the
    ''' source becomes the log entry's title.
    ''' </summary>
    Public Sub WriteToErrorLog(ByVal ex As System.Exception, Optional ByVal NotifyUser As Boolean = True)
        WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, NotifyUser)
    End Sub


    ''' <summary>
    ''' Sends SQLite errors to a database reset and a restart prompt. Every other message is
    ''' appended as an entry to errlog.txt under the settings folder, in a subfolder named after the
    ''' main form's caption.
    ''' </summary>
    Public Sub WriteToErrorLog(ByVal msg As String, ByVal stkTrace As String, ByVal title As String, Optional ByVal NotifyUser As Boolean = True)
        NotifyUser = False
        ' This is a case-sensitive substring test on the message text. Messages that take this
        ' branch are never written to the log file.
        If msg.Contains("SQLite error") = True Then
            ' The reset runs before the user is asked anything, so it happens whether they answer
            ' Yes or No.
            ResetSqliteDB()
            Dim str As MsgBoxResult = MessageBox.Show("The SQL Database appears to have been deleted or become corrupted. In an attempt to repair the database you must restart this Application, " & _
                                                    "Press yes to close the application now, or No to manualy close. If this error persits please contact garlaVo at support@vendor.example", "SQLite Databae Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
            ' Only Yes ends the application; No leaves it running.
            If str = MsgBoxResult.Yes Then
                Application.Exit()

            End If
        Else

            Dim fs As FileStream = Nothing
            Dim fs2 As FileStream = Nothing
            Dim sw As StreamWriter = Nothing
            Dim sw2 As StreamWriter = Nothing
            Try
                ' Called before SettingsPath is read to build the log folder path below.
                UserAppData.Main_AppPath()
                ' The folder includes MainForm.Text, so each distinct form caption gets its own
                ' log folder.
                If Not Directory.Exists(UserAppData.SettingsPath & "\LogFiles\Errors\" & MainForm.Text & "\") Then
                    Directory.CreateDirectory(UserAppData.SettingsPath & "\LogFiles\Errors\" & MainForm.Text & "\")
                End If
                ' Opening with OpenOrCreate and closing at once makes sure errlog.txt exists
                ' before the append stream is opened.
                fs = New FileStream(UserAppData.SettingsPath & "\LogFiles\Errors\" & MainForm.Text & "\errlog.txt", FileMode.OpenOrCreate, FileAccess.ReadWrite)
                sw = New StreamWriter(fs)
                sw.Close()
                fs.Close()
                ' Append mode writes at the end of the file, so earlier entries are kept and each
                ' call adds one entry.
                fs2 = New FileStream(UserAppData.SettingsPath & "\LogFiles\Errors\" & MainForm.Text & "\errlog.txt", FileMode.Append, FileAccess.Write)


                sw2 = New StreamWriter(fs2)

                ' Each entry is five lines: title, message, stack trace, local date and time, then
                ' a row of equals signs as a separator.
                sw2.Write("Title: " & title & vbCrLf)
                sw2.Write("Message: " & msg & vbCrLf)

                sw2.Write("StackTrace: " & stkTrace & vbCrLf)
                sw2.Write("Date/Time: " & Date.Now.ToString & vbCrLf)

                sw2.Write("================================================" & vbCrLf)
                sw2.Close()
                fs2.Close()

                If NotifyUser Then
                    Dim rslt As Integer = MessageBox.Show("An error occurred. Would you like to open your web browser to report this error anonymously" & vbCrLf & _
                                        "Error: " & vbCrLf & msg, "garlaVo N.E.T. Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                    If rslt = DialogResult.Yes Then
                        ' Caption, version and message are sent as the P, V and E query values to
                        ' the default browser.
                        Process.Start("www.vendor.example/fb/er.asp?P=" & MainForm.Text & "&V=" & My.Application.Info.Version.ToString & "&E=Error:  " & msg)
                    End If
                End If
            Catch nm As Exception
                If NotifyUser Then
                    Dim rslt As Integer = MessageBox.Show("An error occurred. Would you like to open your web browser to report this error anonymously" & vbCrLf & _
                                          "Error: " & vbCrLf & msg, "garlaVo N.E.T. Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                    If rslt = Windows.Forms.DialogResult.Yes Then
                        Process.Start("www.vendor.example/fb/er.asp?P=" & MainForm.Text & "&V=" & My.Application.Info.Version.ToString & "&E=Error:  " & msg)
                    End If
                End If
            Finally
                ' Closing fs2 here releases the append stream even if a write throws partway
                ' through.
                If fs2 IsNot Nothing Then fs2.Close()
            End Try
        End If
       
    End Sub
End Module
