''' <summary>
''' Fills a list with the IP addresses from the main form's grid, lets the user prune it, and asks
''' Windows to shut down or restart those machines remotely through the advapi32 shutdown call. The
''' timeout, message, force and restart options are loaded from application settings on load. They
''' are copied back as the controls change and saved when the form closes. The one-target and
''' all-targets buttons pass the same set of arguments. Results appear in message boxes, and
''' exceptions caught by the outer handlers go to the error log.
''' </summary>
Public Class Shutdown

    ''' <summary>
    ''' This is the ANSI entry point, which returns nonzero on success and zero on failure. Boolean
    ''' arguments reach the Integer parameters through VB conversion, so True arrives as -1 and
    ''' False as 0.
    ''' </summary>
    Public Declare Function InitiateSystemShutdown Lib "advapi32.dll" Alias "InitiateSystemShutdownA" (ByVal lpMachineName As String, ByVal lpMessage As String, ByVal dwTimeout As Integer, ByVal bForceAppsClosed As Integer, ByVal bRebootAfterShutdown As Integer) As Integer
    Private Sub Shutdown_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LstIPadds.Items.Clear()
        txttimeout.Text = My.Settings.timeouttext
        txtmessage.Text = My.Settings.messagetext
        chkforce.Checked = My.Settings.force
        chkrestart.Checked = My.Settings.restart
        Dim loopcount As Integer
        ' Adds one list entry per grid row, in grid order, taken from that row's IP_Address cell.
        For loopcount = 0 To MainForm.UltraGrid1.Rows.Count - 1
            LstIPadds.Items.Add(MainForm.UltraGrid1.Rows(loopcount).Cells("IP_Address").Value.ToString)
        Next

    End Sub

    Private Sub btnremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnremove.Click
        Try
            Dim loopcount As Integer
            ' Indices are walked from highest to lowest so each removal leaves the lower selected
            ' indices pointing at the same items. For example, with 1 and 3 selected, index 3 is
            ' removed first, then index 1.
            For loopcount = LstIPadds.SelectedIndices.Count - 1 To 0 Step -1
                LstIPadds.Items.RemoveAt(LstIPadds.SelectedIndices(loopcount))
            Next
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        My.Settings.timeouttext = txttimeout.Text
        My.Settings.messagetext = txtmessage.Text
        My.Settings.force = chkforce.Checked
        My.Settings.restart = chkrestart.Checked
        ' Close then raises FormClosing and FormClosed, and each of them stores and saves the same
        ' four values again.
        My.Settings.Save()
        Close()
    End Sub

    Private Sub Shutdown_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs on every close path, whether the form was closed by Button4 or by the window
        ' itself.
        My.Settings.timeouttext = txttimeout.Text
        My.Settings.messagetext = txtmessage.Text
        My.Settings.force = chkforce.Checked
        My.Settings.restart = chkrestart.Checked
        My.Settings.Save()

    End Sub

    Private Sub Shutdown_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.timeouttext = txttimeout.Text
        My.Settings.messagetext = txtmessage.Text
        My.Settings.force = chkforce.Checked
        My.Settings.restart = chkrestart.Checked
        My.Settings.Save()

    End Sub

    Private Sub btnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click
        Try
            LstIPadds.Items.Clear()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try


    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ShutdownHelp.ShowDialog()
    End Sub

    Private Sub btnShutdown_Selected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShutdown_Selected.Click
        Try
            Dim message As String
            Dim timeout As String
            Dim force As Boolean
            Dim restart As Boolean
            Dim ipaddress As String
            message = txtmessage.Text
            timeout = txttimeout.Text
            force = chkforce.Checked
            restart = chkrestart.Checked
            ' Only the item that SelectedItem reports is targeted. With nothing selected,
            ' SelectedItem is Nothing, so ToString throws and the outer handler logs it before any
            ' shutdown call.
            ipaddress = LstIPadds.SelectedItem.ToString
            ' An empty timeout stops here, before any shutdown call is made.
            If txttimeout.Text = "" Then
                MessageBox.Show("Please indicate the packet timeout", "Packet Timeout Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            ElseIf txtmessage.Text = "" Then
                ' The call below passes message, which was captured before this assignment. So the
                ' space changes the text box, and through TextChanged the setting, but not the
                ' argument.
                txtmessage.Text = " "
                ' The timeout text is converted implicitly to Integer. Non-numeric text throws,
                ' and that exception reaches the outer handler and is logged.
                If InitiateSystemShutdown(ipaddress, message, timeout, force, restart) <> 0 Then
                    MessageBox.Show("Remote Shutdown has sent a shutdown packet for " & ipaddress, "Remote Shutdown", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' A Win32Exception built with no arguments reads the last Win32 error, which
                    ' Declare calls record, so the text describes why the request failed.
                    MessageBox.Show("Remote Shutdown could not send a shutdown packet for " & ipaddress & ": " & New System.ComponentModel.Win32Exception().Message, "Remote Shutdown", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                Try
                    If InitiateSystemShutdown(ipaddress, message, timeout, force, restart) <> 0 Then
                        MessageBox.Show("Remote Shutdown has sent a shutdown packet for " & ipaddress, "Remote Shutdown", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Remote Shutdown could not send a shutdown packet for " & ipaddress & ": " & New System.ComponentModel.Win32Exception().Message, "Remote Shutdown", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                Catch ex As Exception
                    ' Exceptions from this branch are shown to the user in a box rather than
                    ' written to the error log.
                    MsgBox(ex.Message)

                End Try
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub btnShutdown_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShutdown_All.Click
        Try
            Dim message As String = txtmessage.Text
            Dim timeout As String = txttimeout.Text
            Dim force As Boolean = chkforce.Checked
            Dim restart As Boolean = chkrestart.Checked
            Dim completed = ""
            Dim failed = ""
            Dim loopcount As Integer

            ' The loop counts down, so both result lists come out in reverse list order: items A,
            ' B, C are reported as C, B, A. With an empty list the loop is skipped and the summary
            ' shows an empty success list.
            For loopcount = LstIPadds.Items.Count - 1 To 0 Step -1
                ' Because this check runs before the first call, an empty timeout exits with no
                ' calls and no summary.
                If txttimeout.Text = "" Then
                    MessageBox.Show("Please indicate the packet timeout", "Packet Timeout Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                Else
                    Dim sent As Boolean = False
                    If txtmessage.Text = "" Then
                        txtmessage.Text = " "
                        Dim sdIPAddress = LstIPadds.Items(loopcount).ToString
                        sent = InitiateSystemShutdown(sdIPAddress, message, timeout, force, restart) <> 0
                    Else
                        Dim sdIPAddress = LstIPadds.Items(loopcount).ToString
                        sent = InitiateSystemShutdown(sdIPAddress, message, timeout, force, restart) <> 0
                    End If
                    If sent Then
                        completed = completed & LstIPadds.Items(loopcount).ToString & vbNewLine
                    Else
                        failed = failed & LstIPadds.Items(loopcount).ToString & vbNewLine
                    End If
                End If
            Next
            ' The failure section is appended only when at least one address failed.
            MessageBox.Show("Remote Shutdown has sent a shutdown packet for: " & vbNewLine & completed & If(failed <> "", vbNewLine & "Remote Shutdown could not send a shutdown packet for: " & vbNewLine & failed, ""), "Remote Shutdown", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub txtmessage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmessage.TextChanged
        ' These change handlers update settings in memory only; the values are written to disk
        ' when the form closes.
        My.Settings.messagetext = txtmessage.Text
    End Sub

    Private Sub txttimeout_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttimeout.ValueChanged
        My.Settings.timeouttext = txttimeout.Text
    End Sub

    Private Sub chkforce_CheckedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkforce.CheckedValueChanged
        My.Settings.force = chkforce.Checked
    End Sub

    Private Sub chkrestart_CheckedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkrestart.CheckedValueChanged
        My.Settings.restart = chkrestart.Checked
    End Sub

    Private Sub chkforce_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkforce.CheckStateChanged
        ' Both CheckStateChanged and CheckedValueChanged write the same setting from chkforce.
        My.Settings.force = chkforce.Checked
    End Sub
End Class
