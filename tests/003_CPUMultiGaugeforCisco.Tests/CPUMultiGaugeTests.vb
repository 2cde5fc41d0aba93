Imports CPU_Multi_Gauge_for_Cisco
Imports Infragistics.UltraGauge.Resources

''' <summary>
''' 003's window on a fresh settings folder and database per test: gauges polling the stand-in
''' router (stubs/hosts/snmpd) on their own threads, its credential forms and settings.
''' </summary>
Public Class CPUMultiGaugeTests
    Private Shared ReadOnly Forms As CPU_Multi_Gauge_for_Cisco.My.MyProject.MyForms = CPU_Multi_Gauge_for_Cisco.My.MyProject.Forms
    Private Shared ReadOnly Settings As CPU_Multi_Gauge_for_Cisco.My.MySettings = CPU_Multi_Gauge_for_Cisco.My.MySettings.Default

    ''' <summary>What mainModule.Load gives a first run (settings folder, schema, connection string), then the window.</summary>
    Private Shared Function Fresh(Optional ByVal remember As String = "") As MainForm
        StartRouter()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Environment.SetEnvironmentVariable("LOCALAPPDATA", IO.Path.Combine(IO.Path.GetTempPath(), "garlavo003-" & Guid.NewGuid().ToString("N")))
        UserAppData.Main_AppPath()
        IO.Directory.CreateDirectory(UserAppData.SettingsPath & "\SQLITE")
        IO.Directory.CreateDirectory(UserAppData.SettingsPath & "\GlobalSettings")
        mainModule.ConnString()
        mainModule.Create3dSNMP_DB(Settings.ConnectionString)
        Forms.MainForm = Nothing
        Settings.optset = 0 : Settings.IpRemem = remember : Settings.CheckRemem = True
        Settings.chkWarn = True : Settings.CPUWarnValue = 90 : Settings.CPUFreq = 1 : Settings.SNMPOID = "1.3.6.1.4.1.9.2.1.56"
        Dim f = Forms.MainForm
        f.Show()
        Application.DoEvents()
        f.chkVerify.Checked = False
        f.chkResolve.Checked = True
        Return f
    End Function

    Private Shared Sub StartRouter()
        Dim dir = New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until IO.File.Exists(IO.Path.Combine(dir.FullName, "stubs/hosts/snmpd/start.sh"))
            dir = dir.Parent
        Loop
        Using p = Process.Start(New ProcessStartInfo("bash", "stubs/hosts/snmpd/start.sh") With {.WorkingDirectory = dir.FullName, .UseShellExecute = False})
            p.WaitForExit()
        End Using
    End Sub

    Private Shared Function Add(ByVal f As MainForm, ByVal address As String) As UserControl1
        f.txtRouterAdd.Text = address
        Click(f, "btnAdd_Click")
        Return f.FlowLayoutPanel1.Controls.OfType(Of UserControl1)().LastOrDefault()
    End Function

    ''' <summary>Lets the gauges' threads run (they report through the window's thread) until the condition holds.</summary>
    Private Shared Function Until(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 15) As Boolean
        Dim stopAt = Now.AddSeconds(seconds)
        Do Until condition() OrElse Now > stopAt
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return condition()
    End Function

    Private Shared Function Marker(ByVal g As UserControl1, ByVal i As Integer) As Double
        Dim gauge = DirectCast(g.Controls.Find("UltraGauge1", True)(0), Infragistics.Win.UltraWinGauge.UltraGauge)
        Return DirectCast(gauge.Gauges(0), LinearGauge).Scales(0).Markers(i).Value
    End Function

    ''' <summary>The gauges' headers, in order.</summary>
    Private Shared Function Headers(ByVal f As MainForm) As String()
        Return f.FlowLayoutPanel1.Controls.OfType(Of UserControl1)().Select(Function(g) g.UltraGroupBox1.Text).ToArray()
    End Function

    ''' <summary>A v3 set (the router's SHA/AES user) through Add_Cred, its address given through IPAssociateForm.</summary>
    Private Shared Sub AddV3(ByVal ip As String)
        Using a As New Add_Cred(False), t As New Timer With {.Interval = 50}
            a.Show()
            a.RadioButton2.Checked = True
            a.txtCred.Text = "router-v3" : a.txtUsername.Text = "netadmin"
            a.cmbAuth.SelectedIndex = 2 : a.txtAuthPass.Text = "netadminauth"
            a.cmbEncrypt.SelectedIndex = 2 : a.txtEncryptPass.Text = "netadminpriv"
            AddHandler t.Tick, Sub()
                                   For Each ipForm In Application.OpenForms.OfType(Of IPAssociateForm)().ToList()
                                       ipForm.txtIPaddress.Text = ip
                                       Click(ipForm, "btnOk_Click")
                                   Next
                               End Sub
            t.Start()
            Click(a, "btnaddip_Click")
            Click(a, "btnOK_Click")
        End Using
    End Sub

    <Fact>
    Public Sub Job1_AddsGaugesForAddressAndHostName_RefusesEmptyBadOrRepeated()
        Dim f = Fresh()
        f.chkVerify.Checked = True
        Dim g = Add(f, "127.0.0.1")
        Assert.True(Until(Function() g.UltraGroupBox1.Text.EndsWith(" : Ready")), g.UltraGroupBox1.Text)
        f.optsetipv.CheckedIndex = 2
        f.chkVerify.Checked = False
        Add(f, "localhost")
        Assert.True(Until(Function() Headers(f).Length = 2))
        Assert.Equal("Cntrl_127.0.0.1", f.FlowLayoutPanel1.Controls(1).Name)
        f.optsetipv.CheckedIndex = 0
        For Each pair In {({"", "No IP Address"}), ({"1.2.3", "Invalid IP Address"}), ({"127.0.0.1", "Node IP Address already being monitored"})}
            Using d As New Dialogs(DialogResult.OK)
                Add(f, pair(0))
                Assert.StartsWith(pair(1), d.Seen.Single())
            End Using
        Next
        Assert.Equal(2, Headers(f).Length)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job1_HostNameAddedTenTimesInARow_EachGaugeReady()
        ' Each start's first name lookup may answer before the Add handler returns.
        For i = 1 To 10
            Dim f = Fresh()
            f.chkVerify.Checked = True
            f.optsetipv.CheckedIndex = 2
            Add(f, "localhost")
            Assert.True(Until(Function() Headers(f).Length = 1 AndAlso Headers(f)(0).StartsWith("127.0.0.1 : ") AndAlso Headers(f)(0).EndsWith(" : Ready")), String.Join("|", Headers(f)))
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub Job2_StartsOneAndAll_NameAndLoadShown_StopsOneAndAll()
        Dim f = Fresh()
        Dim g = Add(f, "127.0.0.1")
        Click(g, "PicGO_Click")
        Assert.True(Until(Function() g.UltraGroupBox1.Text.EndsWith(" : Monitoring") AndAlso Marker(g, 0) > 0), g.UltraGroupBox1.Text)
        Assert.Equal("127.0.0.1 : " & Net.Dns.GetHostName() & " : Monitoring", g.UltraGroupBox1.Text)
        Assert.InRange(Marker(g, 1), 0, Marker(g, 0))
        Click(g, "PicSTOP_Click")
        Assert.EndsWith(" : Stopped", g.UltraGroupBox1.Text)
        ' IPv6, with the name typed rather than read from the router.
        f.optsetipv.CheckedIndex = 1
        f.chkResolve.Checked = False
        f.txtRouterName.Text = "core-router"
        Add(f, "::1")
        Click(f, "btnMonitorAll_Click")
        Assert.True(Until(Function() Headers(f).All(Function(h) h.EndsWith(" : Monitoring"))), String.Join("|", Headers(f)))
        Assert.Equal("::1 : core-router : Monitoring", Headers(f)(1))
        Click(f, "btnStopallMonitors_Click")
        Assert.True(Headers(f).All(Function(h) h.EndsWith(" : Stopped")))
        f.Close()
    End Sub

    <Fact>
    Public Sub Job2_StopThenGoWithinOneInterval_OnlyTheNewStartPolls()
        Dim f = Fresh()
        Settings.CPUFreq = 2
        Dim g = Add(f, "127.0.0.1")
        Click(g, "PicGO_Click")
        Assert.True(Until(Function() g.UltraGroupBox1.Text.EndsWith(" : Monitoring")), g.UltraGroupBox1.Text)
        Click(g, "PicSTOP_Click")
        Click(g, "PicGO_Click")
        ' One poller shows "Monitoring" every 2 s: at most 3 times in 5 s (two pollers about 5).
        Dim polls = 0
        Until(Function()
                  If g.UltraGroupBox1.Text.EndsWith(" : Monitoring") Then polls += 1 : g.UltraGroupBox1.Text = ""
                  Return False
              End Function, 5)
        Assert.InRange(polls, 1, 3)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job3_WarnsAtOrAboveValue_UnlessDisabled()
        Dim f = Fresh()
        Settings.CPUWarnValue = 0
        Dim shown = 0
        AddHandler f.NotifyIcon1.BalloonTipShown, Sub() shown += 1
        Dim g = Add(f, "127.0.0.1")
        Click(g, "PicGO_Click")
        Assert.True(Until(Function() shown > 0))
        f.ChkShowDsktpAlrt.Checked = True
        Dim seen = shown
        Until(Function() False, 3)
        Assert.Equal(seen, shown)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job4_RemovesOne_DeleteAllAfterYes()
        Dim f = Fresh()
        Dim g = Add(f, "127.0.0.1")
        Add(f, "127.0.0.2")
        Click(g, "PicDELETE_Click")
        Assert.Equal({"127.0.0.2 : Ready"}, Headers(f))
        Assert.DoesNotContain("127.0.0.1", f.IPtoId.Take(3))
        Using New Dialogs(DialogResult.No)
            f.UltraToolbarsManager1.PerformToolClick("Delete All Monitors")
        End Using
        Assert.Single(Headers(f))
        Using New Dialogs(DialogResult.Yes)
            f.UltraToolbarsManager1.PerformToolClick("Delete All Monitors")
        End Using
        Assert.Empty(Headers(f))
        Using d As New Dialogs(DialogResult.OK)
            f.UltraToolbarsManager1.PerformToolClick("Delete All Monitors")
            Assert.StartsWith("Remove Error", d.Seen.Single())
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub Job4_RemovedWhilePolling_PollsNoMore()
        Dim f = Fresh()
        Dim g = Add(f, "127.0.0.1")
        Click(g, "PicGO_Click")
        Assert.True(Until(Function() g.UltraGroupBox1.Text.EndsWith(" : Monitoring")), g.UltraGroupBox1.Text)
        Click(g, "PicDELETE_Click")
        Dim h = Add(f, "127.0.0.1")
        Click(h, "PicGO_Click")
        Assert.True(Until(Function() h.UltraGroupBox1.Text.EndsWith(" : Monitoring")), h.UltraGroupBox1.Text)
        Using New Dialogs(DialogResult.Yes)
            f.UltraToolbarsManager1.PerformToolClick("Delete All Monitors")
        End Using
        ' A pass under way may end; then neither shows a poll again.
        Until(Function() False, 2)
        g.UltraGroupBox1.Text = "" : h.UltraGroupBox1.Text = ""
        Until(Function() False, 3)
        Assert.Equal("|", g.UltraGroupBox1.Text & "|" & h.UltraGroupBox1.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job5_CredentialSetChosen_AndSetTiedToAddressUsedForIt()
        Dim f = Fresh()
        AddV3("127.0.0.1")
        Using New Dialogs(DialogResult.OK)
            Forms.SNMPCredForm.Show()
            Forms.SNMPCredForm.UltraGrid22.Rows(1).Activate()
            Forms.SNMPCredForm.Hide()
            Click(f, "btnSet_Click")
        End Using
        Assert.Equal("SNMP Version 3", f.txtCredSet.Text)
        Assert.Equal("router-v3", SNMPLoadSaveModule.LoadDefaultSNMP().CredentialName)
        f.txtRouterAdd.Text = "127.0.0.9"
        Assert.Equal("SNMP Version 3", f.txtCredSet.Text)
        ' Only the v3 set answers: the default names no set, and a v3 set read as a community fails.
        SNMPLoadSaveModule.SaveDefaultSNMP("none")
        Dim g = Add(f, "127.0.0.1")
        Click(g, "PicGO_Click")
        Assert.True(Until(Function() g.UltraGroupBox1.Text.EndsWith(Net.Dns.GetHostName() & " : Monitoring")), g.UltraGroupBox1.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job6_AddressTypeResolveToggleSettings_RememberedAddressesReAdded()
        Dim f = Fresh()
        ' An address typed and cleared leaves the IPv4 mask on an empty box: Hostname takes it off.
        f.txtRouterAdd.Text = "127.0.0.1" : f.txtRouterAdd.Text = ""
        f.optsetipv.CheckedIndex = 2
        Assert.Equal("", f.txtRouterAdd.InputMask)
        f.optsetipv.CheckedIndex = 1
        Assert.Equal(1, Settings.optset)
        Assert.Equal("", f.txtRouterAdd.InputMask)
        f.chkResolve.Checked = False
        Assert.True(f.txtRouterName.Visible)
        Dim s = Forms.RouterCPUSettingsForm
        s.Show()
        s.txtCPUReaches.Text = "150"
        Assert.Equal("120", s.txtCPUReaches.Text.Trim())
        s.txtSNMPTimeout.Text = "5"
        s.rdb1min.Checked = True
        s.chkRemember.Checked = True
        Click(s, "btnOK_Click")
        Assert.Equal("1.3.6.1.4.1.9.2.1.57|120|5", Settings.SNMPOID & "|" & Settings.CPUWarnValue & "|" & Settings.SNMPTimeout)
        Add(f, "::1")
        f.Close()
        Assert.Equal("::1,", Settings.IpRemem)
        f = Forms.MainForm
        f.Show()
        Assert.Equal({"::1 : Ready"}, Headers(f))
        f.Close()
    End Sub

    <Fact>
    Public Sub Job7_ShrinkRestoreHelpExit_ErrorsLogged()
        Dim f = Fresh()
        Click(f, "UltraPictureBox1_Click")
        Assert.False(f.UltraGroupBox2.Visible)
        Click(f, "UltraPictureBox2_Click")
        Assert.True(f.UltraGroupBox2.Visible)
        f.UltraToolbarsManager1.PerformToolClick("Troubleshooting")
        Assert.Contains("No Response", Forms.Troubleshooting.txtHelp.Text)
        Forms.Troubleshooting.Close()
        Using d As New Dialogs(DialogResult.OK)
            f.UltraToolbarsManager1.PerformToolClick("About")
            Assert.Single(d.Seen)
        End Using
        Dim s = Forms.RouterCPUSettingsForm
        s.Show()
        s.txtCPUFreq.Text = "often"
        Click(s, "btnOK_Click")
        s.Close()
        Assert.Contains("often", IO.File.ReadAllText(UserAppData.SettingsPath & "\LogFiles\Errors\" & f.Text & "\errlog.txt"))
        Add(f, "127.0.0.1")
        f.UltraToolbarsManager1.PerformToolClick("Exit")
        Assert.True(f.IsDisposed)
        Assert.Equal("127.0.0.1,", Settings.IpRemem)
    End Sub

    <Fact>
    Public Sub Job5_TelnetIdentifierAlreadyInUse_Refused()
        Dim f = Fresh()
        Forms.SNMPCredForm.FillTableAdapter()
        Using d As New Dialogs(DialogResult.OK), a As New Add_Cred(False)
            a.Show()
            a.scripted_telnet_RadioButton3.Checked = True
            a.txtScriptedTelnetIdent.Text = "public" : a.txt_scripted_telnet_password.Text = "secret"
            a.lsbxIpAddresses.Items.Add("127.0.0.2")
            Click(a, "btnOK_Click")
            Assert.StartsWith("Telnet Login Indentifier already in use", d.Seen.Single())
        End Using
        Forms.SNMPCredForm.FillTableAdapter()
        Assert.Equal(1, Forms.SNMPCredForm.UltraGrid22.Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job5_HostNameTiedToASetInOtherCase_NotTiedAgain()
        Dim f = Fresh()
        Forms.SNMPCredForm.FillTableAdapter()
        Using a As New Add_Cred(False)
            a.Show()
            a.RadioButton1.Checked = True
            a.txtCommunity.Text = "private"
            a.lsbxIpAddresses.Items.Add("Router1")
            Click(a, "btnOK_Click")
        End Using
        Forms.SNMPCredForm.FillTableAdapter()
        Using d As New Dialogs(DialogResult.OK), ip As New IPAssociateForm()
            ip.Show()
            ip.optsetipadd.CheckedIndex = 2
            ip.txtIPaddress.Text = "router1"
            Click(ip, "btnOk_Click")
            Assert.StartsWith("IP Address already associated", d.Seen.Single())
        End Using
        f.Close()
    End Sub
End Class
