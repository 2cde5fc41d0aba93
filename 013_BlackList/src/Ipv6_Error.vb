''' <summary>
''' Dialog with two actions: OK saves application settings and closes, while More Info asks for
''' confirmation before opening a web page in the default browser; both handlers log any exception.
''' </summary>
Public Class Ipv6_Error

    Private Sub UltraButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton1.Click   ' OK
        Try
            ' Settings are saved before closing, so a failed save is logged and leaves the dialog
            ' open.
            My.Settings.Save()

            Me.Close()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub UltraButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton2.Click   ' More Info
        Try
            ' Only an OK answer opens the browser; Cancel does nothing.
            If MessageBox.Show("Click OK to launch your default web browser to read helpful information regarding how to install IPv6 from Microsoft.com.  If you already have IPv6 installed, please troubleshoot and confirm your base IPv6 connectivity before trying again.", "Launch default web browser", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                Process.Start("http://technet2.microsoft.com/WindowsServer/en/library/cba5a7ac-742a-49a6-8212-3844c768a0f81033.mspx?mfr=true""")
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
End Class
