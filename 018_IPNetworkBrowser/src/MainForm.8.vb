Imports nsoftware.IPWorksSSNMP

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Scan"

    ''' <summary>
    ''' The key of a device's root node: the address as a number (an IPv6 address by its first four
    ''' bytes).
    ''' </summary>
    Public Function IPToLong(ByVal ipAddress As String) As Long
        Dim b As Byte() = System.Net.IPAddress.Parse(Trim(ipAddress)).GetAddressBytes()
        Return (CLng(b(0)) << 24) Or (CLng(b(1)) << 16) Or (CLng(b(2)) << 8) Or CLng(b(3))
    End Function

    Public Function LongToIP(ByVal ipAddress As Long) As String
        Return ((ipAddress >> 24) And 255) & "." & ((ipAddress >> 16) And 255) & "." & ((ipAddress >> 8) And 255) & "." & (ipAddress And 255)
    End Function

    ''' <summary>
    ''' Stops a running scan; stopallthreads also ends the threads listed in MasterThreadList.
    ''' </summary>
    Public Sub CleanUp(ByVal stopallthreads As Boolean)
        performscan = False
        If stopallthreads AndAlso MasterThreadList IsNot Nothing Then
            For Each t As Threading.Thread In MasterThreadList
                Try
                    t.Abort()
                Catch
                End Try
            Next
            MasterThreadList.Clear()
        End If
    End Sub

    ''' <summary>
    ''' A GetNext has left the walked table when the agent reports an error or the end of its MIB,
    ''' or when object i no longer lies under the column (or table) the walk started from.
    ''' </summary>
    Private Function TableEnded(ByVal mgr As Snmpmgr, ByVal i As Integer, ByVal column As String) As Boolean
        Return mgr.ErrorStatus <> 0 OrElse Not mgr.Objects(i).Oid.StartsWith(column & ".") OrElse mgr.Objects(i).Value.StartsWith("error:")
    End Function

    Private Sub btnScanDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScanDevice.Click
        If performscan Then
            CleanUp(True)
            Exit Sub
        End If
        Dim ip As String = Trim(cmbSingIPAdd.Text)
        Try
            ' An empty name would resolve to this machine's own addresses.
            If ip = "" Then Throw New FormatException()
            Select Case detectIPversion(ip)
                Case AddressType.Invalid, AddressType.Host
                    ip = System.Net.Dns.GetHostAddresses(ip)(0).ToString
            End Select
        Catch ex As Exception
            MessageBox.Show("Please enter a valid hostname or IP address.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        AddtoCMB(cmbSingIPAdd, Trim(cmbSingIPAdd.Text))
        SingleScan = True
        Scan(btnScanDevice, New String() {ip})
    End Sub

    Private Sub btnScanSubnet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScanSubnet.Click
        If performscan Then
            CleanUp(True)
            Exit Sub
        End If
        If detectIPversion(Trim(cmbSubnetAdd.Text)) <> AddressType.IPv4 Or detectIPversion(Trim(cmbSubnetMask.Text)) <> AddressType.IPv4 Then
            MessageBox.Show("Please enter a valid IPv4 subnet address and subnet mask.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        AddtoCMB(cmbSubnetAdd, Trim(cmbSubnetAdd.Text))
        AddtoCMB(cmbSubnetMask, Trim(cmbSubnetMask.Text))
        Dim mask As Long = IPToLong(cmbSubnetMask.Text)
        Dim first As Long = IPToLong(cmbSubnetAdd.Text) And mask
        Dim last As Long = first Or (Not mask And &HFFFFFFFFL)
        ' The network and broadcast addresses are left out where the subnet has hosts between them.
        If last - first > 1 Then
            first += 1
            last -= 1
        End If
        SingleScan = False
        Scan(btnScanSubnet, Addresses(first, last))
    End Sub

    Private Sub btnScanRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScanRange.Click
        If performscan Then
            CleanUp(True)
            Exit Sub
        End If
        If detectIPversion(Trim(cmbBeginIPAdd.Text)) <> AddressType.IPv4 Or detectIPversion(Trim(cmbEndIPAdd.Text)) <> AddressType.IPv4 OrElse IPToLong(cmbEndIPAdd.Text) < IPToLong(cmbBeginIPAdd.Text) Then
            MessageBox.Show("Please enter a valid IPv4 range: the ending address must not come before the beginning address.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        AddtoCMB(cmbBeginIPAdd, Trim(cmbBeginIPAdd.Text))
        AddtoCMB(cmbEndIPAdd, Trim(cmbEndIPAdd.Text))
        SingleScan = False
        Scan(btnScanRange, Addresses(IPToLong(cmbBeginIPAdd.Text), IPToLong(cmbEndIPAdd.Text)))
    End Sub

    Private Iterator Function Addresses(ByVal first As Long, ByVal last As Long) As IEnumerable(Of String)
        For n As Long = first To last
            Yield LongToIP(n)
        Next
    End Function

    ''' <summary>
    ''' Scans each address in turn; while it runs the scan button reads "Stop", and a click on it
    ''' ends the scan after the current step.
    ''' </summary>
    Private Sub Scan(ByVal button As Infragistics.Win.Misc.UltraButton, ByVal ips As IEnumerable(Of String))
        Dim caption As String = button.Text
        performscan = True
        button.Text = "Stop"
        trvMain.Visible = True
        Try
            For Each ip As String In ips
                Application.DoEvents()
                If performscan = False Then Exit For
                ScanHost(ip)
            Next
            LoggingForm.LogData("Scan finished")
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        Finally
            performscan = False
            button.Text = caption
        End Try
    End Sub

    ''' <summary>
    ''' One device: its root node (address and, when its agent answers, its name), the SNMP walks
    ''' when "Use SNMP" is on and the agent answers, then its shares. In a subnet or range scan a
    ''' device that gives neither is not listed.
    ''' </summary>
    Private Sub ScanHost(ByVal ip As String)
        Dim key As String = IPToLong(ip).ToString
        If trvMain.Nodes.Exists(key) Then trvMain.Nodes.Remove(trvMain.Nodes(key))
        LoggingForm.LogData("Scanning " & ip)
        Dim name As String = Nothing
        If chk1.Checked Then name = GetSysName(ip)
        trvMain.Nodes.Add(key, If(name Is Nothing, ip, ip & " - " & name))
        If name IsNot Nothing Then
            GetifTableMib(ip)
            GetifXEntryTableMib(ip)
            GetipAdEntryMib(ip)
            Getipv6AdEntryMib(ip)
            GetipNetToMediaTableMib(ip)
            GetipNetToPhysicalEntryMib(ip)
            Getipv6NetToMediaTableMib(ip)
            GetUDPTableMib(ip)
            GetipxBasicSysEntryMib(ip)
            GetrptrRptrInfoMib(ip)
            GetSnapShotRoutingMib(ip)
        End If
        If performscan Then GetSharedInfo(ip)
        If Not SingleScan AndAlso name Is Nothing AndAlso trvMain.Nodes(key).Nodes.Count = 0 Then trvMain.Nodes.Remove(trvMain.Nodes(key))
    End Sub

    ''' <summary>sysName.0 of the device, or Nothing when its agent does not answer.</summary>
    Private Function GetSysName(ByVal ip As String) As String
        Dim snmpClient As New Snmpmgr
        setipv(snmpClient)
        SetSNMP(snmpClient, ip)
        snmpClient.Timeout = 2
        snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.1.5.0"))
        Try
            snmpClient.SendGetRequest()
            If snmpClient.ErrorStatus = 0 Then Return snmpClient.Objects(0).Value
        Catch ex As Exception
            LoggingForm.LogData(ip & " : " & ex.Message)
        Finally
            snmpClient.Dispose()
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Walks ifTable and adds an "Interfaces" node with one child per interface (ifDescr) holding
    ''' its type, MTU, speed, physical address and states.
    ''' </summary>
    Public Sub GetifTableMib(ByVal IPAddress As String)
        Dim snmpClient As Snmpmgr = Nothing
        Try
            snmpClient = New Snmpmgr
            setipv(snmpClient)
            SetSNMP(snmpClient, IPAddress)
            Dim original As String = IPToLong(IPAddress).ToString
            Dim tablenode As String = original & "IfTable"
            For c As Integer = 1 To 8
                snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.2.2.1." & c))
            Next
            snmpClient.Timeout = 2
            Do
                Application.DoEvents()
                If performscan = False Then Exit Sub
                Try
                    snmpClient.SendGetNextRequest()
                Catch
                    Exit Do
                End Try
                If TableEnded(snmpClient, 0, "1.3.6.1.2.1.2.2.1.1") Then Exit Do
                With snmpClient.Objects
                    If Not trvMain.Nodes(original).Nodes.Exists(tablenode) Then trvMain.Nodes(original).Nodes.Add(tablenode, "Interfaces")
                    Dim k As String = tablenode & .Item(0).Value
                    Dim n = trvMain.Nodes(original).Nodes(tablenode).Nodes.Add(k, .Item(1).Value)
                    n.Nodes.Add(k & "ifType", "Interface type  :  " & GetInterfaceType(CInt(Val(.Item(2).Value))))
                    n.Nodes.Add(k & "ifMtu", "Largest datagram (MTU)  :  " & .Item(3).Value)
                    n.Nodes.Add(k & "ifSpeed", "Bandwidth in bits per second  :  " & .Item(4).Value)
                    n.Nodes.Add(k & "ifPhysAddress", "Physical address  :  " & BitConverter.ToString(.Item(5).ValueB))
                    n.Nodes.Add(k & "ifAdminStatus", "Administrative status  :  " & GetInterFaceAdminStatus(CInt(Val(.Item(6).Value))))
                    n.Nodes.Add(k & "ifOperStatus", "Operational state  :  " & GetInterFaceOperationalState(CInt(Val(.Item(7).Value))))
                End With
            Loop
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, False)
        Finally
            If snmpClient IsNot Nothing Then
                snmpClient.Dispose()
            End If
        End Try
    End Sub

#End Region

End Class
