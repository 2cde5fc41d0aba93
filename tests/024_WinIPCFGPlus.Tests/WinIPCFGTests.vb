Imports System.IO
Imports System.Net.NetworkInformation
Imports Infragistics.Win.UltraWinToolbars
Imports WinIPCFG_Plus

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class WinIPCFGTests
    Implements IDisposable

    Private ReadOnly f As MainForm

    Public Sub New()
        Process.Start("bash", "../../../../../stubs/hosts/sweep/start.sh").WaitForExit()
        f = New MainForm()
        f.Show()
        Pump(Function() f.cmbNICv6.Items.Count > 0 AndAlso f.lblIP.Text <> "")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    Private Shared Function Pump(done As Func(Of Boolean), Optional seconds As Integer = 20) As Boolean
        Dim stopAt = Now.AddSeconds(seconds)
        Do Until done() OrElse Now > stopAt
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return done()
    End Function

    ''' <summary>Runs the action while a timer hands each modal dialog it opens to answer (until answer returns True).</summary>
    Private Shared Sub WithModal(action As Action, answer As Func(Of Form, Boolean))
        Dim known = Application.OpenForms.Cast(Of Form)().ToList()
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   Dim d = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal AndAlso Not known.Contains(x))
                                   If d IsNot Nothing AndAlso answer(d) Then t.Stop()
                               End Sub
            t.Start()
            action()
        End Using
    End Sub

    ''' <summary>Types the file name into a save dialog and presses Save.</summary>
    Private Shared Function SaveAs(d As Form, file As String) As Boolean
        Dim all As Func(Of Control, IEnumerable(Of Control)) = Nothing
        all = Function(c) c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(all(x)))
        all(d).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
        all(d).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Save").PerformClick()
        Return True
    End Function

    Private Sub Tool(key As String)
        CallMember(f, "UltraToolbarsManager1_ToolClick", f.UltraToolbarsManager1, New ToolClickEventArgs(f.UltraToolbarsManager1.Tools(key)))
    End Sub

    Private Shared Function IndexOf(name As String) As Integer
        Return Array.FindIndex(NetworkInterface.GetAllNetworkInterfaces(), Function(n) n.Name = name)
    End Function

    Private Function DnsServers() As String
        Return String.Join(" ", File.ReadAllLines("/etc/resolv.conf").Where(Function(l) l.StartsWith("nameserver")).Select(Function(l) l.Split(" "c).Last()))
    End Function

    <Fact>
    Public Sub SwitchingAdaptersRefillsTheIPv4Details()
        f.cmbNIC.SelectedIndex = IndexOf("lo")
        Assert.True(Pump(Function() f.lblIP.Text = "127.0.0.1"))
        Assert.Equal("255.0.0.0", f.lblSubnet.Text)
        f.cmbNIC.SelectedIndex = IndexOf("gsw0")
        Assert.True(Pump(Function() f.lblIP.Text = "10.206.0.1"))
        Assert.Equal("255.255.255.0", f.lblSubnet.Text)
        Dim mac = File.ReadAllText("/sys/class/net/gsw0/address").Trim().ToUpperInvariant().Replace(":", "-")
        Assert.Equal(mac, f.lblAdapter.Text)
        Assert.Equal(DnsServers(), String.Join(" ", f.cmbDNS.Items))
        Assert.Equal(Environment.MachineName, f.lblHost.Text)
    End Sub

    <Fact>
    Public Sub TheIPv6TabShowsTheAdapterAddressesAndItsOwnNetBiosBox()
        f.chkBIOS.Checked = False
        f.cmbNICv6.SelectedIndex = IndexOf("lo")
        CallMember(f, "cmbNICv6_SelectionChangeCommitted", f.cmbNICv6, EventArgs.Empty)
        Assert.Contains("::1", f.txtIPAddINFo.Text)
        Assert.Equal("Loopback", f.lblNICtype.Text)
        f.cmbNICv6.SelectedIndex = IndexOf("gsw0")
        CallMember(f, "cmbNICv6_SelectionChangeCommitted", f.cmbNICv6, EventArgs.Empty)
        Assert.Matches("Link Local Unicast\s+fe80::", f.txtIPAddINFo.Text)
        Assert.Equal(File.ReadAllText("/sys/class/net/gsw0/address").Trim().ToUpperInvariant().Replace(":", "-"), f.txtPhysicalAdd.Text)
        ' The IPv6 MTU is unknown under Mono; the DNS servers after it are still listed.
        Assert.Equal(DnsServers(), String.Join(" ", f.cmbDNSIPv6.Items))
        Assert.True(f.chkTCPIP.Checked)
        Assert.False(f.chkBIOS.Checked)
    End Sub

    <Runtime.InteropServices.DllImport("libc", SetLastError:=True)>
    Private Shared Function setns(fd As Integer, nstype As Integer) As Integer
    End Function

    <Fact>
    Public Sub ReleaseAndRenewRunTheHelperAgainstTheTestDhcpServer()
        ' The program's Shell runs the helper that the build puts in bin/ (its working folder, as
        ' start.sh sets it); this thread enters the client namespace of dhcpns.sh, and with it the
        ' helper and the program's adapter list, where gdhc0 comes after lo.
        Dim net = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "dhcpns.sh")
        Dim before = Environment.CurrentDirectory
        Process.Start("bash", net & " up").WaitForExit()
        Using home = File.OpenRead("/proc/thread-self/ns/net"), client = File.OpenRead("/var/run/netns/garlavo-dhcpc")
            Try
                Environment.CurrentDirectory = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../bin"))
                Assert.Equal(0, setns(client.SafeFileHandle.DangerousGetHandle().ToInt32(), &H40000000))
                Dim address = Function() Run("ip -4 -o addr show dev gdhc0")
                f.cmbNIC.SelectedIndex = 1
                Click(f, "btnRenew_Click")
                Assert.Matches("inet 10\.207\.0\.(5\d|60)/24", address())
                Assert.Contains("dhcp-server-identifier 10.207.0.1", File.ReadAllText("/var/lib/dhcp/dhclient.gdhc0.leases"))
                f.cmbNIC.SelectedIndex = -1
                Click(f, "btnRelease_Click")   ' Release_-1: no adapter chosen, none released
                Assert.Contains("inet 10.207.0.", address())
                f.cmbNIC.SelectedIndex = 1
                Click(f, "btnRelease_Click")
                Assert.DoesNotContain("inet ", address())
                Click(f, "btnRenewA_Click")
                Assert.Contains("inet 10.207.0.", address())
                Click(f, "btnReleaseA_Click")
                Assert.DoesNotContain("inet ", address())
            Finally
                setns(home.SafeFileHandle.DangerousGetHandle().ToInt32(), &H40000000)
                Environment.CurrentDirectory = before
                Process.Start("bash", net & " down").WaitForExit()
            End Try
        End Using
    End Sub

    Private Shared Function Run(command As String) As String
        Dim p = Process.Start(New ProcessStartInfo("bash", "-c """ & command & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output
    End Function

    <Fact>
    Public Sub MoreOrLessLayoutIsKeptForTheNextStart()
        Tool("MoreInfo")
        Assert.Equal(1, WinIPCFG_Plus.My.MySettings.Default.MoreLess)
        Assert.True(f.gpbxEthernet.Visible)
        f.Close()
        Using again As New MainForm()
            again.Show()
            Assert.True(again.IPV4MoreInfo)
            Assert.True(again.gpbxEthernet.Visible)
            CallMember(again, "UltraToolbarsManager1_ToolClick", again.UltraToolbarsManager1, New ToolClickEventArgs(again.UltraToolbarsManager1.Tools("LessInfo")))
            Assert.Equal(0, WinIPCFG_Plus.My.MySettings.Default.MoreLess)
            Assert.False(again.gpbxEthernet.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ExportsWriteTheShownValuesWithTheDnsServers()
        f.cmbNIC.SelectedIndex = IndexOf("lo")
        Assert.True(Pump(Function() f.lblIP.Text = "127.0.0.1"))
        Dim dir = Path.Combine(Path.GetTempPath(), "winipcfg-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        For Each export In {({"Text File", " - "}), ({"HTML File", " - "}), ({"Excel (CSV) File", " , "})}
            Dim file = Path.Combine(dir, export(0).Split(" "c)(0))
            WithModal(Sub() Tool(export(0)), Function(d) SaveAs(d, file))
            Dim text = IO.File.ReadAllText(Directory.GetFiles(dir, Path.GetFileName(file) & "*").Single())
            Assert.Contains(f.UltraLabel2.Text & export(1) & "127.0.0.1", text)
            Assert.Contains(export(1) & DnsServers(), text)
        Next
        WithModal(Sub() Tool("Text File_Both"), Function(d) SaveAs(d, Path.Combine(dir, "both")))
        Dim both = File.ReadAllText(Directory.GetFiles(dir, "both*").Single())
        Assert.Contains("127.0.0.1", both)
        Assert.Contains(f.txtIPAddINFo.Text.Split(CChar(vbCr))(0).Trim(), both)
    End Sub

    <Fact>
    Public Sub PrintPreviewDrawsTheIPv4PageAndItsPrintButtonPrintsIt()
        f.cmbNIC.SelectedIndex = IndexOf("lo")
        Assert.True(Pump(Function() f.lblIP.Text = "127.0.0.1"))
        Dim current = Path.Combine(Application.UserAppDataPath, "print", "Current.txt")
        If File.Exists(current) Then File.Delete(current)
        Process.Start("bash", "../../../../../stubs/hosts/cups/start.sh").WaitForExit()
        Dim jobs = Printer.Jobs()
        Dim stopAt = Now.AddSeconds(15)
        WithModal(Sub() Tool("IPv4_Print"), Function(d)
                                                 If Not File.Exists(current) AndAlso Now < stopAt Then Return False
                                                 Dim bar = d.Controls.OfType(Of ToolBar)().First()
                                                 CallMember(bar, "OnButtonClick", New ToolBarButtonClickEventArgs(bar.Buttons(0)))
                                                 d.Close()
                                                 Return True
                                             End Function)
        Assert.Contains(f.UltraLabel2.Text & " - 127.0.0.1", File.ReadAllText(current))
        Dim printed = Printer.JobText(jobs)
        Assert.Contains("IPv4 Configuration Info", printed)
        Assert.Contains("127.0.0.1", printed)
    End Sub

    <Fact>
    Public Sub StartChecksForIPv6AndHelpMenuShowsAboutAndAsksBeforeFeedback()
        WinIPCFG_Plus.My.MySettings.Default.Ipv6Installed = 0
        Using d As New Dialogs(DialogResult.No), again As New MainForm()
            again.Show()
            Application.DoEvents()
            Assert.Empty(d.Seen)   ' IPv6 is installed here: no Ipv6_Error
            Tool("About")
            Tool("Submit Feedback")
            Tool("Contents")
            Assert.Equal(1, d.Seen.Count)
            Assert.StartsWith("Submit Feedback?", d.Seen(0))
        End Using
        Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(x) TypeOf x Is About)
        Application.OpenForms.Cast(Of Form)().OfType(Of About)().ToList().ForEach(Sub(a) a.Close())
    End Sub
End Class
