' Fills a two-tab adapter details form from two sources: the Ipinfo2 reader feeds the IPv4 tab,
' and the framework's NetworkInterface list feeds the IPv6 tab. Load lists the adapters and then
' queues IPv6 and IpGetIPv4 with BeginInvoke, so both run on the UI thread after Load returns.
' Combo selections and the release/renew buttons call the same readers again. Ipinfo2 works by
' position: AdapterIndex must be set before its Adapter* properties are read. The external address
' is requested asynchronously and parsed when the page completes.
Imports Microsoft.win32
Imports System.Net
Imports System.Threading
Imports System.Net.NetworkInformation
Imports System.Net.Sockets 'Imports the System.Net.Sockets Name Space

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Settings are saved before FormClosingCode runs, so they are persisted even if that code
        ' fails.
        My.Settings.Save()
        FormClosingCode()
    End Sub

    Private Sub WinIPCFG_M_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Only the values 0 and 1 set IPV4MoreInfo; any other stored value leaves it
            ' unchanged. The layout choice further down treats every non-zero value as "more".
            If My.Settings.MoreLess = 0 Then
                IPV4MoreInfo = False
            ElseIf My.Settings.MoreLess = 1 Then
                IPV4MoreInfo = True
            End If


            ' The adapter readers fill the controls, so they run on the UI thread, after Load:
            ' controls written from a worker thread end up owned by it under Mono.
            Me.BeginInvoke(New MethodInvoker(AddressOf IPv6))

            Dim i As Integer
            ' Each pass moves the reader to adapter i and then reads its description, so the list
            ' order matches the reader's indexes. IpGetIPv4 and the release/renew buttons rely on
            ' that when they use cmbNIC.SelectedIndex as AdapterIndex.
            For i = 0 To Ipinfo2.AdapterCount - 1
                Ipinfo2.AdapterIndex = i
                cmbNIC.Items.Add(Ipinfo2.AdapterDescription)
            Next i

            ' With no adapters, no selection is made and the IPv4 details are never queued.
            If cmbNIC.Items.Count > 0 Then
                cmbNIC.SelectedIndex = 0
                Me.BeginInvoke(New MethodInvoker(AddressOf IpGetIPv4))
            End If


            ' These are the collapsed sizes. Tabs_SelectedTabChanged enlarges them for the second
            ' tab.
            Tabs.Height = 250
            Me.Height = 312
            UltraGroupBox1.Height = 266
            gpbxButtons.SetBounds(10, 175, 428, 43)
            Message1 = "An Error occurred, Would you like to restart the program."


            If My.Settings.MoreLess = 0 Then
                lessclick()
            Else
                Moreclick()
            End If

            ' Detection runs only while the stored flag is 0.
            If My.Settings.Ipv6Installed = 0 Then
                DetectIPv6.detect()
            End If

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    'IPV6
    Private Sub IPv6()
        Try
            For Each adapter As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()

                ' The combo holds adapters in GetAllNetworkInterfaces order. IPv6Info later uses
                ' the combo index to pick from a fresh call, so both calls must return the same
                ' order.
                cmbNICv6.Items.Add(adapter.Name())

            Next

            If cmbNICv6.Items.Count > 0 Then
                cmbNICv6.SelectedIndex = 0
                IPv6Info()
            End If



        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub IPv6Info()

        Try
            'Initialise
            lblMTU4.Text = ""
            ' Every field is cleared first, so nothing from the previously shown adapter remains
            ' when the new one lacks a value.
            lblMTU6.Text = ""
            lblNICDescription.Text = ""
            lblNICtype.Text = ""
            txtIPAddINFo.Text = ""
            cmbDNSIPv6.Items.Clear()
            chkDHCP.CheckState = CheckState.Unchecked
            txtDNSSuffix.Text = ""
            txtPhysicalAdd.Text = ""
            cmbDefaultgateway.Items.Clear()
            chkTCPIP.CheckState = CheckState.Unchecked
            txtDHCPserver.Text = ""

            Dim finter As NetworkInterface = NetworkInterface.GetAllNetworkInterfaces()(cmbNICv6.SelectedIndex)

            lblNICDescription.Text = finter.Description
            lblNICtype.Text = finter.NetworkInterfaceType.ToString()
            Dim IPprops As IPInterfaceProperties = finter.GetIPProperties()

            If (IPprops IsNot Nothing) Then
                For Each Address As UnicastIPAddressInformation In IPprops.UnicastAddresses


                    ' type_of_ip_address fills the shared nrip record. Only version-6 addresses
                    ' become rows, and version-4 addresses are skipped.
                    type_of_ip_address(Address.Address.ToString())

                    If nrip.version4or6 = 6 Then
                        ' The type is padded with spaces and cut to 18 characters, then followed
                        ' by four spaces. A 10-character type therefore gets 8 padding spaces,
                        ' which lines the addresses up in a column.
                        txtIPAddINFo.AppendText(Strings.Mid(nrip.ip6_type & "               ", 1, 18) & "    " & nrip.ipaddress_string & vbCrLf)
                    ElseIf nrip.version4or6 = 4 Then

                    End If
                Next

                If finter.Supports(NetworkInterfaceComponent.IPv4) Then
                    Dim IPV4int As IPv4InterfaceProperties = IPprops.GetIPv4Properties
                    If IPV4int IsNot Nothing Then
                        lblMTU4.Text = IPV4int.Mtu
                    End If
                End If
                If finter.Supports(NetworkInterfaceComponent.IPv6) Then
                    ' Mono has no IPv6 properties (NotImplementedException): the MTU box stays
                    ' empty and the rest of the tab is still filled.
                    Try
                        Dim IPV6int As IPv6InterfaceProperties = IPprops.GetIPv6Properties
                        If IPV6int IsNot Nothing Then
                            lblMTU6.Text = IPV6int.Mtu
                        End If
                    Catch ex As NotImplementedException
                    End Try
                End If
            End If

            cmbDNSIPv6.Items.Clear()
            ' The DNS list is rebuilt from its own GetIPProperties call, independent of the
            ' IPprops null check above.
            For i As Integer = 0 To finter.GetIPProperties().DnsAddresses.Count - 1
                cmbDNSIPv6.Items.Add(finter.GetIPProperties().DnsAddresses(i).ToString())
            Next
            If cmbDNSIPv6.Items.Count > 0 Then
                cmbDNSIPv6.SelectedIndex = 0
            End If

            'Gatewayses
            For i As Integer = 0 To finter.GetIPProperties().GatewayAddresses.Count - 1
                cmbDefaultgateway.Items.Add(finter.GetIPProperties().GatewayAddresses(i).Address.ToString())

            Next
            If cmbDefaultgateway.Items.Count > 0 Then
                cmbDefaultgateway.SelectedIndex = 0
            End If

            txtDNSSuffix.Text = finter.GetIPProperties().DnsSuffix

            ' The TCP/IP box mirrors IsDnsEnabled of the selected interface.
            If NetworkInterface.GetAllNetworkInterfaces()(cmbNICv6.SelectedIndex).GetIPProperties().IsDnsEnabled = True Then
                chkTCPIP.CheckState = CheckState.Checked
            Else
                chkTCPIP.CheckState = CheckState.Unchecked
            End If

            Dim val2 As Integer = finter.GetIPProperties().DhcpServerAddresses.Count

            ' The DHCP box is checked only when at least one DHCP server address is reported.
            ' Otherwise it stays as cleared above, unchecked.
            If val2 > 0 Then
                txtDHCPserver.Text = finter.GetIPProperties().DhcpServerAddresses(0).ToString()
                chkDHCP.CheckState = CheckState.Checked 'dhcp enabled :)

            End If

            'Physical
            If finter.GetPhysicalAddress.ToString.Count > 0 Then
                Dim myphysical(100) As String
                Dim fullphysical As String
                Dim full As String

                ' The raw address is a run of hex digits with no separators. Two spaces are
                ' appended so the two-character Mid calls always have text to read.
                full = (finter.GetPhysicalAddress.ToString) & "  "
                Dim count As Integer = 0 ' Count of all pieces

                Dim j As Integer = (finter.GetPhysicalAddress.ToString.Count)
                ' The address is cut into two-character pieces. For a 12-digit address, i runs 1,
                ' 3, ..., 11, giving 6 pieces and count = 6.
                For i As Integer = 1 To j Step 2
                    myphysical(count) = Strings.Mid(full, i, 2)
                    count = count + 1 ' Moving from one piece to another
                Next

                fullphysical = ""
                ' count becomes 4, so the next loop joins pieces 0 to 4 with a trailing dash each.
                ' Piece 5 is then appended alone, giving the form XX-XX-XX-XX-XX-XX.
                count = count - 2

                For i As Integer = 0 To count
                    fullphysical = fullphysical & myphysical(i) & "-"
                Next


                fullphysical = fullphysical & myphysical(count + 1)

                txtPhysicalAdd.Text = fullphysical
            End If


        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Delegate Sub SetControlTextCaller(ByVal zControl As Control, ByVal zText As String)

    ''' <summary>
    ''' If called off the UI thread, this re-invokes itself synchronously on the form's thread,
    ''' where InvokeRequired is false and the text is set directly. The caller waits until the write
    ''' is done.
    ''' </summary>
    Public Sub SetControlText(ByVal zControl As Control, ByVal zText As String)

        'Is an Invoke needed for this thread?
        If zControl.InvokeRequired Then
            'create instance of the caller
            Dim caller As New SetControlTextCaller(AddressOf SetControlText)
            Me.Invoke(caller, New Object() {zControl, zText})
        Else
            zControl.Text = zText.ToString
        End If
    End Sub

    Delegate Sub SetCHKStateCaller(ByVal zControl As Infragistics.Win.UltraWinEditors.UltraCheckEditor, ByVal Value As Boolean)

    ''' <summary>
    ''' Same marshalling pattern as SetControlText, applied to a check box's Checked state.
    ''' </summary>
    Public Sub SetCHKState(ByVal zControl As Infragistics.Win.UltraWinEditors.UltraCheckEditor, ByVal Value As Boolean)

        'Is an Invoke needed for this thread?
        If zControl.InvokeRequired Then
            'create instance of the caller
            Dim caller As New SetCHKStateCaller(AddressOf SetCHKState)
            Me.Invoke(caller, New Object() {zControl, Value})
        Else
            zControl.Checked = Value
        End If
    End Sub

    Delegate Sub AddToCMBCaller(ByVal zControl As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Value As String)

    ''' <summary>
    ''' Same marshalling pattern, appending one item to a combo's list.
    ''' </summary>
    Public Sub AddToCMB(ByVal zControl As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Value As String)

        'Is an Invoke needed for this thread?
        If zControl.InvokeRequired Then
            'create instance of the caller
            Dim caller As New AddToCMBCaller(AddressOf AddToCMB)
            Me.Invoke(caller, New Object() {zControl, Value})
        Else

            zControl.Items.Add(Value)

        End If
    End Sub

    Private Sub IpGetIPv4()
        Try

            ' The reader is reset before being pointed at the selected adapter, so values from an
            ' earlier read are not reused.
            Ipinfo2.Reset()

            Ipinfo2.AdapterIndex = cmbNIC.SelectedIndex

            ' Only starts the external-address request. The external IP and reverse DNS labels are
            ' filled later by WebBrowser1_DocumentCompleted.
            RealIP()
            SetControlText(lblIP, Ipinfo2.AdapterIPAddress)
            SetControlText(lblSubnet, Ipinfo2.AdapterSubnetMask)
            SetControlText(lblGateway, Ipinfo2.AdapterGateway)
            SetControlText(lblAdapter, Ipinfo2.AdapterPhysicalAddress)
            SetControlText(lblDHCP, Ipinfo2.AdapterDHCPServer)
            SetControlText(lblPWINS, Ipinfo2.AdapterPrimaryWINSServer)
            SetControlText(lblSWINS, Ipinfo2.AdapterSecondaryWINSServer)
            SetControlText(lblLObtained, Ipinfo2.AdapterLeaseObtained)

            ' A lease time containing this fixed date string is shown as blank rather than as a
            ' value.
            If lblLObtained.Text.ToString.Contains("1/1/1970") Then
                SetControlText(lblLObtained, "")
            End If

            lblLExpires.Text = Ipinfo2.AdapterLeaseExpires

            If lblLExpires.Text.ToString.Contains("1/1/1970") Then
                SetControlText(lblLExpires, "")

            End If

            SetControlText(lblHost, System.Environment.MachineName)

            Dim nodetype As NetBiosNodeType = IPGlobalProperties.GetIPGlobalProperties().NodeType
            SetControlText(lblNode, nodetype.ToString())

            SetControlText(lblScopeID, IPGlobalProperties.GetIPGlobalProperties().DhcpScopeName())
            ' The IPv4 MTU comes from the framework, matched by description against the reader's
            ' adapter. If several interfaces share a description, the last match sets the label.
            For i As Integer = 0 To NetworkInterface.GetAllNetworkInterfaces().Count() - 1
                If Ipinfo2.AdapterDescription = NetworkInterface.GetAllNetworkInterfaces()(i).Description Then
                Dim farInterface As IPInterfaceProperties = NetworkInterface.GetAllNetworkInterfaces()(i).GetIPProperties()
                If (farInterface IsNot Nothing) Then
                    If NetworkInterface.GetAllNetworkInterfaces()(i).Supports(NetworkInterfaceComponent.IPv4) Then
                        Dim IPV4int As IPv4InterfaceProperties = farInterface.GetIPv4Properties
                        If IPV4int IsNot Nothing Then
                                SetControlText(txtIpv4MTU, IPV4int.Mtu)
                            End If
                    End If
                End If
                End If
            Next


            cmbDNS.Items.Clear()
            ' The reader is pointed at the selected adapter again before its DNS list is read.
            Ipinfo2.AdapterIndex = cmbNIC.SelectedIndex
            Dim DNSstring As String = Ipinfo2.AdapterDNSServers.ToString()
            Dim DNSLength As Integer 'count of how many dns servers
            Dim DNSarray() As String
            ' The server list is one space-separated string. Each piece becomes one combo entry,
            ' so "a b" yields two items.
            DNSarray = Split(DNSstring, " ") 'files each server out
            DNSLength = DNSarray.Count 'set how many servers
            For object1 As Integer = 0 To DNSLength - 1
                AddToCMB(cmbDNS, DNSarray(object1))
            Next object1

            If cmbDNS.Items.Count > 0 Then
                cmbDNS.SelectedIndex = 0
            End If

            SetCHKState(chkRouting, Ipinfo2.RoutingEnabled)
            SetCHKState(chkBIOS, Ipinfo2.DNSEnabled)
            SetCHKState(chkWINS, Ipinfo2.ARPProxy)

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    'IPV6 end




    Private Sub cmbNIC_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNIC.SelectionChangeCommitted
        Try

            ' Refreshes at once, separately from the deferred refresh that cmbNIC_ValueChanged
            ' queues.
            IpGetIPv4()

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub


    Private Sub cmbNIC_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNIC.ValueChanged
        Try

            ' Each value change refills the details on the UI thread, after the change.
            Me.BeginInvoke(New MethodInvoker(AddressOf IpGetIPv4))

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub btnRelease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRelease.Click
        Dim sr As String
        Try
            ' The helper receives the same combo index, appended to "Release_", so it must see
            ' adapters in the reader's order.
            Ipinfo2.AdapterIndex = cmbNIC.SelectedIndex

            Try


                sr = "WinIPCFG_Release_Renew.exe Release_" & cmbNIC.SelectedIndex.ToString


                ' Shell runs the helper hidden and waits for it to exit, so the refresh below
                ' reads the state after the release.
                Shell(sr, AppWinStyle.Hide, True)


            Catch ex As Exception
                ' The helper and the refresh each have their own handler, so a failed helper run
                ' still refreshes the display.
                Errors.WriteToErrorLog(ex, False)
            End Try

            Try

                IpGetIPv4()

            Catch ex As Exception
                Errors.WriteToErrorLog(ex, False)
            End Try

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False)
        End Try

    End Sub

    Private Sub btnRenew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenew.Click
        Try
            Ipinfo2.AdapterIndex = cmbNIC.SelectedIndex

            Try
                ' As with release, the helper is run hidden with "Renew_" plus the adapter index,
                ' and the call waits for it to exit before the refresh.
                Shell("WinIPCFG_Release_Renew.exe Renew_" & cmbNIC.SelectedIndex.ToString, AppWinStyle.Hide, True)

            Catch ex As Exception
                Errors.WriteToErrorLog(ex, False)
            End Try


            Try

                IpGetIPv4()

            Catch ex As Exception
                Errors.WriteToErrorLog(ex, False)
            End Try

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False)
        End Try
    End Sub

    Private Sub btnReleaseA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReleaseA.Click
        Try
            Try

                Me.Cursor = Cursors.WaitCursor

                ' The index -1 is passed with the all-adapters command. Because the wait cursor is
                ' set inside this Try, an earlier failure still reaches the cursor reset below.
                Shell("WinIPCFG_Release_Renew.exe ReleaseAll_-1", AppWinStyle.Hide, True)

            Catch ex As Exception
                Errors.WriteToErrorLog(ex, False)
            End Try

            Try
                IpGetIPv4()
            Catch ex As Exception
                Errors.WriteToErrorLog(ex, False)
            End Try

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False) 'UnauthorizedAccessException
        End Try
    End Sub

    Private Sub btnRenewA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenewA.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            Try


                ' Here the refresh shares the helper's Try, so a failure while starting the helper
                ' skips the refresh.
                Shell("WinIPCFG_Release_Renew.exe RenewAll_-1", AppWinStyle.Hide, True)
                IpGetIPv4()
            Catch ex As Exception
                Errors.WriteToErrorLog(ex, False)
            End Try

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False) 'UnauthorizedAccessException
        End Try

    End Sub

    Private Sub RealIP()
        Try
            ' Navigation is asynchronous. The page text is handled in
            ' WebBrowser1_DocumentCompleted.
            WebBrowser1.Navigate("http://www.ipcheck.example/ip.asp")

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

        Try
            Dim webtextcode As String
            webtextcode = WebBrowser1.DocumentText

            Dim returned As Integer
            Dim ip As String
            Dim rdns As String

            ' The reply is expected as the address, then the "~~~" marker, then the reverse DNS
            ' name.
            returned = InStr(1, webtextcode, "~~~", CompareMethod.Text)

            ' returned > 1 requires at least one character before the marker. For "X~~~Y",
            ' returned is 2 and ip is "X". A reply without the marker leaves both labels
            ' unchanged.
            If returned > 1 Then

                ip = Mid(webtextcode, 1, returned - 1)

                '3 is the length of the tag used for revnds (its open)
                rdns = Mid(webtextcode, returned + 3, Len(webtextcode) - returned - 1)

                lblExternalIP.Text = ip
                SetControlText(lblReverseDNS, rdns)

            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    Private Sub Tabs_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles Tabs.SelectedTabChanged
        Try

            ' The second tab enlarges the group, tabs and form to fit the IPv6 details. The first
            ' tab restores the layout through Resethide.
            If Tabs.SelectedTab.Index = 1 Then
                UltraGroupBox1.Height = 442
                Tabs.Height = 428
                Me.Height = 490
            End If

            If Tabs.SelectedTab.Index = 0 Then

                Resethide()
            End If

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try


    End Sub

    Private Sub cmbNICv6_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNICv6.SelectionChangeCommitted
        Try
            ' Re-reads the details for the chosen interface, using the combo index as the position
            ' in a fresh interface list.
            IPv6Info()

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub


End Class
