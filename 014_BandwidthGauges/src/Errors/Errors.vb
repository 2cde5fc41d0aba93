Imports System.IO
Namespace Errors
    Module Errors
        ''' <summary>
        ''' Write information to the error log.
        ''' </summary>
        Public Sub WriteToErrorLog(ByVal message As String, ByVal stack As String, ByVal source As String, ByVal show As Boolean)
            Try
                ' The Data folder must already exist. If it does not, the write throws, and
                ' the message box in Catch is shown instead.
                Dim filepath As String = AppDomain.CurrentDomain.BaseDirectory + "\\Data\\ErrorLog.txt"
                ' The first entry has no leading blank line. Each later entry is preceded by
                ' an empty line, which separates the entries.
                If Not File.Exists(filepath) Then
                    ' Create a file to write to.
                    Using sw As StreamWriter = File.CreateText(filepath)
                        sw.WriteLine(message)
                        sw.WriteLine(stack)
                        sw.WriteLine(source)
                    End Using
                Else
                    Using sw As StreamWriter = File.AppendText(filepath)
                        sw.WriteLine("")
                        sw.WriteLine(message)
                        sw.WriteLine(stack)
                        sw.WriteLine(source)
                    End Using

                End If

                If show Then
                    ' Message, stack and source are joined with no separators between them.
                    MessageBox.Show(message + stack + source, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If

            Catch ex As Exception
                ''most likely there was a file in use error, or ErrorLog didnt exist
                MessageBox.Show(message + stack + source + Environment.NewLine + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        ''' <summary>
        ''' Warning log is for things the user needs to know about,
        ''' but it isnt an error (ex. through user caused or has no bearing on operation)
        ''' You could set it to a higher log level for
        ''' </summary>
        Public Sub WriteToWarningLog(ByVal message As String, ByVal stack As String, ByVal source As String, ByVal show As Boolean)
            Try

            Catch ex As Exception

            End Try
        End Sub

    End Module
End Namespace
