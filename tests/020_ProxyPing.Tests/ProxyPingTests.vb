Imports Proxy_Ping
Imports nsoftware.IPWorksSSNMP
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' Proxy Ping's MainForm (the default instance, as zTelnet_Script reaches it) on a fresh settings folder
''' and database per test, against the stand-in router: snmpd with its ping MIB (stubs/hosts/snmpd) and
''' its telnet (stubs/hosts/telnet).
''' </summary>
Public Class ProxyPingTests
    Private Shared ReadOnly Forms As Proxy_Ping.My.MyProject.MyForms = Proxy_Ping.My.MyProject.Forms
    Private Shared ReadOnly Settings As Proxy_Ping.My.MySettings = Proxy_Ping.My.MySettings.Default

    Private Shared Sub Hosts()
        Dim dir = New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until IO.Directory.Exists(IO.Path.Combine(dir.FullName, "stubs/hosts"))
            dir = dir.Parent
        Loop
        For Each host In {"snmpd", "telnet"}
            Using p = Process.Start(New ProcessStartInfo("bash", "stubs/hosts/" & host & "/start.sh") With {.WorkingDirectory = dir.FullName, .UseShellExecute = False})
                p.WaitForExit()
                Assert.Equal(0, p.ExitCode)
            End Using
        Next
    End Sub

    ''' <summary>A first-run settings folder and database of its own, the saved addresses and counts set, then the form opened.</summary>
    Private Shared Function Fresh() As MainForm
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Environment.SetEnvironmentVariable("LOCALAPPDATA", IO.Path.Combine(IO.Path.GetTempPath(), "garlavo020-" & Guid.NewGuid().ToString("N")))
        UserAppData.Main_AppPath()
        IO.Directory.CreateDirectory(UserAppData.SettingsPath & "\SQLITE")
        IO.Directory.CreateDirectory(UserAppData.SettingsPath & "\GlobalSettings")
        mainModule.ConnString()
        mainModule.Create3dSNMP_DB(Settings.ConnectionString)
        Settings.NumPings = "2" : Settings.PacketSize = "64" : Settings.InnerPacketDelay = "1"
        Settings.ProxyIP = "127.0.0.1" : Settings.DestIP = "127.0.0.2"
        Forms.MainForm = Nothing
        Forms.zTelnet_Script = Nothing
        MainForm.doping = False
        Dim f = Forms.MainForm
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Fills Add_Cred as the user does and presses its OK.</summary>
    Private Shared Sub AddSet(fill As Action(Of Add_Cred))
        Using a As New Add_Cred(False)
            a.Show()
            fill(a)
            Click(a, "btnOK_Click")
        End Using
    End Sub

    Private Shared Sub AddCommunity(name As String, ip As String)
        AddSet(Sub(a)
                   a.RadioButton1.Checked = True
                   a.txtCommunity.Text = name
                   a.lsbxIpAddresses.Items.Add(ip)
               End Sub)
    End Sub

    ''' <summary>While the test's next call runs, answers the modal T it opens with the action.</summary>
    Private Shared Function WhenShown(Of T As Form)(action As Action(Of T)) As Timer
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Modal)
                                   If f Is Nothing Then Return
                                   timer.Stop()
                                   action(f)
                               End Sub
        timer.Start()
        Return timer
    End Function

    Private Shared Function Row(f As MainForm, i As Integer) As String
        Dim r = f.UltraGrid1.Rows(i)
        Return String.Join("|", {"Proxy Hostname/IP", "Community String", "Target Hostname/IP", "Packets Received/Sent", "Fastest Round Trip", "Average Round Trip", "Slowest Round Trip"}.Select(Function(k) r.Cells(k).Text))
    End Function

    ''' <summary>A target that never answers: a veth whose far end sits, down, in a network namespace made here.</summary>
    Private Shared Sub WithDeadTarget(body As Action(Of String))
        Dim ip = Sub(args As String)
                     Using p = Process.Start(New ProcessStartInfo("ip", args) With {.UseShellExecute = False, .RedirectStandardError = True})
                         p.WaitForExit()
                     End Using
                 End Sub
        ip("netns del pp020dead")
        ip("netns add pp020dead")
        ip("link add pp020a type veth peer name pp020b netns pp020dead")
        ip("addr add 10.254.20.1/30 dev pp020a")
        ip("link set pp020a up")
        Try
            body("10.254.20.2")
        Finally
            ip("netns del pp020dead")
        End Try
    End Sub

    Private Shared Function Status(f As MainForm) As String
        Return f.UltraStatusBar1.Panels("status").Text
    End Function

    <Fact>
    Public Sub Job1_SnmpProxyPingOfLiveAndDeadTargets_AndStop()
        Hosts()
        Dim f = Fresh()
        AddCommunity("private", "127.0.0.1")
        f.txtproxyIP.Text = "127.0.0.1"
        f.txtdesthost.Text = "127.0.0.2"
        f.txtPAcketSize.Text = "100"
        Click(f, "UltraButton1_Click")
        Assert.Matches("^127\.0\.0\.1\|SNMP v1&2 \(Community String\)\|127\.0\.0\.2\|2/2 100%\|\d+ms\|\d+ms\|\d+ms$", Row(f, 0))
        Assert.Equal("Complete|Ping", Status(f) & "|" & f.btnPing.Text)
        Using mgr As New Snmpmgr With {.Community = "private", .RemoteHost = "127.0.0.1", .Timeout = 2}
            mgr.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.16.1.1.1.5.4356"))
            mgr.SendGetRequest()
            Assert.Equal("100", mgr.Objects(0).Value)
        End Using
        WithDeadTarget(Sub(dead)
                           f.txtdesthost.Text = dead
                           Click(f, "UltraButton1_Click")
                           Assert.Equal("127.0.0.1|SNMP v1&2 (Community String)|" & dead & "|0/2 0%|||", Row(f, 1))
                           f.txtNumPings.Text = "30"
                           Dim stopper = New Timer With {.Interval = 2000}
                           AddHandler stopper.Tick, Sub()
                                                        stopper.Stop()
                                                        Click(f, "UltraButton1_Click")
                                                    End Sub
                           stopper.Start()
                           Click(f, "UltraButton1_Click")
                           Assert.Equal("User Aborted|Ping|2", Status(f) & "|" & f.btnPing.Text & "|" & f.UltraGrid1.Rows.Count)
                       End Sub)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job1_ATargetNameThatDoesNotResolveEndsTheRun()
        Hosts()
        Dim f = Fresh()
        AddCommunity("private", "127.0.0.1")
        f.txtproxyIP.Text = "127.0.0.1"
        f.txtdesthost.Text = "nosuchhost.invalid"
        Click(f, "UltraButton1_Click")
        Assert.Equal("Ping|False|0", f.btnPing.Text & "|" & MainForm.doping & "|" & f.UltraGrid1.Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job1_StopWorksAfterTheTargetWasEditedToAnInvalidAddress()
        Dim f = Fresh()
        MainForm.doping = True
        f.btnPing.Text = "Stop"
        f.txtdesthost.Text = ""
        Using d As New Dialogs(DialogResult.OK)
            Click(f, "UltraButton1_Click")
            Assert.Empty(d.Seen)
        End Using
        Assert.Equal("Ping|False", f.btnPing.Text & "|" & MainForm.doping)
        f.Close()
    End Sub

    <Fact>
    Public Sub SetSNMPUsesTheDefaultSetForAProxyListedOnlyOnATelnetSet()
        Dim f = Fresh()
        AddCommunity("private", "127.0.0.9")
        SNMPLoadSaveModule.SaveDefaultSNMP("private")
        AddSet(Sub(a)
                   a.scripted_telnet_RadioButton3.Checked = True
                   a.txtScriptedTelnetIdent.Text = "router-telnet"
                   a.txt_scripted_telnet_username.Text = "netadmin"
                   a.txt_scripted_telnet_password.Text = "telnetpass"
                   a.lsbxIpAddresses.Items.Add("127.0.0.1")
               End Sub)
        Using mgr As New Snmpmgr()
            SNMPModule.SetSNMP(mgr, "127.0.0.1")
            Assert.Equal("private", mgr.Community)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub Job2_TelnetProxyPingThroughTheRoutersLogin()
        Hosts()
        Dim f = Fresh()
        AddSet(Sub(a)
                   a.scripted_telnet_RadioButton3.Checked = True
                   a.txtScriptedTelnetIdent.Text = "router-telnet"
                   a.txt_scripted_telnet_username.Text = "netadmin"
                   a.txt_scripted_telnet_password.Text = "telnetpass"
                   a.lsbxIpAddresses.Items.Add("127.0.0.1")
               End Sub)
        f.txtproxyIP.Text = "127.0.0.1"
        f.txtdesthost.Text = "127.0.0.2"
        f.RadioTelnet.CheckedIndex = 1
        Click(f, "UltraButton1_Click")
        Assert.Matches("^127\.0\.0\.1\|Telnet\|127\.0\.0\.2\|5/5 100 %\|\d+\|\d+\|\d+$", Row(f, 0))
        Assert.Contains("Success rate is 100 percent (5/5)", Forms.zTelnet_Script.zTelnetText.Text)
        Assert.Equal("Ping", f.btnPing.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub TelnetReplyIsParsedIntoItsColumns_AndAFailedPingGivesZeros()
        Dim f = Fresh()
        MainForm.doping = True
        Dim script = Forms.zTelnet_Script
        For Each reply In {"Success rate is 80 percent (4/5), round-trip min/avg/max = 1/2/4 ms" & vbCrLf & "R1>",
                           "Success rate is 0 percent (0/5)" & vbCrLf & "R1>"}
            MainForm.doping = True
            CallMember(script, "Telnet1_OnDataIn", Nothing, New nsoftware.IPWorks.TelnetDataInEventArgs("Sending 5, 100-byte ICMP Echos to 127.0.0.2, timeout is 2 seconds:" & vbCrLf & "!!.!!" & vbCrLf & reply))
        Next
        Assert.Equal("|Telnet||4/5 80 %|1|2|4", Row(f, 0))
        Assert.Equal("|Telnet||0/5 0 %|0|0|0", Row(f, 1))
        f.Close()
    End Sub

    <Fact>
    Public Sub Job3_ChooseTheSetAndTheSetFoundForTheTypedProxy()
        Dim f = Fresh()
        AddSet(Sub(a)
                   a.RadioButton2.Checked = True
                   a.txtCred.Text = "router-v3" : a.txtUsername.Text = "netadmin"
                   a.lsbxIpAddresses.Items.Add("127.0.0.5")
               End Sub)
        f.txtproxyIP.Text = "127.0.0.5"
        Assert.Equal("SNMP Version 3", f.txtsnmpcred.Text)
        f.txtproxyIP.Text = "127.0.0.9"
        Assert.Equal("SNMP v1&&2 (Community String)", f.txtsnmpcred.Text)
        Dim chooser = WhenShown(Of SNMPCredForm)(Sub(d)
                                                     d.UltraGrid22.Rows(1).Activate()
                                                     Click(d, "btnexit_Click")
                                                 End Sub)
        Click(f, "btnCredSelect_Click")
        chooser.Dispose()
        Assert.Equal("SNMP Version 3|1", f.txtsnmpcred.Text & "|" & MainForm.CredRowIndex)
        Assert.Contains("<SNMP>router-v3</SNMP>", IO.File.ReadAllText(UserAppData.SettingsPath & "\GlobalSettings\DefaultSNMPSettings.xml"))
        f.Close()
    End Sub

    <Fact>
    Public Sub SetSNMPUsesIPv6ForAnIPv6ProxyOnly_AndARefusedSetIsReported()
        Hosts()
        Dim f = Fresh()
        For Each address In {"::1", "127.0.0.1"}
            Using mgr As New Snmpmgr()
                SNMPModule.SetSNMP(mgr, address, MainForm.CredRowIndex)
                Assert.Equal((address = "::1").ToString(), mgr.Config("UseIPv6"))
            End Using
        Next
        f.txtproxyIP.Text = "127.0.0.1"
        f.txtdesthost.Text = "127.0.0.2"
        Using d As New Dialogs(DialogResult.OK)
            Click(f, "UltraButton1_Click")
            Assert.StartsWith("SNMP Credential Set Error", d.Seen.Single())
        End Using
        Assert.Equal("SNMP Credential Set Error|Ping|0", Status(f) & "|" & f.btnPing.Text & "|" & f.UltraGrid1.Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job4_AddressModes_AndCountSizeDelayByTextScrollAndGauge()
        Dim f = Fresh()
        f.UltraOptionSet1.CheckedIndex = 2
        Assert.Equal("2|", Settings.ipv & "|" & f.txtproxyIP.InputMask)
        f.UltraOptionSet1.CheckedIndex = 0
        Assert.Equal("0|nnn\.nnn\.nnn\.nnn", Settings.ipv & "|" & f.txtproxyIP.InputMask)
        f.txtNumPings.Text = "250"
        Assert.Equal("100|100", Settings.NumPings.Trim() & "|" & f.scrollNumPings.Value)
        f.scrollPAcketSize.Value = 512
        CallMember(f, "scrollPAcketSize_Scroll", Nothing, New ScrollEventArgs(ScrollEventType.EndScroll, 512))
        Assert.Equal("512", Settings.PacketSize)
        Dim gauge = CType(CallMember(f, "get_GaugeInnerDelay"), Infragistics.Win.UltraWinGauge.UltraGauge)
        CallMember(f, "GaugeInnerDelay_MouseDown", Nothing, New MouseEventArgs(MouseButtons.Left, 1, gauge.Width \ 2, 5, 0))
        Assert.InRange(CInt(Settings.InnerPacketDelay), 4500, 5500)
        Assert.Equal(Settings.InnerPacketDelay, f.scrollInnerDelay.Value.ToString())
        f.Close()
    End Sub

    <Fact>
    Public Sub Job5_RemoveSelectedRowsThenClearTheGrid()
        Dim f = Fresh()
        For Each target In {"a", "b", "c"}
            f.UltraDataSource1.Rows.Add(New Object() {"127.0.0.1", "x", target})
        Next
        Application.DoEvents()
        f.UltraGrid1.Rows(0).Selected = True
        f.UltraGrid1.Rows(2).Selected = True
        Click(f, "UltraButton2_Click")
        Assert.Equal("b", f.UltraGrid1.Rows.Single().Cells("Target Hostname/IP").Text)
        Click(f, "UltraButton1_Click_1")
        Assert.Equal(0, f.UltraGrid1.Rows.Count)
        f.Close()
    End Sub

    Private Shared Sub Tool(f As MainForm, key As String)
        CallMember(f, "UltraToolbarsManager1_ToolClick", Nothing, New ToolClickEventArgs(f.UltraToolbarsManager1.Tools(key)))
    End Sub

    <Fact>
    Public Sub Job6_PrintAndExportToExcelPdfAndXps()
        Dim f = Fresh()
        f.UltraDataSource1.Rows.Add(New Object() {"127.0.0.1", "SNMP", "127.0.0.2", "2/2 100%", "1ms", "1ms", "1ms"})
        f.txtproxyIP.Text = "127.0.0.1"
        ' The preview's Print button prints the page; then the preview is closed.
        Dim jobs = Printer.Jobs()
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               If Not f.UltraPrintPreviewDialog1.Visible Then Exit Sub
                               t.Dispose()
                               Dim bar = f.UltraPrintPreviewDialog1.Controls.OfType(Of ToolBar)().First()
                               CallMember(bar, "OnButtonClick", New ToolBarButtonClickEventArgs(bar.Buttons(0)))
                               f.UltraPrintPreviewDialog1.Close()
                           End Sub
        t.Start()
        Tool(f, "Print")
        Dim printed = Printer.JobText(jobs)
        Assert.Contains("Proxy Ping - 127.0.0.1", printed)
        Assert.Contains("127.0.0.2", printed)
        Assert.Equal("Proxy Ping - 127.0.0.1|True", f.UltraGridPrintDocument1.Header.TextCenter & "|" & f.UltraGridPrintDocument1.DefaultPageSettings.Landscape)
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "garlavo020-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Using New SaveAs(IO.Path.Combine(dir, "r.xls"), IO.Path.Combine(dir, "r.pdf"), IO.Path.Combine(dir, "r.xps"))
            Tool(f, "Excel File")
            Tool(f, "Text File")
            Tool(f, "Text File")
        End Using
        Using book As New NPOI.HSSF.UserModel.HSSFWorkbook(IO.File.OpenRead(IO.Path.Combine(dir, "r.xls")))
            Assert.Equal("Target Hostname/IP|127.0.0.2", book.GetSheetAt(0).GetRow(0).GetCell(2).StringCellValue & "|" & book.GetSheetAt(0).GetRow(1).GetCell(2).StringCellValue)
        End Using
        Assert.Equal(1, PdfSharp.Pdf.IO.PdfReader.Open(IO.Path.Combine(dir, "r.pdf"), PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import).PageCount)
        Using xps = IO.Compression.ZipFile.OpenRead(IO.Path.Combine(dir, "r.xps"))
            Using page As New IO.StreamReader(xps.GetEntry("Documents/1/Pages/1.fpage").Open())
                Assert.Contains("UnicodeString=""127.0.0.2""", page.ReadToEnd())
            End Using
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub Job7_StatusAndLog_CloseSavesAddresses_AboutAndFeedback()
        Dim f = Fresh()
        f.SetStatus("Pinging..")
        Assert.Equal("Pinging..", Status(f))
        Assert.Contains("Pinging..", Forms.LoggingForm.txtLog.Text)
        Using d As New Dialogs(DialogResult.OK, DialogResult.No)
            Tool(f, "About")
            Tool(f, "Submit Feedback")
            Assert.StartsWith("About", d.Seen(0))
            Assert.StartsWith("Submit Feedback?", d.Seen(1))
        End Using
        f.txtproxyIP.Text = "127.0.0.7"
        f.txtdesthost.Text = "127.0.0.8"
        f.Close()
        Assert.Equal("127.0.0.7|127.0.0.8", Settings.ProxyIP & "|" & Settings.DestIP)
    End Sub
End Class
