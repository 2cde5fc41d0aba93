Imports Ping
Imports Infragistics.UltraGauge.Resources

' Each test drives its own Ping Plus window, as the program shows it, against 127.0.0.1 and localhost.
Public Class PingPlusTests
    Implements IDisposable

    Private ReadOnly f As New MainForm()

    Public Sub New()
        Global.Ping.MySettings.Default.packetfreq = 1
        Global.Ping.MySettings.Default.ttl = 64
        Global.Ping.MySettings.Default.ipversion = 4
        f.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    Private Shared Function WaitFor(ByVal done As Func(Of Boolean), Optional ByVal ms As Integer = 8000) As Boolean
        Dim sw = Diagnostics.Stopwatch.StartNew()
        Do Until done() OrElse sw.ElapsedMilliseconds > ms
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return done()
    End Function

    Private Function Replies() As Integer
        Return f.RichTextBox1.Lines.Count(Function(l) l.StartsWith("Reply from: 127.0.0.1"))
    End Function

    Private Sub ClickGauge(ByVal gauge As String, ByVal x As Integer)
        Dim g As Control = CallMember(f, "get_" & gauge)
        CallMember(f, If(gauge = "ttlGuage", "ttlGuage_MouseDown", "dashGauge_MouseDown"), g, New MouseEventArgs(MouseButtons.Left, 1, x, 10, 0))
    End Sub

    Private Function MarkerOf(ByVal gauge As String) As Double
        Dim g As Infragistics.Win.UltraWinGauge.UltraGauge = CallMember(f, "get_" & gauge)
        Return CType(g.Gauges(0), LinearGauge).Scales(4).Markers(0).Value
    End Function

    <Fact>
    Public Sub PingAHostByNameShowsEachReply()
        f.cboHOST.Text = "localhost"
        Click(f, "btnPing_Click")
        Assert.Equal("Stop", f.btnPing.Text)
        Assert.True(WaitFor(Function() Replies() >= 2))
        Assert.Contains("Pinging... 127.0.0.1", f.RichTextBox1.Text)
        Dim line = f.RichTextBox1.Lines.First(Function(l) l.StartsWith("Reply from"))
        Assert.Matches("Bytes = \d+\.  TTL = 64\.  Time = \d+ms\.  Packet Loss = 0", line)
        Assert.Contains("localhost", f.cboHOST.Items.Cast(Of Object).Select(Function(i) i.ToString()))
    End Sub

    <Fact>
    Public Sub AnUnknownHostShowsTheCodesMessage()
        f.cboHOST.Text = "no-such-host.invalid"
        Using d As New Dialogs(DialogResult.OK)
            Click(f, "btnPing_Click")
            Assert.StartsWith("Invalid Hostname", d.Seen.Single())
        End Using
        Assert.Equal("Ping", f.btnPing.Text)
        Assert.True(f.cboHOST.Enabled)
        Assert.Equal("Unable to resolve hostname to a valid IP Address.", f.UltraStatusBar1.Panels(0).Text)
    End Sub

    <Fact>
    Public Sub StopEndsThePings()
        f.cboHOST.Text = "127.0.0.1"
        Click(f, "btnPing_Click")
        Assert.True(WaitFor(Function() Replies() >= 1))
        Click(f, "btnPing_Click")
        Assert.Equal("Ping", f.btnPing.Text)
        WaitFor(Function() False, 1500)
        Dim n = Replies()
        WaitFor(Function() False, 2500)
        Assert.Equal(n, Replies())
    End Sub

    <Fact>
    Public Sub GaugeScrollBarAndTextSetTimeoutSizeAndFrequency()
        ' tiGauge is 186 wide: the click maps as the TTL gauge's does, (x - 20) * 5000 / 146.
        ClickGauge("tiGauge", 93)
        Assert.Equal(2500, MarkerOf("tiGauge"))
        Assert.Equal("2500", f.tiText.Text)
        Assert.Equal(2500, f.tiScroll.Value)
        f.psScroll.Value = 512
        Assert.Equal("512", f.psText.Text)
        Assert.Equal(512, MarkerOf("psGuage"))
        f.pfText.Text = "3"
        Assert.Equal(3, f.pfScroll.Value)
        Assert.Equal(3000, f.Timer1.Interval)
        ' Out of the scale's range: clamped to 1 .. the scale's end.
        f.pfText.Text = "9000"
        Assert.Equal(600, MarkerOf("Gaugepktfreq"))
        ClickGauge("psGuage", -40)
        Assert.Equal("1", f.psText.Text)
    End Sub

    <Fact>
    Public Sub TtlGaugeClickIsUsedByTheNextPings()
        Dim w = f.Controls.Find("ttlGuage", True)(0).Width
        Dim shift = Int(w * 0.11)
        ClickGauge("ttlGuage", shift + (w - 2 * shift) \ 2)
        Dim ttl = Int(((w - 2 * shift) \ 2) * (255 / (w - 2 * shift)))
        Assert.Equal(CStr(ttl), f.ttlText.Text)
        f.cboHOST.Text = "127.0.0.1"
        Click(f, "btnPing_Click")
        Assert.True(WaitFor(Function() Replies() >= 1))
        Assert.Contains("TTL = " & ttl & ".", f.RichTextBox1.Text)
        ' A click past the ends gives 1 and 255.
        ClickGauge("ttlGuage", w + 50)
        Assert.Equal("255", f.ttlText.Text)
        ClickGauge("ttlGuage", 0)
        Assert.Equal("1", f.ttlText.Text)
    End Sub

    <Fact>
    Public Sub OptionsAreTakenWhenTicked()
        f.chkDF.Checked = True
        f.chkRandomData.Checked = True
        f.chkSndSuccess.Checked = False
        f.chkSNDFailure.Checked = False
        f.chkInputtime.Checked = False
        f.Dispose()
        ' Closing keeps them for the next start.
        Assert.True(Global.Ping.MySettings.Default.dont_fragment)
        Assert.True(Global.Ping.MySettings.Default.randomdata)
        Assert.False(Global.Ping.MySettings.Default.success_play)
        Assert.False(Global.Ping.MySettings.Default.failure_play)
        Assert.False(Global.Ping.MySettings.Default.inputtime)
    End Sub

    <Fact>
    Public Sub RandomDataDontFragmentAndNoTimestampStillGetReplies()
        f.chkDF.Checked = True
        f.chkRandomData.Checked = True
        f.chkInputtime.Checked = False
        f.cboHOST.Text = "127.0.0.1"
        Click(f, "btnPing_Click")
        Assert.True(WaitFor(Function() Replies() >= 1))
        Assert.Matches("Packet Loss = 0$", f.RichTextBox1.Lines.First(Function(l) l.StartsWith("Reply from")))
    End Sub

    <Fact>
    Public Sub MenuToolsDoWhatTheirNamesSay()
        f.RichTextBox1.AppendText("Reply from: test line")
        f.UltraToolbarsManager1.PerformToolClick("Copy")
        Assert.Contains("Reply from: test line", Clipboard.GetText())
        f.UltraToolbarsManager1.PerformToolClick("Ping Plus Log")
        Assert.True(f.RichLogger.Visible)
        f.tiText.Text = "1234"
        f.UltraToolbarsManager1.PerformToolClick("Save Settings")
        Assert.Equal(1234, Global.Ping.MySettings.Default.timeout)
        Using d As New Dialogs(DialogResult.OK, DialogResult.No)
            f.UltraToolbarsManager1.PerformToolClick("About")
            f.UltraToolbarsManager1.PerformToolClick("Submit Feedback")
            Assert.Equal(2, d.Seen.Count)
            Assert.Contains("Submit Feedback?", d.Seen(1))
        End Using
        f.UltraToolbarsManager1.PerformToolClick("Contents")
        f.UltraToolbarsManager1.PerformToolClick("Exit")
        Assert.True(f.IsDisposed OrElse Not f.Visible)
    End Sub

    <Fact>
    Public Sub PrintShowsThePreviewOfTheOutput()
        f.RichTextBox1.AppendText("Reply from: printed line")
        Using d As New Dialogs(DialogResult.Cancel)
            f.UltraToolbarsManager1.PerformToolClick("Print")
            Assert.Single(d.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub SettingsAreSavedAtCloseAndRestoredAtTheNextStart()
        f.psText.Text = "300"
        f.pfText.Text = "2"
        f.tiText.Text = "700"
        f.Dispose()
        Using g As New MainForm()
            g.Show()
            Assert.Equal("300", g.psText.Text)
            Assert.Equal("2", g.pfText.Text)
            Assert.Equal("700", g.tiText.Text)
            Assert.Equal(2000, g.Timer1.Interval)
        End Using
    End Sub

    <Fact>
    Public Sub StartedAloneItRefuses()
        Dim e As New Microsoft.VisualBasic.ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New List(Of String)))
        Using d As New Dialogs(DialogResult.Cancel)
            Verify.main(e)
            Assert.Contains("Invalid Parameter Error!", d.Seen.Single())
        End Using
        Assert.True(e.Cancel)
    End Sub

    <Fact>
    Public Sub HostNamesResolveToTheChosenFamilyAndLiteralsSwitchIt()
        Assert.Equal("127.0.0.1", f.SimpleDNS("localhost"))
        Assert.Equal("ERROR", f.SimpleDNS("no-such-host.invalid"))
        Assert.Equal("::1", f.SimpleDNS("::1"))
        Assert.Contains("IPv4 selected but IPv6 Address detected : Changed to IPv6", f.RichTextBox1.Text)
        Assert.Equal(1, f.radIPVersion.CheckedIndex)
        Assert.Equal("127.0.0.1", f.SimpleDNS("127.0.0.1"))
        Assert.Contains("IPv6 selected but IPv4 Address detected : Changed to IPv4", f.RichTextBox1.Text)
        Assert.Equal(0, f.radIPVersion.CheckedIndex)
    End Sub

    <Fact>
    Public Sub TheHostListKeepsFiveHosts()
        For Each h In {"127.0.0.2", "127.0.0.3", "127.0.0.4", "127.0.0.5", "127.0.0.6", "127.0.0.7"}
            f.cboHOST.Text = h
            f.zzPingClicked()
        Next
        Assert.Equal(5, f.cboHOST.Items.Count)
    End Sub
End Class
