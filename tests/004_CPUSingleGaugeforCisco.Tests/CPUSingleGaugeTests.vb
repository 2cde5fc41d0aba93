Imports CPU_Single_Gauge_for_Cisco
Imports Infragistics.UltraGauge.Resources

''' <summary>
''' 004's window on a fresh settings folder and database per test, monitoring the stand-in router
''' (stubs/hosts/snmpd) with the credential sets of 003's linked SNMPCredForm/Add_Cred.
''' </summary>
Public Class CPUSingleGaugeTests
    Private Shared ReadOnly Forms As CPU_Single_Gauge_for_Cisco.My.MyProject.MyForms = CPU_Single_Gauge_for_Cisco.My.MyProject.Forms
    Private Shared ReadOnly Settings As CPU_Single_Gauge_for_Cisco.My.MySettings = CPU_Single_Gauge_for_Cisco.My.MySettings.Default

    ''' <summary>What mainModule.Load gives a first run (settings folder, schema, connection string), then the window.</summary>
    Private Shared Function Fresh(Optional ByVal optset As Integer = 0) As MainForm
        StartRouter()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Environment.SetEnvironmentVariable("LOCALAPPDATA", IO.Path.Combine(IO.Path.GetTempPath(), "garlavo004-" & Guid.NewGuid().ToString("N")))
        UserAppData.Main_AppPath()
        IO.Directory.CreateDirectory(UserAppData.SettingsPath & "\SQLITE")
        IO.Directory.CreateDirectory(UserAppData.SettingsPath & "\GlobalSettings")
        mainModule.ConnString()
        mainModule.Create3dSNMP_DB(Settings.ConnectionString)
        Forms.MainForm = Nothing
        Settings.optset = optset : Settings.ipadd = "" : Settings.warnme = True : Settings.warnat = 90 : Settings.sendtotray = True
        Dim f = Forms.MainForm
        f.Show()
        Application.DoEvents()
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

    ''' <summary>A v3 set (the router's SHA/AES user) tied to the address, added through Add_Cred.</summary>
    Private Shared Sub AddV3(ByVal ip As String)
        Using a As New Add_Cred(False)
            a.Show()
            a.RadioButton2.Checked = True
            a.txtCred.Text = "router-v3" : a.txtUsername.Text = "netadmin"
            a.cmbAuth.SelectedIndex = 2 : a.txtAuthPass.Text = "netadminauth"
            a.cmbEncrypt.SelectedIndex = 2 : a.txtEncryptPass.Text = "netadminpriv"
            a.lsbxIpAddresses.Items.Add(ip)
            Click(a, "btnOK_Click")
        End Using
    End Sub

    Private Shared Sub Monitor(ByVal f As MainForm, ByVal address As String)
        f.txtIPAddress.Text = address
        Click(f, "btnMonitor_Click")
        f.Timer1.Enabled = False
    End Sub

    Private Shared Function Needle(ByVal f As MainForm, ByVal i As Integer) As Double
        Return DirectCast(Gauge(f, "UltraGauge1").Gauges(0), RadialGauge).Scales(0).Markers(i).Value
    End Function

    Private Shared Function Gauge(ByVal f As Form, ByVal name As String) As Infragistics.Win.UltraWinGauge.UltraGauge
        Return DirectCast(f.Controls.Find(name, True)(0), Infragistics.Win.UltraWinGauge.UltraGauge)
    End Function

    ''' <summary>A poll as the timer's tick; one entry for each balloon shown meanwhile.</summary>
    Private Shared Function Poll(ByVal f As MainForm) As List(Of String)
        Dim shown As New List(Of String)
        Dim h As EventHandler = Sub() shown.Add("balloon")
        AddHandler f.NotifyIcon1.BalloonTipShown, h
        CallMember(f, "Timer1_Tick", Nothing, EventArgs.Empty)
        Application.DoEvents()
        RemoveHandler f.NotifyIcon1.BalloonTipShown, h
        Return shown
    End Function

    <Fact>
    Public Sub Job1_MonitorsRouterWithV2cSetOnEnter_AndWithV3Set()
        Dim f = Fresh()
        f.txtIPAddress.Text = "127.0.0.1"
        CallMember(f, "txtIPAddress_KeyPress", f.txtIPAddress, New KeyPressEventArgs(ChrW(Keys.Enter)))
        f.Timer1.Enabled = False
        Assert.Equal(Net.Dns.GetHostName(), f.zlblDeviceName.Text)
        Assert.Equal("Monitoring", f.lblStatus.Text)
        Poll(f)
        Dim cpu = CInt(f.zCPULoad.Text.TrimEnd("%"c))
        Assert.InRange(cpu, 0, 100)
        Assert.Equal(cpu, Needle(f, 1))
        Assert.True(CInt(f.zMaxCPULoad.Text.TrimEnd("%"c)) >= cpu AndAlso Needle(f, 0) >= cpu)
        Assert.Equal(Net.Dns.GetHostName() & " - " & cpu & "%", f.NotifyIcon1.Text)
        Click(f, "btnMonitor_Click")
        ' Only the v3 set answers: the default names no set, and a v3 set read as a community fails.
        AddV3("127.0.0.1")
        SNMPLoadSaveModule.SaveDefaultSNMP("none")
        Monitor(f, "127.0.0.1")
        Assert.Equal(Net.Dns.GetHostName(), f.zlblDeviceName.Text)
        Poll(f)
        Assert.Matches("^\d+%$", f.zCPULoad.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job1_RefusesBadAddressOrNoSet_AndUnansweredRouter_StatusStaysReady()
        Dim f = Fresh()
        For Each address In {"", "300.1.1.1"}
            Using d As New Dialogs(DialogResult.OK)
                Monitor(f, address)
                Assert.StartsWith("Invalid Host Address", d.Seen.Single())
            End Using
            Assert.Equal("Ready", f.lblStatus.Text)
        Next
        SNMPLoadSaveModule.SaveDefaultSNMP("none")
        Using d As New Dialogs(DialogResult.OK)
            Monitor(f, "127.0.0.1")
            Assert.StartsWith("Select a credential set", d.Seen.Single())
        End Using
        SNMPLoadSaveModule.SaveDefaultSNMP("public")
        Using d As New Dialogs(DialogResult.OK)
            Monitor(f, "127.0.0.4")
            Assert.StartsWith("Invalide IP Address and/or SNMP Settings", d.Seen.Single())
        End Using
        Assert.Equal("Ready", f.lblStatus.Text)
        Assert.Equal("&Monitor", f.btnMonitor.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job2_WarnsAboveThresholdOnly()
        Dim f = Fresh()
        Monitor(f, "127.0.0.1")
        f.WarnAt = 100
        Assert.Empty(Poll(f))
        f.WarnAt = -1
        Assert.Single(Poll(f))
        f.WarnMe = False
        Assert.Empty(Poll(f))
        f.Close()
    End Sub

    <Fact>
    Public Sub Job3_StopsAndResetClearsLabelsAndGauge()
        Dim f = Fresh()
        Monitor(f, "127.0.0.1")
        Poll(f)
        Click(f, "btnMonitor_Click")
        Assert.Equal("Ready", f.lblStatus.Text)
        Assert.True(f.txtIPAddress.Enabled)
        Click(f, "btnReset_Click")
        Assert.Equal("-------", f.zCPULoad.Text)
        Assert.Equal("-------", f.zMaxCPULoad.Text)
        Assert.Equal(0, Needle(f, 0) + Needle(f, 1))
        f.Close()
    End Sub

    <Fact>
    Public Sub Job4_ModifyChoosesSet_AndAddressShowsItsSet()
        Dim f = Fresh()
        AddV3("127.0.0.1")
        Using New Dialogs(DialogResult.OK)
            Forms.SNMPCredForm.Show()
            Forms.SNMPCredForm.UltraGrid22.Rows(1).Activate()
            Forms.SNMPCredForm.Hide()
            Click(f, "btnSet_Click")
        End Using
        Assert.Equal("SNMP Version 3", f.txtSNMP.Text)
        Assert.Equal("router-v3", SNMPLoadSaveModule.LoadDefaultSNMP().CredentialName)
        SNMPLoadSaveModule.SaveDefaultSNMP("public")
        f.txtIPAddress.Text = "127.0.0.9"
        Assert.Equal("SNMP v1&&2 (Community String)", f.txtSNMP.Text)
        f.txtIPAddress.Text = "127.0.0.1"
        Assert.Equal("SNMP Version 3", f.txtSNMP.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job5_AddressTypes_IPv6AndHostName()
        Dim f = Fresh()
        f.optsetipv.CheckedIndex = 1
        Assert.Equal(1, Settings.optset)
        Assert.Equal("", f.txtIPAddress.InputMask)
        Dim key As New KeyPressEventArgs("g"c)
        CallMember(f, "txtIPAddress_KeyPress", f.txtIPAddress, key)
        Assert.True(key.Handled)
        Monitor(f, "::1")
        Assert.Equal(Net.Dns.GetHostName(), f.zlblDeviceName.Text)
        Click(f, "btnMonitor_Click")
        f.optsetipv.CheckedIndex = 2
        Assert.Equal(1, Settings.optset)
        Monitor(f, "localhost")
        Assert.Equal(Net.Dns.GetHostName(), f.zlblDeviceName.Text)
        f.optsetipv.CheckedIndex = 0
        Assert.Equal("nnn\.nnn\.nnn\.nnn", f.txtIPAddress.InputMask)
        f.optsetipv.CheckedIndex = 2
        Assert.Equal("", f.txtIPAddress.InputMask)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job6_OptionsSetThresholdByGaugeAndText_OkSavesCancelDrops()
        Dim f = Fresh()
        Dim o = Forms.OptionsForm
        o.Show()
        Gauge(o, "warnGauge").Width = 219
        CallMember(o, "warnGauge_MouseDown", Gauge(o, "warnGauge"), New MouseEventArgs(MouseButtons.Left, 1, 110, 10, 0))
        Assert.Equal("50", o.txtWarn.Text)
        o.txtWarn.Text = "150"
        Assert.Equal(100, o.WarnAt)
        o.chkWarnME.Checked = False : o.chkSendTotray.Checked = False
        Click(o, "OK_Click")
        Assert.Equal(100, Settings.warnat)
        Assert.False(Settings.warnme OrElse Settings.sendtotray OrElse f.WarnMe)
        o = Forms.OptionsForm
        o.Show()
        o.txtWarn.Text = "20"
        Click(o, "UltraButton2_Click")
        Assert.Equal(100, f.WarnAt)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job7_TrayHelpAndExit_AddressSavedAndShownAgain()
        Dim f = Fresh()
        ' Without a window manager (Xvfb) nothing minimizes: the window is hidden as Mainform_Resize does.
        f.Hide()
        Click(f, "RestoreToolStripMenuItem_Click")
        Assert.True(f.Visible)
        Assert.Equal(FormWindowState.Normal, f.WindowState)
        Using d As New Dialogs(DialogResult.OK)
            f.UltraToolbarsManager1.PerformToolClick("About")
            Assert.Single(d.Seen)
        End Using
        f.txtIPAddress.Text = "127.0.0.1"
        f.UltraToolbarsManager1.PerformToolClick("Exit")
        Assert.True(f.IsDisposed)
        Assert.Equal("127.0.0.1", Settings.ipadd)
        f = Forms.MainForm
        f.Show()
        Assert.Equal("127.0.0.1", f.txtIPAddress.Text)
        f.Close()
    End Sub
End Class
