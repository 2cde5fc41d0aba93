Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>Marshal setcontroltext and appendtext onto the UI thread through Me.Invoke.</summary>
    Delegate Sub setcontroltextcallback(ByVal control As Control, ByVal value As String)
    Delegate Sub appendtextcallback(ByVal control As TextBox, ByVal value As String, ByVal advbcrlf As Boolean)

    ''' <summary>A dotted IPv4 address as a number (a.b.c.d = a*2^24 + b*2^16 + c*2^8 + d).</summary>
    Public Function IPToLong(ByVal ipAddress As String) As Long
        Dim b As Byte() = System.Net.IPAddress.Parse(ipAddress).GetAddressBytes()
        Return (CLng(b(0)) << 24) Or (CLng(b(1)) << 16) Or (CLng(b(2)) << 8) Or b(3)
    End Function

    ''' <summary>The dotted IPv4 address of a number.</summary>
    Public Function LongToIP(ByVal ipAddress As Long) As String
        Return ((ipAddress >> 24) And 255) & "." & ((ipAddress >> 16) And 255) & "." & ((ipAddress >> 8) And 255) & "." & (ipAddress And 255)
    End Function

    ''' <summary>The first host of the subnet of an address: its network address plus one (the address itself for a /31 or /32).</summary>
    Public Function GetFirstHost(ByVal SubnetMask As String, ByVal IPaddress As String) As String
        Dim mask As Long = IPToLong(SubnetMask)
        Dim network As Long = IPToLong(IPaddress) And mask
        Return LongToIP(If(mask >= 4294967294L, IPToLong(IPaddress), network + 1))
    End Function

    ''' <summary>The last host of the subnet of an address: its broadcast address less one (the address itself for a /31 or /32).</summary>
    Public Function GetLastHost(ByVal SubnetMask As String, ByVal IPaddress As String) As String
        Dim mask As Long = IPToLong(SubnetMask)
        Dim broadcast As Long = (IPToLong(IPaddress) And mask) Or (4294967295L Xor mask)
        Return LongToIP(If(mask >= 4294967294L, IPToLong(IPaddress), broadcast - 1))
    End Function

    ''' <summary>
    ''' Starts a scan of the subnet chosen in ScanSubnet (short: ping first; long: every address),
    ''' adding the hosts found to the list; clicked again while scanning, it stops the scan.
    ''' </summary>
    Private Sub btnScanSubnet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScanSubnet.Click
        Try
            If ScanningSubnet Then
                ScanningSubnet = False
                btnScanSubnet.Text = "Scan Subnet"
                Exit Sub
            End If
            Using dialog As New ScanSubnet
                If dialog.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                ScanningSubnet = True
                btnScanSubnet.Text = "Stop Scan"
                If dialog.chkScanOpt.CheckedIndex = 1 Then ScanRange_Long() Else ScanRange_Short()
            End Using
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub btnShutdown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShutdown.Click
        Try
            Shutdown.ShowDialog()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        mainModule.LoadHelpFile()
    End Sub

    Private Sub SubmitFeedbackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubmitFeedbackToolStripMenuItem.Click
        mainModule.SubmitFeedback()
    End Sub

End Class
