Imports Router_Monitor
Imports System.Drawing
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' Network Device Monitor's MainForm (the default instance) on a fresh settings folder and database per
''' test: nodes on loopback, a dead node behind a veth into a network namespace made here, and the
''' stand-in router's snmpd (stubs/hosts/snmpd) for node names.
''' </summary>
Public Class RouterMonitorTests
    Private Shared ReadOnly Forms As Router_Monitor.My.MyProject.MyForms = Router_Monitor.My.MyProject.Forms
    Private Shared ReadOnly Settings As Router_Monitor.My.MySettings = Router_Monitor.My.MySettings.Default
    Private Const Dead As String = "10.254.15.2"

    Private Shared Function Fresh(Optional firstLoad As Boolean = False) As MainForm
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Environment.SetEnvironmentVariable("LOCALAPPDATA", IO.Path.Combine(IO.Path.GetTempPath(), "garlavo015-" & Guid.NewGuid().ToString("N")))
        UserAppData.Main_AppPath()
        IO.Directory.CreateDirectory(UserAppData.SettingsPath & "\SQLITE")
        IO.Directory.CreateDirectory(UserAppData.SettingsPath & "\GlobalSettings")
        mainModule.ConnString()
        mainModule.Create3dSNMP_DB(Settings.ConnectionString)
        Settings.FirstLoad = firstLoad : Settings.chkDesktop = False : Settings.CmbBox = "" : Settings.optset = 0
        Settings.MonFreq = 1 : Settings.MonitorTimout = 1 : Settings.MonitorAttempts = 1 : Settings.SNMPTimeOut = 2
        Settings.chkAlert = True : Settings.chkWarn = True : Settings.chkSNMP = False : Settings.sound = True
        Forms.MainForm = Nothing
        Dim f = Forms.MainForm
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Sub AddNode(f As MainForm, mode As Integer, text As String)
        f.optsetipv.CheckedIndex = mode
        f.txthostadd.Text = text
        Click(f, "btnAdd_Click")
    End Sub

    Private Shared Function Cell(f As MainForm, row As Integer, key As String) As String
        Return f.UltraGrid1.Rows(row).Cells(key).Text
    End Function

    ''' <summary>Lets the form run (timers, worker threads' invokes) until the condition holds or the time is up.</summary>
    Private Shared Sub RunUntil(condition As Func(Of Boolean), seconds As Integer)
        Dim until = Now.AddSeconds(seconds)
        Do Until condition() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Private Shared Sub Run(file As String, args As String, Optional dir As String = Nothing)
        Using p = Process.Start(New ProcessStartInfo(file, args) With {.UseShellExecute = False, .RedirectStandardError = True, .WorkingDirectory = If(dir, "")})
            p.WaitForExit()
        End Using
    End Sub

    ''' <summary>A node that never answers: a veth whose far end sits, down, in a network namespace made here.</summary>
    Private Shared Sub WithDeadNode(body As Action)
        Run("ip", "netns del pp015dead")
        Run("ip", "netns add pp015dead")
        Run("ip", "link add pp015a type veth peer name pp015b netns pp015dead")
        Run("ip", "addr add 10.254.15.1/30 dev pp015a")
        Run("ip", "link set pp015a up")
        Try
            body()
        Finally
            Run("ip", "netns del pp015dead")
        End Try
    End Sub

    Private Shared Sub StartRouter()
        Dim dir = New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until IO.Directory.Exists(IO.Path.Combine(dir.FullName, "stubs/hosts"))
            dir = dir.Parent
        Loop
        Run("bash", "stubs/hosts/snmpd/start.sh", dir.FullName)
    End Sub

    <Fact>
    Public Sub Job1_AddsIPv4IPv6AndResolvedHostNodes_HistoryRefills_BadEntriesRefused()
        Dim f = Fresh()
        AddNode(f, 0, "127.0.0.1")
        Using New Dialogs(DialogResult.OK)
            AddNode(f, 1, "::1")
        End Using
        AddNode(f, 2, "localhost")
        ' The resolving thread writes the address, then its type.
        RunUntil(Function() Cell(f, 2, "Node IP Address") <> "Resolving..." AndAlso Cell(f, 2, "AddressType") <> "", 10)
        Assert.Equal("127.0.0.1|IPv4", Cell(f, 0, "Node IP Address") & "|" & Cell(f, 0, "AddressType"))
        Assert.Equal("::1|IPv6", Cell(f, 1, "Node IP Address") & "|" & Cell(f, 1, "AddressType"))
        Assert.Equal("127.0.0.1|localhost|IPv4", Cell(f, 2, "Node IP Address") & "|" & Cell(f, 2, "Node Name") & "|" & Cell(f, 2, "AddressType"))
        Using d As New Dialogs(DialogResult.OK)
            AddNode(f, 0, "")
            AddNode(f, 0, "127.0.0.1")
            Assert.StartsWith("No Host Info", d.Seen(0))
            Assert.StartsWith("Node IP Address Already In Node List.", d.Seen(1))
        End Using
        Assert.Equal(3, f.UltraGrid1.Rows.Count)
        f.CmbHostBox.SelectedIndex = 1
        Assert.Equal("1|::1", f.optsetipv.CheckedIndex & "|" & f.txthostadd.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub IPv6KeyFilterRefusesNonHexKeys()
        Dim f = Fresh()
        Using New Dialogs(DialogResult.OK)
            f.optsetipv.CheckedIndex = 1
        End Using
        Dim results = "g:a".Select(Function(c)
                                        Dim e As New KeyPressEventArgs(c)
                                        CallMember(f, "txthostadd_KeyPress", f.txthostadd, e)
                                        Return e.Handled
                                    End Function).ToArray()
        Assert.Equal({True, False, False}, results)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job2_DeletesSelectedNodes_AndAllAfterConfirming()
        Dim f = Fresh()
        For Each ip In {"127.0.0.1", "127.0.0.2", "127.0.0.3"}
            AddNode(f, 0, ip)
        Next
        f.UltraGrid1.Rows(0).Selected = True
        f.UltraGrid1.Rows(1).Selected = True
        Click(f, "btnDelete_Click")
        Assert.Equal("127.0.0.3", Cell(f, 0, "Node IP Address"))
        Assert.Equal(1, f.UltraGrid1.Rows.Count)
        Using New Dialogs(DialogResult.No, DialogResult.Yes)
            Click(f, "btnClear_Click")
            Assert.Equal(1, f.UltraGrid1.Rows.Count)
            Click(f, "btnClear_Click")
        End Using
        Assert.Equal(0, f.UltraGrid1.Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job3_LiveNodeGreenDeadNodeWarnedThenRedWithAlertsAndLog_Stop_AlertClickShowsWindow()
        Dim f = Fresh()
        WithDeadNode(Sub()
                         AddNode(f, 0, "127.0.0.1")
                         AddNode(f, 0, Dead)
                         Click(f, "btnStart_Click")
                         Assert.Equal("Stop Monitoring|False", f.btnStart.Text & "|" & f.btnAdd.Enabled)
                         RunUntil(Function() f.UltraGrid1.Rows(1).Appearance.BackColor = Color.Red AndAlso f.txtLogger.Text.Contains("TIMEOUT ALERT"), 15)
                         Click(f, "btnStart_Click")
                     End Sub)
        Assert.Equal(Color.Chartreuse, f.UltraGrid1.Rows(0).Appearance.BackColor)
        Assert.Matches("^\d\d:\d\d:\d\d [AP]M  \d\d/\d\d/\d\d$", Cell(f, 0, "Last Heartbeat"))
        Assert.Equal("0sec", Cell(f, 0, "Seconds Since Last Heartbeat"))
        Assert.Equal(Color.Red, f.UltraGrid1.Rows(1).Appearance.BackColor)
        Assert.Contains("Warning: " & Dead & " missed", f.txtLogger.Text)
        Assert.Contains("TIMEOUT ALERT: " & Dead & "  has missed", f.txtLogger.Text)
        Dim alerts = UltraDesktopAlert.OpenWindows.Select(Function(w) CType(w.Tag, UltraDesktopAlertShowWindowInfo)).ToList()
        Assert.Contains(alerts, Function(a) a.Caption.Contains("Warning:") AndAlso a.Sound Is Nothing)
        Assert.Contains(alerts, Function(a) a.Caption.Contains("TIMEOUT ALERT!") AndAlso a.Text.Contains(Dead) AndAlso a.Image IsNot Nothing AndAlso a.Sound IsNot Nothing)
        Assert.Equal("Monitor|True|False", f.btnStart.Text & "|" & f.btnAdd.Enabled & "|" & Settings.redalert)
        f.Hide()
        CallMember(UltraDesktopAlert.OpenWindows.Last().Controls(0), "OnClick", EventArgs.Empty)
        Assert.True(f.Visible)
        For Each w In UltraDesktopAlert.OpenWindows.ToList()
            w.Close()
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub Job4_NodeNamesReadFromTheRouter_AlsoForAnUnresolvedHostRow()
        StartRouter()
        Dim f = Fresh()
        Settings.chkSNMP = True
        AddNode(f, 0, "127.0.0.1")
        Click(f, "btnStart_Click")
        RunUntil(Function() Cell(f, 0, "Node Name") <> "", 10)
        Click(f, "btnStart_Click")
        Assert.Equal(Net.Dns.GetHostName() & "|SNMP v1&2 (Community String)", Cell(f, 0, "Node Name") & "|" & Cell(f, 0, "Credential Set"))
        f.UltraDataSource1.Rows.Add(New String() {"", "localhost", "", ""})
        f.SNMPGet(New MainForm.PingInfo With {.IPaddress = "", .hostname = "localhost", .RowIndex = 1})
        Assert.Equal(Net.Dns.GetHostName(), Cell(f, 1, "Node Name"))
        f.Close()
    End Sub

    ''' <summary>While the test's next call runs, acts on the modal T that it opens.</summary>
    Private Shared Function WhenShown(Of T As Form)(action As Action(Of T)) As Timer
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim d = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Modal)
                                   If d Is Nothing Then Return
                                   timer.Stop()
                                   action(d)
                               End Sub
        timer.Start()
        Return timer
    End Function

    Private Shared Sub Tool(f As MainForm, key As String)
        CallMember(f, "UltraToolbarsManager1_ToolClick", Nothing, New ToolClickEventArgs(f.UltraToolbarsManager1.Tools(key)))
    End Sub

    <Fact>
    Public Sub Job5_ProgramSettingsSavedAndUsed_AndTheCredentialForm()
        Dim f = Fresh()
        Using WhenShown(Of MonitorSettingsForm)(Sub(d)
                                                     d.txtMonFreq.Text = "3"
                                                     d.ScrollMonAttempts.Value = 4
                                                     CallMember(d, "ScrollMonAttempts_Scroll", Nothing, New ScrollEventArgs(ScrollEventType.EndScroll, 4))
                                                     d.txtMonitorTimout.Text = "500"
                                                     d.chkuseSNMP.Checked = True
                                                     d.chkAlert.Checked = False
                                                     d.chkSound.Checked = False
                                                     d.btnOK.PerformClick()
                                                 End Sub)
            Tool(f, "Settings")
        End Using
        Assert.Equal("3|4|120|True|False|False|False", String.Join("|", Settings.MonFreq, Settings.MonitorAttempts, Settings.MonitorTimout, Settings.chkSNMP, Settings.chkAlert, Settings.chkWarn, Settings.sound))
        AddNode(f, 0, "127.0.0.1")
        Click(f, "btnStart_Click")
        Assert.Equal(3000, f.Timer1.Interval)
        Click(f, "btnStart_Click")
        Using d As New Dialogs(DialogResult.OK)
            Tool(f, "SNMP Credential Settings")
            Assert.Single(d.Seen)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub Job5_ValueTypedWithItsUnit_IsSavedAsItsNumber()
        Dim f = Fresh()
        Using WhenShown(Of MonitorSettingsForm)(Sub(d)
                                                     d.txtMonFreq.Text = "5 sec"
                                                     d.btnOK.PerformClick()
                                                 End Sub)
            Tool(f, "Settings")
        End Using
        Assert.Equal(5, Settings.MonFreq)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job6_DisabledAlertsOnlyLog()
        Dim f = Fresh()
        f.chkDesktopNote.Checked = True
        Assert.True(Settings.chkDesktop)
        Dim before = UltraDesktopAlert.OpenWindows.Count
        WithDeadNode(Sub()
                         AddNode(f, 0, Dead)
                         Click(f, "btnStart_Click")
                         RunUntil(Function() f.txtLogger.Text.Contains("TIMEOUT ALERT"), 15)
                         Click(f, "btnStart_Click")
                     End Sub)
        Assert.Contains("TIMEOUT ALERT", f.txtLogger.Text)
        Assert.Equal(before, UltraDesktopAlert.OpenWindows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job6_FirstRunHint_Clock_RestoreFromTray_AboutFeedback_CloseSavesHistory()
        Dim f As MainForm
        Using d As New Dialogs(DialogResult.OK)
            f = Fresh(firstLoad:=True)
            Assert.StartsWith("SNMP Credential Configuration Recommended", d.Seen.Single())
        End Using
        Assert.False(Settings.FirstLoad)
        CallMember(f, "CurrentTime_Tick", Nothing, EventArgs.Empty)
        Assert.Matches("^\d\d:\d\d:\d\d [AP]M$", f.lbltime.Text)
        f.Hide()
        CallMember(f, "NotifyIcon1_MouseDoubleClick", Nothing, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Assert.True(f.Visible AndAlso f.WindowState = FormWindowState.Normal)
        Using d As New Dialogs(DialogResult.OK, DialogResult.No)
            Tool(f, "About")
            Tool(f, "Submit Feedback")
            Assert.StartsWith("About", d.Seen(0))
            Assert.StartsWith("Submit Feedback?", d.Seen(1))
        End Using
        AddNode(f, 0, "127.0.0.1")
        AddNode(f, 0, "127.0.0.2")
        f.Close()
        Assert.Equal("127.0.0.1,127.0.0.2,", Settings.CmbBox)
        Dim reopened = Forms.MainForm
        reopened.Show()
        Application.DoEvents()
        Assert.Equal({"127.0.0.1", "127.0.0.2"}, Enumerable.Range(0, reopened.CmbHostBox.Items.Count).Select(Function(i) reopened.CmbHostBox.Items.Item(i).ToString()).ToArray())
        reopened.Close()
    End Sub
End Class
