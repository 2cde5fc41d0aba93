''' <summary>
''' Gates application startup on a launch code passed on the command line. It hashes today's date, a
''' version tag and the assembly name, and lets startup continue only when the argument matches that
''' hash exactly. Otherwise it offers a feedback page and cancels startup; any exception also shows
''' a message, is logged and cancels.
''' </summary>
Module Verify
    Private MD5 As clsMD5

    Public Sub main(ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs)
        Try
            MD5 = New clsMD5
            Dim strMD5, strCode, strCurrent As String
            ' The date part makes the expected code change each day, so a launcher must build this
            ' same string on the same date.
            strCurrent = Format(Now(), "MM/dd/yyyy") & "v1.0" & My.Application.Info.AssemblyName.ToString
            strMD5 = MD5.CalculateMD5(strCurrent)
            ' Command() gives the whole argument text, so any extra characters make the comparison
            ' fail.
            strCode = Command()
            If strMD5 = strCode Then
                Call Load()
            Else
                ' An empty argument is told apart from a wrong code only to choose the message and
                ' feedback parameter.
                If strCode = "" Then
                    If MessageBox.Show("This Applet must be loaded from the Application Launcher, or please try again using the shortcuts created by the installer. If you believe you have received this message in error, please try again and submit a bug report. Press OK to launch a web browser to submit feedback now, or press cancel and please email your bug report to Support@garlavo.example.", "Invalid Parameter Error!", MessageBoxButtons.OKCancel, MessageBoxIcon.Error) = Windows.Forms.DialogResult.OK Then
                        System.Diagnostics.Process.Start("www.garlavo.example/fb/fb.asp?P=ParameterError&V=NoParameter")
                    End If
                Else
                    If MessageBox.Show("The program has failed to properly launch. Press OK to launch a web browser to submit feedback now, or press cancel and please bug report to Support@garlavo.example.", "Invalid Parameter Error!", MessageBoxButtons.OKCancel, MessageBoxIcon.Error) = Windows.Forms.DialogResult.OK Then
                        System.Diagnostics.Process.Start("www.garlavo.example/fb/fb.asp?P=ParameterError&V=InValidParameter")
                    End If
                End If
                ' Cancelling the startup event stops the application before its main form opens.
                e.Cancel = True
            End If
        Catch ex As Exception
            MessageBox.Show("An internal error occured and this application must close. If this error persist please contact garlaVo.", mainForm.Text.ToString(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            e.Cancel = True
        End Try
    End Sub
End Module
