Imports IP_Network_Browser
Imports Infragistics.Win.UltraWinTree

''' <summary>
''' 018 IP Network Browser on a fresh settings folder and database per test, scanning the stand-in
''' routers (stubs/hosts/snmpd on 127.0.0.1 and ::1, stubs/hosts/snmpd-lan on 127.0.1.1-3; no agent on
''' 127.0.1.4 and up) and the stand-in file server (stubs/hosts/samba, listed by its "net view" stand-in);
''' this machine's neighbours include the sweep link's (stubs/hosts/sweep).
''' </summary>
Public Class IPNetworkBrowserTests
    Private Shared ReadOnly Forms As IP_Network_Browser.My.MyProject.MyForms = IP_Network_Browser.My.MyProject.Forms
    Private Shared ReadOnly Here As String = IO.Path.GetDirectoryName(GetType(IPNetworkBrowserTests).Assembly.Location)

    Shared Sub New()
        Dim dir = New IO.DirectoryInfo(Here)
        Do Until IO.Directory.Exists(IO.Path.Combine(dir.FullName, "stubs/hosts/samba"))
            dir = dir.Parent
        Loop
        For Each host In {"snmpd-lan", "samba", "sweep"}
            Using p = Process.Start(New ProcessStartInfo("bash", "stubs/hosts/" & host & "/start.sh") With {.WorkingDirectory = dir.FullName, .UseShellExecute = False})
                p.WaitForExit()
            End Using
        Next
        Environment.SetEnvironmentVariable("PATH", IO.Path.Combine(dir.FullName, "stubs/hosts/samba/bin") & ":" & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    ''' <summary>The main form as the program shows it, with its own first-run settings folder and database.</summary>
    Private Shared Function Fresh() As MainForm
        Forms.MainForm = Nothing ' a form a failed test left behind
        Environment.CurrentDirectory = Here
        Environment.SetEnvironmentVariable("LOCALAPPDATA", IO.Path.Combine(IO.Path.GetTempPath(), "garlavo018-" & Guid.NewGuid().ToString("N")))
        UserAppData.Main_AppPath()
        IO.Directory.CreateDirectory(UserAppData.SettingsPath & "\SQLITE")
        IO.Directory.CreateDirectory(UserAppData.SettingsPath & "\GlobalSettings")
        mainModule.ConnString()
        mainModule.Create3dSNMP_DB(IP_Network_Browser.My.MySettings.Default.ConnectionString)
        IP_Network_Browser.My.MySettings.Default.Reset()
        mainModule.ConnString()
        Dim f = Forms.MainForm
        f.Show()
        Application.DoEvents()
        f.chk1.Checked = True
        Return f
    End Function

    Private Shared Sub Done(f As MainForm)
        Forms.MainForm = Nothing
        If Forms.LoggingForm IsNot Nothing Then Forms.LoggingForm.Close()
    End Sub

    Private Shared Sub ScanDevice(f As MainForm, ip As String)
        f.cmbSingIPAdd.Text = ip
        Click(f, "btnScanDevice_Click")
    End Sub

    Private Shared Sub Neighbour(args As String)
        Using p = Process.Start(New ProcessStartInfo("ip", "neigh " & args & " 10.206.0.9 dev gsw0") With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
    End Sub

    Private Shared Function Texts(n As UltraTreeNode) As List(Of String)
        Return n.Nodes.Select(Function(c) c.Text).ToList()
    End Function

    <Fact>
    Public Sub Job1_ScanDeviceByName_ShowsItsTablesAndShares_EachWalkEndsWithItsTable()
        Dim f = Fresh()
        Neighbour("replace lladdr 8e:7f:66:f3:60:78 nud permanent")
        ScanDevice(f, "localhost")
        Neighbour("del")
        Dim dev = f.trvMain.Nodes(f.IPToLong("127.0.0.1").ToString)
        Assert.Equal("127.0.0.1 - " & Net.Dns.GetHostName(), dev.Text)
        Dim tables = Texts(dev)
        For Each t In {"Interfaces", "IfxTable MIB", "IPv4 Address Entry Information", "UDP Services", "Shared"}
            Assert.Contains(t, tables)
        Next
        ' One row per interface, named: neither interface walk runs on into the counters of the next column.
        For Each t In {"Interfaces", "IfxTable MIB"}
            Dim names = Texts(dev.Nodes.First(Function(c) c.Text = t))
            Assert.Contains("lo", names)
            Assert.DoesNotContain(names, Function(x) IsNumeric(x))
        Next
        Dim shares = dev.Nodes.First(Function(c) c.Text = "Shared")
        Assert.Equal({"Public - Public files"}, Texts(shares.Nodes.First(Function(c) c.Text = "Shared Folders")))
        Assert.Equal({"LaserJet - Office laser printer"}, Texts(shares.Nodes.First(Function(c) c.Text = "Shared Printers")))
        ' MAC octets of 80 and above read as themselves.
        Dim arp = dev.Nodes.First(Function(c) c.Text = "IPv4 Net To Media MIB").Nodes.SelectMany(Function(r) Texts(r))
        Assert.Contains("The media-dependent physical address  :  8E:7F:66:F3:60:78:", arp)
        Done(f)
    End Sub

    <Fact>
    Public Sub Job1_DeviceWithoutAgent_ShowsItsAddressOnly()
        Dim f = Fresh()
        ScanDevice(f, "127.0.1.9")
        Dim dev = f.trvMain.Nodes(f.IPToLong("127.0.1.9").ToString)
        Assert.Equal("127.0.1.9", dev.Text)
        Assert.Equal(0, dev.Nodes.Count)
        Assert.Equal("Scan Device", f.btnScanDevice.Text)
        Done(f)
    End Sub

    <Fact>
    Public Sub Rule_IPv6Device_IsScannedOverIPv6()
        Dim f = Fresh()
        ScanDevice(f, "::1")
        Dim dev = f.trvMain.Nodes(f.IPToLong("::1").ToString)
        Assert.Equal("::1 - " & Net.Dns.GetHostName(), dev.Text)
        Assert.Contains("Interfaces", Texts(dev))
        Done(f)
    End Sub

    <Fact>
    Public Sub Rule_IPv4AddressRows_AreLabelledWithTheirOwnColumns()
        Dim f = Fresh()
        ScanDevice(f, "127.0.0.1")
        Dim rows = f.trvMain.Nodes(f.IPToLong("127.0.0.1").ToString).Nodes.First(Function(c) c.Text = "IPv4 Address Entry Information").Nodes
        Dim lo = rows.First(Function(r) r.Text.EndsWith(":  127.0.0.1"))
        Assert.Contains(lo.Nodes, Function(c) c.Text.StartsWith("The subnet mask") AndAlso c.Text.EndsWith(":  255.0.0.0"))
        Assert.Contains(lo.Nodes, Function(c) c.Text.StartsWith("The index of the interface") AndAlso c.Text.EndsWith(":  1"))
        Done(f)
    End Sub

    <Fact>
    Public Sub Job2_ScanSubnet_ListsEachDeviceThatAnswers()
        Dim f = Fresh()
        f.cmbSubnetAdd.Text = "127.0.1.0"
        f.cmbSubnetMask.Text = "255.255.255.248"
        Click(f, "btnScanSubnet_Click")
        Assert.Equal({"127.0.1.1", "127.0.1.2", "127.0.1.3"}, f.trvMain.Nodes.Select(Function(n) n.Text.Split(" "c)(0)).ToArray())
        Done(f)
    End Sub

    <Fact>
    Public Sub Job2_ScanRange_ListsEachDeviceThatAnswers_AndStops()
        Dim f = Fresh()
        f.cmbBeginIPAdd.Text = "127.0.1.2"
        f.cmbEndIPAdd.Text = "127.0.1.5"
        Click(f, "btnScanRange_Click")
        Assert.Equal({"127.0.1.2", "127.0.1.3"}, f.trvMain.Nodes.Select(Function(n) n.Text.Split(" "c)(0)).ToArray())
        ' Stop: the scan button, clicked while the scan runs, ends it after the current device.
        f.trvMain.Nodes.Clear()
        f.cmbBeginIPAdd.Text = "127.0.1.1"
        Dim stopper As New Timer With {.Interval = 300}
        AddHandler stopper.Tick, Sub()
                                     stopper.Stop()
                                     Assert.Equal("Stop", f.btnScanRange.Text)
                                     Click(f, "btnScanRange_Click")
                                 End Sub
        stopper.Start()
        Click(f, "btnScanRange_Click")
        Assert.Equal(1, f.trvMain.Nodes.Count)
        Assert.Equal("Scan Range", f.btnScanRange.Text)
        Done(f)
    End Sub

    <Fact>
    Public Sub Rule_BadSubnetOrRange_IsRefused()
        Dim f = Fresh()
        f.cmbSubnetAdd.Text = "127.0.1.0"
        f.cmbSubnetMask.Text = "255.255.255"
        f.cmbBeginIPAdd.Text = "127.0.1.5"
        f.cmbEndIPAdd.Text = "127.0.1.2"
        Using d As New Dialogs(DialogResult.OK)
            Click(f, "btnScanSubnet_Click")
            Click(f, "btnScanRange_Click")
            Assert.Equal(2, d.Seen.Count)
        End Using
        Assert.Equal(0, f.trvMain.Nodes.Count)
        Done(f)
    End Sub

    <Fact>
    Public Sub Job3_OpenShare_AsksFirst()
        Dim f = Fresh()
        ScanDevice(f, "127.0.0.1")
        Dim m = f.IPToLong("127.0.0.1").ToString
        f.trvMain.ActiveNode = f.trvMain.Nodes(m).Nodes(m & "Shared").Nodes(m & "SharedFolders").Nodes(m & "_Public")
        Using d As New Dialogs(DialogResult.No)
            CallMember(f, "trvMain_MouseDoubleClick", f.trvMain, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
            Assert.StartsWith("Navigate to Selected folder", d.Seen.Single())
        End Using
        Done(f)
    End Sub

    <Fact>
    Public Sub Job3_OpenShareWithAnUnderscoreInItsName_AsksFirst()
        Dim f = Fresh()
        Dim m = f.IPToLong("127.0.0.1").ToString
        Dim folders = f.trvMain.Nodes.Add(m, "127.0.0.1").Nodes.Add(m & "Shared", "Shared").Nodes.Add(m & "SharedFolders", "Shared Folders")
        f.trvMain.ActiveNode = folders.Nodes.Add(m & "_Team_Docs", "Team_Docs")
        Using d As New Dialogs(DialogResult.No)
            CallMember(f, "trvMain_MouseDoubleClick", f.trvMain, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
            Assert.StartsWith("Navigate to Selected folder", d.Seen.Single())
        End Using
        Done(f)
    End Sub

    <Fact>
    Public Sub Job4_Copy_PutsTheSelectedNodesTextOnTheClipboard()
        Dim f = Fresh()
        ScanDevice(f, "127.0.1.2")
        f.trvMain.ActiveNode = f.trvMain.Nodes(f.IPToLong("127.0.1.2").ToString)
        f.UltraToolbarsManager1.PerformToolClick("Copy")
        Assert.Equal(f.trvMain.ActiveNode.Text & vbNewLine, Clipboard.GetText())
        Done(f)
    End Sub

    <Fact>
    Public Sub Job5_LogWindow_And_UseSnmpBoxesSaved()
        Dim f = Fresh()
        ScanDevice(f, "127.0.1.2")
        Assert.Contains("Scanning 127.0.1.2", f.txtLog.Text)
        f.UltraToolbarsManager1.PerformToolClick("Log Window")
        Dim log = Forms.LoggingForm
        Assert.Contains("Scanning 127.0.1.2", log.txtLog.Text)
        Using d As New Dialogs(DialogResult.OK)
            Click(log, "btncopy_Click")
        End Using
        Assert.Contains("Scanning 127.0.1.2", Clipboard.GetText())
        Using d As New Dialogs(DialogResult.Yes)
            Click(log, "btnClear_Click")
        End Using
        Assert.Equal("", f.txtLog.Text)
        Assert.Equal("", IP_Network_Browser.My.MySettings.Default.CurLog)
        f.chk2.Checked = False
        Assert.False(f.chk1.Checked OrElse f.chk3.Checked OrElse IP_Network_Browser.My.MySettings.Default.chkSNMPstate)
        f.chk3.Checked = True
        Assert.True(f.chk1.Checked AndAlso f.chk2.Checked AndAlso IP_Network_Browser.My.MySettings.Default.chkSNMPstate)
        Done(f)
    End Sub

    <Fact>
    Public Sub Job6_CredentialSets_ManageOpensThem_AndTheSetTiedToAnAddressIsUsed()
        Dim f = Fresh()
        Using d As New Dialogs(DialogResult.Cancel)
            Click(f, "UltraButton2_Click")
            f.UltraToolbarsManager1.PerformToolClick("Settings")
            Assert.Equal(2, d.Seen.Count)
        End Using
        ' A v3 set (MD5, DES) tied to 127.0.1.1, and a community the router refuses tied to 127.0.1.3.
        SNMPModule.sqlDoCommand("INSERT INTO credentials VALUES ('md5set', 'SNMP Version 3', '', 'mdadmin', 'MD5', 'DES - 56 bit', 'mdadminauth', 'mdadminpriv', null, '127.0.1.1')")
        SNMPModule.sqlDoCommand("INSERT INTO credentials VALUES ('wrong', 'SNMP v1&2 (Community String)', '', '', '', '', '', '', null, '127.0.1.3')")
        ScanDevice(f, "127.0.1.1")
        ScanDevice(f, "127.0.1.3")
        Assert.Equal("127.0.1.1 - " & Net.Dns.GetHostName(), f.trvMain.Nodes(f.IPToLong("127.0.1.1").ToString).Text)
        Assert.Equal("127.0.1.3", f.trvMain.Nodes(f.IPToLong("127.0.1.3").ToString).Text)
        Done(f)
    End Sub

    <Fact>
    Public Sub Job7_AddressHistoryKeptBetweenStarts_AndAbout()
        Dim f = Fresh()
        ScanDevice(f, "127.0.1.9")
        Using d As New Dialogs(DialogResult.OK)
            ScanDevice(f, "")
            Assert.Single(d.Seen)
        End Using
        Assert.Equal(1, f.cmbSingIPAdd.Items.Count)
        f.cmbSubnetAdd.Text = "127.0.1.8" : f.cmbSubnetMask.Text = "255.255.255.252"
        Click(f, "btnScanSubnet_Click")
        f.Close()
        Forms.MainForm = Nothing
        Dim g = Forms.MainForm
        g.Show()
        Application.DoEvents()
        Assert.Equal("127.0.1.9", g.cmbSingIPAdd.Items(0).ToString)
        Assert.Equal("255.255.255.252", g.cmbSubnetMask.Text)
        Using d As New Dialogs(DialogResult.OK)
            g.UltraToolbarsManager1.PerformToolClick("About")
            Assert.Single(d.Seen)
        End Using
        Done(g)
    End Sub
End Class
