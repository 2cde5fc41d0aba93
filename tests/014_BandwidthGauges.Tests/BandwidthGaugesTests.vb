Imports Bandwidth_Gauges

''' <summary>
''' 014 Bandwidth Gauges on a fresh settings folder and database per test (made by its own start,
''' Verify.main), against the stand-in router (stubs/hosts/snmpd on 127.0.0.1, snmpd-lan on
''' 127.0.1.1-3), which reports this machine's interfaces and counters; the tests move lo's counters.
''' </summary>
Public Class BandwidthGaugesTests
    Private Shared ReadOnly Forms As Bandwidth_Gauges.My.MyProject.MyForms = Bandwidth_Gauges.My.MyProject.Forms
    Private Shared ReadOnly Here As String = IO.Path.GetDirectoryName(GetType(BandwidthGaugesTests).Assembly.Location)
    Private Shared ReadOnly Settings As Bandwidth_Gauges.My.MySettings = Bandwidth_Gauges.My.MySettings.Default

    Shared Sub New()
        Dim dir = New IO.DirectoryInfo(Here)
        Do Until IO.Directory.Exists(IO.Path.Combine(dir.FullName, "stubs/hosts/snmpd-lan"))
            dir = dir.Parent
        Loop
        Using p = Process.Start(New ProcessStartInfo("bash", "stubs/hosts/snmpd-lan/start.sh") With {.WorkingDirectory = dir.FullName, .UseShellExecute = False})
            p.WaitForExit()
        End Using
    End Sub

    ''' <summary>The program as its start leaves it: database made by Verify.main, main form shown.</summary>
    Private Shared Function Start(Optional fresh As Boolean = True) As MainForm
        Environment.CurrentDirectory = Here
        If fresh Then
            Environment.SetEnvironmentVariable("LOCALAPPDATA", IO.Path.Combine(IO.Path.GetTempPath(), "garlavo014-" & Guid.NewGuid().ToString("N")))
            Settings.Reset()
            Settings.CurLog = "" ' the test hosts share one settings file, so the log left by earlier runs is cleared
            Settings.Gaugefreq = 1
        End If
        Using d As New Dialogs(DialogResult.OK)
            Verify.main(Nothing)
        End Using
        Forms.MainForm = Nothing
        Dim f = Forms.MainForm
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Pauses every gauge and waits until their monitors have seen it (a poll is 1 s apart).</summary>
    Private Shared Sub StopMonitors(f As MainForm)
        For Each g In Gauges(f).Where(Function(x) x.btnPause.Text = "Pause")
            Click(g, "btnPause_Click")
        Next
        Dim t = Stopwatch.StartNew()
        Do While t.ElapsedMilliseconds < 2500
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Private Shared Sub Done(f As MainForm)
        StopMonitors(f)
        Using d As New Dialogs(DialogResult.No)
            f.Close()
        End Using
        Forms.MainForm = Nothing
    End Sub

    ''' <summary>Waits, with the program's messages running, until the condition holds (at most 20 s).</summary>
    Private Shared Function WaitFor(cond As Func(Of Boolean)) As Boolean
        Dim t = Stopwatch.StartNew()
        Do Until cond() OrElse t.Elapsed.TotalSeconds > 20
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Return cond()
    End Function

    Private Shared Function Gauges(f As MainForm) As List(Of ucBandwidthGauge)
        Return f.FlowLayoutPanel1.Controls.OfType(Of ucBandwidthGauge)().ToList()
    End Function

    ''' <summary>A gauge on 127.0.0.1's lo through the wizard, once it shows its first rate.</summary>
    Private Shared Function MonitoringLo(f As MainForm) As ucBandwidthGauge
        Wizard(f, "127.0.0.1", "lo")
        Dim g = Gauges(f).Single()
        Assert.True(WaitFor(Function() g.GroupbxIN.Text.StartsWith("Inbound")))
        Return g
    End Function

    ''' <summary>
    ''' Start New Monitor as the user goes through it: the address, then each wizard page as it opens
    ''' (the interface, the speeds, kept or typed, the first gauge style) until Finish.
    ''' </summary>
    Private Shared Sub Wizard(f As MainForm, ip As String, ifName As String, Optional speed As String = Nothing, Optional seen As List(Of String) = Nothing)
        f.txtRouterAdd.Text = ip
        Dim done As New HashSet(Of Form)
        Dim pages As New Timer With {.Interval = 100}
        AddHandler pages.Tick, Sub()
                                   ' The interface page is visible during its Load, whose DoEvents comes before the SNMP walk (a reused page still shows its last list then): it is answered once the walk has counted the interfaces.
                                   For Each page In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso Not done.Contains(x) AndAlso Not (TypeOf x Is InterfaceSelectForm AndAlso DirectCast(x, InterfaceSelectForm).interfacCount = 0)).ToList()
                                       done.Add(page)
                                       If seen IsNot Nothing AndAlso page IsNot f Then seen.Add(page.Name)
                                       ' Each page's button is pressed from the message loop, so this tick returns while the next page is modal.
                                       page.BeginInvoke(Sub() Answer(page, ifName, speed))
                                   Next
                               End Sub
        pages.Start()
        Click(f, "btnAdd_Click")
        pages.Stop()
    End Sub

    Private Shared Sub Answer(page As Form, ifName As String, speed As String)
        If TypeOf page Is InterfaceSelectForm Then
            Dim p = DirectCast(page, InterfaceSelectForm)
            p.lsbxInterfaces.SelectedIndex = p.lsbxInterfaces.Items.Cast(Of Object).ToList().FindIndex(Function(i) i.ToString.StartsWith(ifName & " "))
            Click(p, "btnOK_Click")
        ElseIf TypeOf page Is InterfaceSpeedForm Then
            Dim p = DirectCast(page, InterfaceSpeedForm)
            If speed IsNot Nothing Then p.txtInbound.Text = speed : p.txtOutbound.Text = speed
            Click(p, "btnOK_Click")
        ElseIf TypeOf page Is SelectGaugeForm Then
            Click(page, "btnFinish_Click")
        End If
    End Sub

    Private Shared Function Snmp(oid As String) As String
        Using p = Process.Start(New ProcessStartInfo("snmpget", "-v2c -c public -Oqv 127.0.0.1 " & oid) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return p.StandardOutput.ReadToEnd().Trim()
        End Using
    End Function

    ''' <summary>Traffic on lo for a few seconds, so its octet counters move.</summary>
    Private Shared Sub Traffic()
        Dim t As New Threading.Thread(Sub()
                                          Using u As New Net.Sockets.UdpClient()
                                              Dim data(1399) As Byte
                                              Dim w = Stopwatch.StartNew()
                                              Do While w.Elapsed.TotalSeconds < 4
                                                  u.Send(data, data.Length, "127.0.0.1", 9)
                                                  Threading.Thread.Sleep(1)
                                              Loop
                                          End Using
                                      End Sub) With {.IsBackground = True}
        t.Start()
    End Sub

    <Fact>
    Public Sub Job1_DeviceAndCredentials_TheSetTiedToTheAddressOrTheDefault_ManageOpensTheSets()
        Dim f = Start()
        f.txtRouterAdd.Text = "127.0.1.2"
        Assert.Equal("SNMP v1&&2 (Community String)", f.txtCredSet.Text)
        SNMPModule.sqlDoCommand("INSERT INTO credentials VALUES ('v3set', 'SNMP Version 3', '', 'netadmin', 'SHA1', 'AES - 128 bit', 'netadminauth', 'netadminpriv', null, '127.0.1.3')")
        f.txtRouterAdd.Text = "127.0.1.3"
        Assert.Equal("SNMP Version 3", f.txtCredSet.Text)
        Assert.Equal(1, f.RowIndex)
        Using d As New Dialogs(DialogResult.Cancel)
            Click(f, "btnManage_Click")
            Assert.Single(d.Seen)
        End Using
        Done(f)
    End Sub

    <Fact>
    Public Sub Job2_StartNewMonitor_WizardAddsAGaugeThatShowsTheTraffic()
        Dim f = Start()
        Dim loIndex = Snmp("1.3.6.1.2.1.2.2.1.1.1")
        Dim pages As New List(Of String)
        Wizard(f, "127.0.0.1", "lo", seen:=pages)
        Assert.Equal({"InterfaceSelectForm", "InterfaceSpeedForm", "SelectGaugeForm"}, pages)
        Assert.Contains(Forms.InterfaceSelectForm.lsbxInterfaces.Items.Cast(Of Object), Function(i) i.ToString.StartsWith("lo ") AndAlso i.ToString.EndsWith(":  Up"))
        ' The speed page shows lo's own ifSpeed (a Get), not the next interface's.
        Assert.Equal(Snmp("1.3.6.1.2.1.2.2.1.5." & loIndex), Forms.InterfaceSpeedForm.txtInbound.Text)
        Dim g = Gauges(f).Single()
        Assert.Equal("127.0.0.1 : " & Net.Dns.GetHostName() & " : lo", g.GrpbxMain.Text)
        Traffic()
        Assert.True(WaitFor(Function() Text.RegularExpressions.Regex.IsMatch(g.GroupbxIN.Text, "^Inbound Bandwith : [0-9.]+ [KMG]bps$")))
        Assert.StartsWith("Outbound Bandwith : ", g.GroupbxOut.Text)
        Dim marker = DirectCast(g.GaugeInbound.Gauges(0), Infragistics.UltraGauge.Resources.RadialGauge).Scales(0).Markers(0)
        Assert.True(WaitFor(Function() marker.Value > 0))
        Done(f)
    End Sub

    <Fact>
    Public Sub Rule_EmptyAddressOrNoCredential_IsRefused()
        Dim f = Start()
        f.txtRouterAdd.Text = ""
        Using d As New Dialogs(DialogResult.OK)
            Click(f, "btnAdd_Click")
            Assert.StartsWith("No Device IP Address", d.Seen.Single())
        End Using
        SNMPModule.sqlDoCommand("DELETE FROM credentials")
        f.txtRouterAdd.Text = "127.0.0.1"
        Using d As New Dialogs(DialogResult.OK)
            Click(f, "btnAdd_Click")
            Assert.StartsWith("No Credential Set Selected.", d.Seen.Single())
        End Using
        Assert.Empty(Gauges(f))
        Done(f)
    End Sub

    <Fact>
    Public Sub Rule_SpeedOfZeroOrAboveTwoGigabit_KeepsMonitoring()
        Dim f = Start()
        Wizard(f, "127.0.0.1", "lo", "0")
        Wizard(f, "127.0.1.2", "lo", "40000000000")
        For Each g In Gauges(f)
            Dim first = ""
            Assert.True(WaitFor(Function() g.GroupbxIN.Text.StartsWith("Inbound")))
            first = g.GroupbxIN.Text
            Traffic()
            Assert.True(WaitFor(Function() g.GroupbxIN.Text <> first))
        Next
        Done(f)
    End Sub

    <Fact>
    Public Sub Rule_SpeedOfAnInterfaceNotInTheTable_IsNotTheNextOnes()
        Dim f = Start()
        f.txtRouterAdd.Text = "127.0.0.1"
        ' No interface has ifIndex 0; the one after it is ifIndex 1 (lo), whose speed must not be shown.
        Using d As New Dialogs(DialogResult.OK)
            Forms.InterfaceSpeedForm.GetSpeeds("127.0.0.1", f.RowIndex, 0)
        End Using
        Assert.Equal("0", Forms.InterfaceSpeedForm.txtInbound.Text)
        Done(f)
    End Sub

    <Fact>
    Public Sub Rule_ResumeAfterAPause_ShowsNoRateForThePause()
        Dim f = Start()
        Dim g = MonitoringLo(f)
        StopMonitors(f)
        Traffic()
        Settings.Gaugefreq = 3
        Dim w = Stopwatch.StartNew()
        WaitFor(Function() w.ElapsedMilliseconds > 4500)
        Dim before = g.GroupbxIN.Text
        Click(g, "btnPause_Click")
        w.Restart()
        ' Within the first poll after Resume nothing is shown: the octets counted during the pause are no rate.
        WaitFor(Function() w.ElapsedMilliseconds > 1500)
        Assert.Equal(before, g.GroupbxIN.Text)
        Done(f)
    End Sub

    <Fact>
    Public Sub Rule_PauseAndResumeWithinOnePoll_LeaveOneMonitor()
        Dim f = Start()
        Dim g = MonitoringLo(f)
        Click(g, "btnPause_Click")
        Click(g, "btnPause_Click")
        Dim passes = Function() Text.RegularExpressions.Regex.Matches(Settings.CurLog, "Done monitoring 127\.0\.0\.1\.").Count
        Dim before = passes()
        Dim w = Stopwatch.StartNew()
        WaitFor(Function() w.ElapsedMilliseconds > 8000)
        ' Polls a second apart: at most nine in eight seconds, as from a single monitor.
        Assert.InRange(passes() - before, 1, 9)
        Done(f)
    End Sub

    <Fact>
    Public Sub Rule_OctetCounterWrapsBetweenPolls_RateStaysPositive()
        Dim f = Start()
        Dim g = MonitoringLo(f)
        Dim captions As New List(Of String)
        ' Octets on lo: the first burst takes lo's 32-bit counters to 400 MB below 2^32 (taken modulo 2^32, so it is
        ' positive wherever they stand); once the gauge has read them there, the second carries them past 2^32.
        For Each bytes In {((1L << 33) - 400000000L - CLng(Snmp("1.3.6.1.2.1.2.2.1.10.1"))) Mod (1L << 32), 800000000L}
            Dim burst As New Threading.Thread(Sub()
                                                  Using u As New Net.Sockets.UdpClient()
                                                      Dim b(59999) As Byte
                                                      For n = 0L To bytes Step b.Length
                                                          u.Send(b, b.Length, "127.0.0.1", 9)
                                                      Next
                                                  End Using
                                              End Sub)
            burst.Start()
            ' The agent refreshes its counters every few seconds, and the gauge polls each second.
            Dim ended As New Stopwatch
            WaitFor(Function()
                        captions.Add(g.GroupbxIN.Text & " " & g.GroupbxOut.Text)
                        If Not burst.IsAlive Then ended.Start()
                        Return ended.ElapsedMilliseconds > 5000
                    End Function)
        Next
        Assert.Contains(captions, Function(c) c.Contains("Gbps"))
        Assert.DoesNotContain(captions, Function(c) c.Contains(": -"))
        Done(f)
    End Sub

    <Fact>
    Public Sub Rule_V3SetWithMD5_ReadsTheSpeeds()
        Dim f = Start()
        SNMPModule.sqlDoCommand("INSERT INTO credentials VALUES ('md5set', 'SNMP Version 3', '', 'mdadmin', 'MD5', 'DES - 56 bit', 'mdadminauth', 'mdadminpriv', null, '127.0.1.1')")
        Wizard(f, "127.0.1.1", "lo")
        Assert.Equal(Snmp("1.3.6.1.2.1.2.2.1.5.1"), Forms.InterfaceSpeedForm.txtInbound.Text)
        Assert.Single(Gauges(f))
        Done(f)
    End Sub

    <Fact>
    Public Sub Job3_PauseResume_RemoveOne_RightClickRemoveNode_RemoveAll()
        Dim f = Start()
        For Each i In {"lo", "eth0", "lo", "eth0"}
            Wizard(f, If(Gauges(f).Count < 2, "127.0.0.1", "127.0.1.2"), i)
        Next
        Assert.Equal(4, Gauges(f).Count)
        Dim g = Gauges(f)(0)
        Click(g, "btnPause_Click")
        Assert.Equal("Resume", g.btnPause.Text)
        Click(g, "btnPause_Click")
        Assert.Equal("Pause", g.btnPause.Text)
        Click(g, "btnRemove_Click")
        Assert.Equal(3, Gauges(f).Count)
        Assert.DoesNotContain("127.0.0.1-lo", f.IPInterfaceCheck)
        Dim h = Gauges(f)(0)
        CallMember(f, "Object_RightMouseClick", h.GrpbxMain, New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        Using d As New Dialogs(DialogResult.Yes)
            f.UltraToolbarsManager1.PerformToolClick("Remove Node")
            Assert.Single(d.Seen)
        End Using
        Assert.DoesNotContain(h, Gauges(f))
        Click(f, "btnClear_Click")
        Assert.Empty(Gauges(f))
        Done(f)
    End Sub

    <Fact>
    Public Sub Job4_SessionSavedAtExit_OfferedAtTheNextStart()
        Dim f = Start()
        ' Two interfaces of one device, one above 2 Gbit/s: both are saved.
        Wizard(f, "127.0.0.1", "lo")
        Wizard(f, "127.0.0.1", "eth0", "10000000000")
        Using d As New Dialogs(DialogResult.Cancel)
            f.Close()
        End Using
        Assert.True(f.Visible)
        StopMonitors(f)
        Using d As New Dialogs(DialogResult.Yes)
            f.Close()
        End Using
        Assert.Equal(2, SNMPModule.sqlDoCommand("SELECT * FROM BandwidthGauge_Save").Count)
        Dim g = Start(False)
        Dim s = Application.OpenForms.OfType(Of LoadSessionForm)().Single()
        Assert.Equal(2, s.UltraGrid1.Rows.Count)
        Click(s, "btnInvert_Click")
        Assert.False(CBool(s.UltraGrid1.Rows(0).Cells("ChkEdit").Value))
        s.UltraGrid1.Rows(1).Cells("ChkEdit").Value = False
        s.UltraGrid1.Rows(0).Cells("ChkEdit").Value = True
        Dim removed = s.UltraGrid1.Rows(0).Cells("Interface").Value.ToString
        Click(s, "btnremove_Click")
        Assert.Equal(1, s.UltraGrid1.Rows.Count)
        Click(s, "btnSelectAll_Click")
        Click(s, "btnLoad_Click")
        Dim kept = Gauges(g).Single()
        Assert.False(kept.GrpbxMain.Text.EndsWith(" : " & removed))
        Done(g)
        Dim h = Start(False)
        Dim s2 = Application.OpenForms.OfType(Of LoadSessionForm)().Single()
        Click(s2, "btnClose_Click")
        Assert.Empty(Gauges(h))
        Done(h)
    End Sub

    <Fact>
    Public Sub Job5_ProgramSettingsSaved_LogWindow_About()
        Dim f = Start()
        Using d As New Dialogs(DialogResult.OK)
            f.UltraToolbarsManager1.PerformToolClick("Settings")
        End Using
        Dim s As New BandwithSettingsForm
        s.Show()
        s.numGaugefreq.Value = 3
        s.chkSNMPDiscover.Checked = False
        Click(s, "btnOK_Click")
        Assert.Equal(3, Settings.Gaugefreq)
        Assert.False(Settings.SNMPDiscover)
        f.UltraToolbarsManager1.PerformToolClick("Show Log Window")
        Assert.Contains("Settings saved: gauge frequency 3 s", Forms.LoggingForm.txtLog.Text)
        Settings.Reload()
        Assert.Equal(3, Settings.Gaugefreq)
        Using d As New Dialogs(DialogResult.OK)
            f.UltraToolbarsManager1.PerformToolClick("About")
            Assert.Single(d.Seen)
        End Using
        Forms.LoggingForm.Close()
        Done(f)
    End Sub
End Class
