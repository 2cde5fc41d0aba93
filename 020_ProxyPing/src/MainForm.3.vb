' Runs a ping from a remote proxy device toward a target host and adds the outcome as a new row in
' the results grid, alongside the status-bar and grid-clearing helpers. doproxyping checks both
' addresses and the chosen credential set, then either hands off to a scripted telnet form or
' builds one row of the proxy's ping table over SNMP: row state, owner, protocol, target, count,
' size and delay, then a check that the row reads back as state 2, activation, polling for
' completion and a read of five result columns. The form-level flag doping is shared with the
' caller: it is checked before each SNMP step so that clearing it aborts the run, and every exit
' path clears it and calls resetPrxyPingbtn. SetStatus is called at each step, so the status bar
' and the logging form both trace progress.
Imports nsoftware.IPWorksSSNMP
Imports Infragistics.Win.UltraWinGrid
Imports System.Net
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every early exit clears doping and resets the button, so the form can start a new run
    ''' whether this one finished, failed or was aborted.
    ''' </summary>
    Public Sub doproxyping()
        Try
            'Initialize and set up SNMP values
            Dim strRound As String
            ' Each doubled ampersand in the credential text becomes a single one, so "ab&&cd" is
            ' stored as "ab&cd". The value is only shown in the grid's Community String column.
            Dim strCommunity As String = Replace(txtsnmpcred.Text, "&&", "&")
            ' These two keep the raw box text for the grid. They are not the resolved address that
            ' is sent to the device.
            Dim strProxyIP = txtproxyIP.Text
            Dim strTargetIP = txtdesthost.Text
            ' The result strings are filled from the final SNMP read. They stay Nothing if that
            ' read returns no matching OID.
            Dim strPacketsSent As String
            Dim strPacketsReceived As String
            Dim strFastPing As String
            Dim strSlowPing As String

            ' The validation order is proxy, then target, then credential row. The first failure
            ' shows its dialog and ends the run before any network traffic.
            If detectIPversion(txtproxyIP.Text) = AddressType.Invalid Then
                MessageBox.Show("Invalid proxy host name or IP address. Please verify proxy device address and try again.", "Invalid Proxy Device Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
                doping = False
                resetPrxyPingbtn()
                SetStatus("Invalid Proxy Address")
                Exit Sub
            End If
            If detectIPversion(txtdesthost.Text) = AddressType.Invalid Then
                MessageBox.Show("Invalid target host name or IP address. Please verify target device address and try again.", "Invalid Target Host Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
                doping = False
                resetPrxyPingbtn()
                SetStatus("Invalid Target Address")
                Exit Sub
            End If
            ' A CredRowIndex of -1 means no credential row is selected. SetSNMP later needs a real
            ' row index.
            If CredRowIndex = -1 Then
                'no rows with data
                MessageBox.Show("Please select a valid SNMP credential set.", "Invalid Credential Set", MessageBoxButtons.OK, MessageBoxIcon.Error)
                doping = False
                resetPrxyPingbtn()
                SetStatus("Invalid Credential Set")
                Exit Sub
            End If
            ' The ICMP ping to the proxy, with a 3000 ms timeout, only decides which error dialog
            ' appears if an SNMP request fails. A reachable proxy that rejects SNMP is reported as
            ' a credential problem, and an unreachable one as a timeout.
            Dim IsProxyReachable As Boolean = My.Computer.Network.Ping(txtproxyIP.Text, 3000)
            'find out if IPv6. If so, warn user that SNMP proxy doesnt work, offer scripted telnet instead
            Dim useScriptedTelnet As Boolean = False
            ' CheckedIndex 1 on the radio control forces the telnet path even for IPv4 targets.
            If RadioTelnet.CheckedIndex = 1 Then
                useScriptedTelnet = True
            End If
            If useScriptedTelnet = False Then
                ' The IPv6 check only runs on the SNMP path. Declining the offer ends the run
                ' without a status message.
                If detectIPversion(txtdesthost.Text) = AddressType.IPv6 Then
                    'this is ipv6, not supported by snmp proxy.
                    If MessageBox.Show("The desired destination address apears to be an IPv6 address. Currently there is no IPv6 SNMP MIB support for ping relay. Would you like to try ""Scripted Telnet"" instead?.", "IPv6 SNMP Proxy Ping Not Yet Supported", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        useScriptedTelnet = True
                    Else
                        doping = False
                        resetPrxyPingbtn()
                        Exit Sub
                    End If
                End If
            End If
            If useScriptedTelnet = True Then
                SetStatus("Initializing Scripted Telnet")
                ' Errors from Show are ignored so that BringToFront and the script run still
                ' happen.
                If zTelnet_Script.Hidden = False Then
                    Try
                        zTelnet_Script.Show(Me)
                    Catch
                    End Try
                    zTelnet_Script.BringToFront()
                End If
                ' The telnet form runs its "proxyping" script. This method does not clear doping
                ' or reset the button on this path.
                zTelnet_Script.zTelnet_Run_Script("proxyping")
            Else
                'call snmp function to ensure snmp properties are set correctly
                Using mgr As New Snmpmgr
                ' SetSNMP configures the manager for the proxy address and the selected credential
                ' row. Each request below reuses these settings.
                SetSNMP(mgr, txtproxyIP.Text, CredRowIndex)
                mgr.Objects.Clear()
                ' A GET of the standard sysName object serves as a reachability and credential
                ' test before any table writes. The value read is not used later.
                mgr.Objects.Add(New SNMPObject("1.3.6.1.2.1.1.5.0"))
                ' The timeout is set again before every request. Each step rebuilds the object
                ' list from scratch.
                mgr.Timeout = 2
                Dim strsysname As String
                Try
                    ' Failures of this GET and of the first SET are reported to the user. From the
                    ' next SET on, request errors are swallowed, and problems only surface when
                    ' the row state is read back.
                    mgr.SendGetRequest()
                Catch ex As Exception
                    If IsProxyReachable = True Then
                        MessageBox.Show("An error occured while trying to set up Proxy Ping. Please verifiy the SNMP security credentials are read-write." & vbCrLf & "Please select ""SNMP Settings"" and either add or edit the appropriate SNMP read-write credentials to use, and try again." & vbCrLf & "Read-Write credentials are required to create an entry in the proxy device ping table.", "SNMP Credential Set Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        doping = False
                        resetPrxyPingbtn()
                        SetStatus("SNMP Credential Set Error")
                        Exit Sub
                    Else
                        MessageBox.Show("An error occured while testing SNMP credential information. The proxy device does not appear to be responding. Please verify the address and credential information, and try again.", "Proxy Response Timeout", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        doping = False
                        resetPrxyPingbtn()
                        SetStatus("Proxy Response Timeout")
                        Exit Sub
                    End If
                End Try
                strsysname = mgr.Objects(0).Value
                Dim arrByte() As Byte
                ' Each SET builds its object the same way: the ASCII bytes of the value, then
                ' SetValue, then Value assigned to the same number or text.
                arrByte = System.Text.Encoding.ASCII.GetBytes("6")
                SetStatus("Intializing Proxy Ping")
                ' The abort check runs after the status update, so the status briefly shows the
                ' next step before "User Aborted".
                If doping = False Then
                    resetPrxyPingbtn()
                    SetStatus("User Aborted")
                    Exit Sub
                End If
                mgr.Objects.Clear()
                ' Column 16 with the row index 4356 is the row-state column, which every state
                ' write and read in this method addresses. Writing 6 is the RowStatus destroy
                ' code, so any entry left at that index is cleared first, and this write also
                ' tests write access.
                mgr.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.16.1.1.1.16.4356", arrByte, SNMPObjectTypes.otInteger))
                mgr.Objects(0).SetValue(arrByte, 1, arrByte.Length)
                mgr.Objects(0).Value = 6
                mgr.Timeout = 2
                Try
                    mgr.SendSetRequest()
                Catch ex As Exception
                    If IsProxyReachable = True Then
                        MessageBox.Show("An error occured while trying to set up Proxy Ping. Please verifiy the SNMP security credentials are read-write." & vbCrLf & "Please select ""SNMP Settings"" and either add or edit the appropriate SNMP read-write credentials to use, and try again." & vbCrLf & "Read-Write credentials are required to create an entry in the proxy device ping table.", "SNMP Credential Set Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        doping = False
                        resetPrxyPingbtn()
                        SetStatus("SNMP Credential Set Error")
                        Exit Sub
                    Else
                        MessageBox.Show("An error occured while testing SNMP credential information. The Proxy device does not appear to be responding. Please verify the IP address and credential information, and try again.", "Proxy Response Timeout", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        doping = False
                        resetPrxyPingbtn()
                        SetStatus("Proxy Response Timeout")
                        Exit Sub
                    End If
                End Try
                ' An agent can refuse the SET with a noAccess error without an exception being
                ' raised. This check catches that case for the first write only.
                If mgr.ErrorDescription = "noAccess" Then
                    If IsProxyReachable = True Then
                        MessageBox.Show("An error occured while trying to set up Proxy Ping. Please verifiy the SNMP security credentials are read-write." & vbCrLf & "Please select ""SNMP Settings"" and either add or edit the appropriate SNMP read-write credentials to use, and try again." & vbCrLf & "Read-Write credentials are required to create an entry in the proxy device ping table.", "SNMP Credential Set Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        doping = False
                        resetPrxyPingbtn()
                        SetStatus("SNMP Credential Set Error")
                        Exit Sub
                    Else
                        MessageBox.Show("An error occured while testing SNMP credential information. The Proxy device does not appear to be responding. Please verify the IP address and credential information, and try again.", "Proxy Response Timeout", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        doping = False
                        resetPrxyPingbtn()
                        SetStatus("Proxy Response Timeout")
                        Exit Sub
                    End If
                End If
                ' Writing 5 to the row-state column asks the device to create the entry and hold
                ' it until activation. The remaining column writes fill it in.
                arrByte = System.Text.Encoding.ASCII.GetBytes("5")
                mgr.Objects.Clear()
                mgr.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.16.1.1.1.16.4356", arrByte, SNMPObjectTypes.otInteger))
                mgr.Objects(0).SetValue(arrByte, 1, arrByte.Length)
                mgr.Objects(0).Value = 5
                mgr.Timeout = 2
                SetStatus("Create New Instance of Proxy Ping on Device")
                If doping = False Then
                    resetPrxyPingbtn()
                    SetStatus("User Aborted")
                    Exit Sub
                End If
                Try
                    mgr.SendSetRequest()
                Catch
                End Try
                ' The Windows account name of the current user, such as a domain-qualified login,
                ' is written to column 15 as an octet string.
                arrByte = System.Text.Encoding.ASCII.GetBytes(My.User.Name)
                mgr.Objects.Clear()
                mgr.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.16.1.1.1.15.4356", arrByte, SNMPObjectTypes.otOctetString))
                mgr.Objects(0).SetValue(arrByte, 1, arrByte.Length)
                mgr.Objects(0).Value = My.User.Name
                mgr.Timeout = 2
                SetStatus("Associating Instance with Current User")
                If doping = False Then
                    resetPrxyPingbtn()
                    SetStatus("User Aborted")
                    Exit Sub
                End If
                Try
                    mgr.SendSetRequest()
                Catch
                End Try
                arrByte = System.Text.Encoding.ASCII.GetBytes("1")
                mgr.Objects.Clear()
                ' The protocol column gets the integer 1. As with the other column writes, a
                ' failure here is swallowed.
                mgr.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.16.1.1.1.2.4356", arrByte, SNMPObjectTypes.otInteger))
                mgr.Objects(0).SetValue(arrByte, 1, arrByte.Length)
                mgr.Objects(0).Value = 1
                mgr.Timeout = 2
                SetStatus("Setting Instance Protocol")
                If doping = False Then
                    resetPrxyPingbtn()
                    SetStatus("User Aborted")
                    Exit Sub
                End If
                Try
                    mgr.SendSetRequest()
                Catch
                End Try
                'target device call to SNMP function
                'enter destination IP address. use dns to ensure we have correct IP. (in case device is added with DNS ID)

                Dim deviceDNS As System.Net.IPHostEntry = Dns.GetHostEntry(txtdesthost.Text)
                Dim targetDeviceIPAddress As String = Nothing
                Dim deviceAddress As System.Net.IPAddress
                For Each deviceAddress In deviceDNS.AddressList
                    If deviceAddress.ToString.Contains(".") Then
                        targetDeviceIPAddress = deviceAddress.ToString
                        arrByte = deviceAddress.GetAddressBytes()
                    End If
                Next
                ' With no IPv4 result, the box text is parsed directly. If that text is not a
                ' literal address, Parse throws and the outer handler logs the error.
                If targetDeviceIPAddress = Nothing Then
                    targetDeviceIPAddress = txtdesthost.Text
                    arrByte = IPAddress.Parse(targetDeviceIPAddress).GetAddressBytes()
                End If
                mgr.Objects.Clear()
                ' The address goes out as a raw octet string. Unlike the integer columns, no Value
                ' is assigned afterwards.
                mgr.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.16.1.1.1.3.4356", arrByte, SNMPObjectTypes.otOctetString))
                mgr.Timeout = 2
                SetStatus("Setting Instance Target Device")
                If doping = False Then
                    resetPrxyPingbtn()
                    SetStatus("User Aborted")
                    Exit Sub
                End If
                Try
                    mgr.SendSetRequest()
                Catch
                End Try
                'number of packets to send. this is setting in Settings.vb
                arrByte = System.Text.Encoding.ASCII.GetBytes(My.Settings.NumPings)
                mgr.Objects.Clear()
                mgr.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.16.1.1.1.4.4356", arrByte, SNMPObjectTypes.otInteger))
                mgr.Objects(0).SetValue(arrByte, 1, arrByte.Length)
                mgr.Objects(0).Value = My.Settings.NumPings
                mgr.Timeout = 2
                SetStatus("Setting Number of Packets")
                If doping = False Then
                    resetPrxyPingbtn()
                    SetStatus("User Aborted")
                    Exit Sub
                End If
                Try
                    mgr.SendSetRequest()
                Catch
                End Try
                'packet size to send. 
                arrByte = System.Text.Encoding.ASCII.GetBytes(My.Settings.PacketSize)
                mgr.Objects.Clear()
                mgr.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.16.1.1.1.5.4356", arrByte, SNMPObjectTypes.otInteger))
                mgr.Objects(0).SetValue(arrByte, 1, arrByte.Length)
                mgr.Objects(0).Value = My.Settings.PacketSize
                mgr.Timeout = 2
                SetStatus("Setting Packet Size")
                If doping = False Then
                    resetPrxyPingbtn()
                    SetStatus("User Aborted")
                    Exit Sub
                End If
                Try
                    mgr.SendSetRequest()
                Catch
                End Try

                'delay between pings. unit is milliseconds, not seconds like with command line.
                arrByte = System.Text.Encoding.ASCII.GetBytes(My.Settings.InnerPacketDelay)
                mgr.Objects.Clear()
                mgr.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.16.1.1.1.7.4356", arrByte, SNMPObjectTypes.otInteger))
                mgr.Objects(0).SetValue(arrByte, 1, arrByte.Length)
                mgr.Objects(0).Value = My.Settings.InnerPacketDelay
                mgr.Timeout = 2
                SetStatus("Setting Inner Packet Delay")
                If doping = False Then
                    resetPrxyPingbtn()
                    SetStatus("User Aborted")
                    Exit Sub
                End If
                Try
                    mgr.SendSetRequest()
                Catch
                End Try

                'read state of table entry
                mgr.Objects.Clear()
                ' The row state is read back here. A correctly filled entry is expected to report
                ' 2 before it can be started.
                mgr.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.16.1.1.1.16.4356", Nothing, SNMPObjectTypes.otInteger))
                mgr.Timeout = 2
                SetStatus("Pinging..")
                If doping = False Then
                    resetPrxyPingbtn()
                    SetStatus("User Aborted")
                    Exit Sub
                End If
                Try
                    mgr.SendGetRequest()
                Catch
                End Try

                ' A failure reading Value shows error A93. Because intCNTLState is still 0 at that
                ' point, the code in the message reads 0.
                Dim intCNTLState As Integer
                Try
                    intCNTLState = mgr.Objects(0).Value
                Catch ex As Exception
                    MessageBox.Show("There Seems To Be an Error Trying to Proxy Ping. Error A93.  If This Error Persists Please Contact garlaVo. Error Code: " + intCNTLState.ToString, "Proxy Ping Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    SetStatus("Proxy Ping Failed")
                    doping = False
                    resetPrxyPingbtn()
                    Exit Sub
                End Try
                ' Any state other than 2 shows error 87B with the state that was read. This is
                ' where failed column writes from earlier steps become visible.
                If intCNTLState = 2 Then
                    'proxy ping entry is ready, have to set 1 to go to next step to get result 
                Else
                    MessageBox.Show("There Seems To Be an Error Trying to Proxy Ping. Error 87B.  If This Error Persists Please Contact garlaVo. Error Code: " + intCNTLState.ToString, "Proxy Ping Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    SetStatus("Proxy Ping Failed")
                    doping = False
                    resetPrxyPingbtn()
                    Exit Sub
                End If
                'set state of table entry to active '1'. start ping
                arrByte = System.Text.Encoding.ASCII.GetBytes("1")
                mgr.Objects.Clear()
                mgr.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.16.1.1.1.16.4356", arrByte, SNMPObjectTypes.otInteger))
                mgr.Objects(0).SetValue(arrByte, 1, arrByte.Length)
                ' Writing 1 to the row-state column activates the entry, and the device starts
                ' pinging.
                mgr.Objects(0).Value = "1"
                mgr.Timeout = 2
                Try
                    mgr.SendSetRequest()
                Catch
                End Try
                'Wait untill ping is complete
                Do
                    SetStatus("Waiting For Proxy Ping Results...")
                    If doping = False Then
                        resetPrxyPingbtn()
                        SetStatus("User Aborted")
                        Exit Sub
                    End If
                    mgr.Objects.Clear()
                    mgr.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.16.1.1.1.14.4356", Nothing, SNMPObjectTypes.otOctetString))
                    mgr.Timeout = 2
                    Try
                        mgr.SendGetRequest()
                    Catch
                    End Try
                    ' The returned value is compared as text, so only the exact string "1" ends
                    ' the loop.
                    If CType(mgr.Objects(0).Value.ToString, String) = "1" Then       'ping is complete
                        Exit Do
                    Else
                        Application.DoEvents()
                    End If
                Loop
                SetStatus("Gathering Ping Results...")
                If doping = False Then
                    resetPrxyPingbtn()
                    SetStatus("User Aborted")
                    Exit Sub
                End If
                mgr.Objects.Clear()

                ' Five result columns are requested in one GET. As the assignments below show, 9
                ' is packets sent, 10 received, 11 fastest, 12 average and 13 slowest.
                mgr.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.16.1.1.1.9.4356", Nothing, SNMPObjectTypes.otOctetString))
                mgr.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.16.1.1.1.10.4356", Nothing, SNMPObjectTypes.otOctetString))
                mgr.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.16.1.1.1.11.4356", Nothing, SNMPObjectTypes.otOctetString))
                mgr.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.16.1.1.1.12.4356", Nothing, SNMPObjectTypes.otOctetString))
                mgr.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.16.1.1.1.13.4356", Nothing, SNMPObjectTypes.otOctetString))
                mgr.Timeout = 2
                Try
                    mgr.SendGetRequest()
                Catch
                End Try
                ' Values are matched by OID rather than by position, so the five fields are
                ' assigned even if the response order changes. Indexes 0 to 4 are read, so all
                ' five objects must be present.
                Dim counter As Integer = 0
                Do
                    Select Case mgr.Objects(counter).Oid
                        Case "1.3.6.1.4.1.9.9.16.1.1.1.9.4356"
                            strPacketsSent = mgr.Objects(counter).Value
                        Case "1.3.6.1.4.1.9.9.16.1.1.1.10.4356"
                            strPacketsReceived = mgr.Objects(counter).Value
                        Case "1.3.6.1.4.1.9.9.16.1.1.1.11.4356"
                            strFastPing = mgr.Objects(counter).Value
                        Case "1.3.6.1.4.1.9.9.16.1.1.1.12.4356"
                            strRound = mgr.Objects(counter).Value
                        Case "1.3.6.1.4.1.9.9.16.1.1.1.13.4356"
                            strSlowPing = mgr.Objects(counter).Value
                    End Select
                    counter = counter + 1
                Loop Until counter > 4
                SetStatus("Complete")
                ' A row is appended to the data source, and the writes below target the grid's
                ' last row. This relies on that new row appearing last in the grid.
                UltraDataSource1.Rows.Add()
                'go to data grid. set rows to results. 
                If strProxyIP = "error: noSuchInstancems" Or strProxyIP = "error: noSuchInstance" Then
                    strProxyIP = ""
                End If
                If strTargetIP = "error: noSuchInstancems" Or strTargetIP = "error: noSuchInstance" Then
                    strTargetIP = ""
                End If
                If strCommunity = "error: noSuchInstancems" Or strCommunity = "error: noSuchInstance" Then
                    strCommunity = ""
                End If
                ' Round-trip values gain a "ms" suffix, so "12" becomes "12ms", while a
                ' noSuchInstance error leaves the cell blank.
                If strFastPing = "error: noSuchInstancems" Or strFastPing = "error: noSuchInstance" Then
                    strFastPing = ""
                Else
                    strFastPing = strFastPing & "ms"        'cisco outputs round trip times in milliseconds
                End If
                If strSlowPing = "error: noSuchInstancems" Or strSlowPing = "error: noSuchInstance" Then
                    strSlowPing = ""
                Else
                    strSlowPing = strSlowPing & "ms"
                End If

                If strRound = "error: noSuchInstancems" Or strRound = "error: noSuchInstance" Then
                    strRound = ""
                Else
                    strRound = strRound & "ms"
                End If
                'create new row in datagrid, enter information.
                UltraGrid1.Rows(UltraGrid1.Rows.Count - 1).Cells("Proxy Hostname/IP").Value = strProxyIP
                UltraGrid1.Rows(UltraGrid1.Rows.Count - 1).Cells("Target Hostname/IP").Value = strTargetIP
                UltraGrid1.Rows(UltraGrid1.Rows.Count - 1).Cells("Community String").Value = strCommunity
                Try
                    ' If 4 of 5 packets came back, the cell reads "4/5 80%". Text that CInt cannot
                    ' convert throws, and the catch leaves the cell empty.
                    UltraGrid1.Rows(UltraGrid1.Rows.Count - 1).Cells("Packets Received/Sent").Value = strPacketsReceived & "/" & strPacketsSent & " " & (CInt(strPacketsReceived) / CInt(strPacketsSent) * 100).ToString & "%"
                Catch ex As Exception
                    UltraGrid1.Rows(UltraGrid1.Rows.Count - 1).Cells("Packets Received/Sent").Value = ""
                End Try
                UltraGrid1.Rows(UltraGrid1.Rows.Count - 1).Cells("Fastest Round Trip").Value = strFastPing
                UltraGrid1.Rows(UltraGrid1.Rows.Count - 1).Cells("Slowest Round Trip").Value = strSlowPing
                UltraGrid1.Rows(UltraGrid1.Rows.Count - 1).Cells("Average Round Trip").Value = strRound
                ' On success the button is reset before doping is cleared, and DoEvents lets the
                ' grid and status bar repaint before the method returns.
                resetPrxyPingbtn()
                doping = False
                Application.DoEvents()

                End Using
            End If
        Catch ex As Exception
            ' Unexpected errors, such as a failed DNS lookup, are written to the error log and end the run.
            ' No dialog is shown.
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            ' Even when the run ends in an unexpected error, the flag and the button are restored
            ' so another run can start.
            doping = False
            resetPrxyPingbtn()
        End Try
    End Sub
    ''' <summary>
    ''' Each status message is shown in the status bar's "status" panel and also passed to the
    ''' logging form, so the log records every step of a run, including aborts and failures.
    ''' </summary>
    Public Sub SetStatus(ByVal Text As String)
        UltraStatusBar1.Panels("status").Text = Text
        LoggingForm.LogData(Text)
    End Sub
    ''' <summary>
    ''' Clears all result rows by emptying the data source behind the grid. Errors are written to
    ''' the error log rather than shown.
    ''' </summary>
    Private Sub UltraButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        Try
            UltraDataSource1.Rows.Clear()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        Try
            ' The selection is walked from its last entry to its first. When the selection is in
            ' row order, each removal then happens below rows not yet removed, so their Index
            ' values stay correct.
            For I As Integer = UltraGrid1.Selected.Rows.Count - 1 To 0 Step -1
                UltraDataSource1.Rows.RemoveAt(UltraGrid1.Selected.Rows(I).Index)
            Next
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

End Class
