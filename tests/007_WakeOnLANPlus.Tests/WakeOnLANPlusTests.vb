Imports System.Net
Imports System.Net.Sockets
Imports WakeOnLAN_Plus

' Each test drives its own Wake-On-LAN Plus window over a database of its own (the suite's schema),
' against the loopback: the whois stand-in's host names (example.com = 127.0.0.44), a UDP listener
' for the magic packets, a host in a network namespace for ARP, the stand-in printer.
Public Class WakeOnLANPlusTests
    Implements IDisposable

    Private Shared ReadOnly Root As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../.."))
    Private ReadOnly f As MainForm

    Public Sub New()
        For Each host In {"whois", "cups"}
            Sh("bash """ & Root & "/stubs/hosts/" & host & "/start.sh""")
        Next
        Dim db As String = IO.Path.Combine(IO.Path.GetTempPath(), "wol-" & Guid.NewGuid().ToString("N"))
        Dim conn As String = "data source=" & db
        Environment.CurrentDirectory = Root & "/install"          ' where Create3dSNMP_DB finds garlavo_bck.sql
        mainModule.Create3dSNMP_DB(conn)
        WakeOnLAN_Plus.My.MySettings.Default.ConnectionString = conn
        Using c As New Data.SQLite.SQLiteConnection(conn)
            c.Open()
            Dim cmd = c.CreateCommand()
            cmd.CommandText = "INSERT INTO Basic VALUES (null,'127.0.0.1','00:11:22:33:44:55','localhost','255.0.0.0','DNS'), (null,'127.0.0.44','AA-BB-CC-DD-EE-FF','example.com','255.255.255.255','DNS')"
            cmd.ExecuteNonQuery()
        End Using
        f = New MainForm()
        f.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    Private Shared Sub Sh(ByVal command As String)
        Dim p = Process.Start(New ProcessStartInfo("bash", "-c """ & command.Replace("""", "\""") & """") With {.UseShellExecute = False})
        p.WaitForExit()
    End Sub

    Private Shared Function WaitFor(ByVal cond As Func(Of Boolean)) As Boolean
        Dim until As Date = Now.AddSeconds(20)
        Do Until cond() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return cond()
    End Function

    ' Accepts the next modal window that has an accept button (file dialogs keep the name they were given).
    Private Shared Sub AcceptWhenAsked()
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim dlg As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal AndAlso x.AcceptButton IsNot Nothing)
                               If dlg Is Nothing Then Exit Sub
                               t.Dispose()
                               dlg.AcceptButton.PerformClick()
                           End Sub
        t.Start()
    End Sub

    Private Shared Function Descendants(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    Private Function Cell(ByVal row As Integer, ByVal key As String) As String
        Return f.UltraGrid1.Rows(row).Cells(key).Text
    End Function

    Private Function Rows() As List(Of String)
        Return Enumerable.Range(0, f.UltraGrid1.Rows.Count).Select(Function(i) Cell(i, "IP_Address")).ToList()
    End Function

    Private Sub Check(ByVal row As Integer)
        f.UltraGrid1.Rows(row).Cells("Select").Value = True
    End Sub

    Private Function Checked() As List(Of Integer)
        Return Enumerable.Range(0, f.UltraGrid1.Rows.Count).Where(Function(i) f.checkselec(i)).ToList()
    End Function

    ' Magic packets sent to UDP port 9 of the loopback.
    Private Shared Function Listen() As UdpClient
        Dim u As New UdpClient()
        u.Client.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
        u.Client.Bind(New IPEndPoint(IPAddress.Any, 9))
        u.Client.ReceiveTimeout = 5000
        Return u
    End Function

    Private Shared Function Magic(ByVal mac As Byte()) As Byte()
        Return Enumerable.Repeat(CByte(255), 6).Concat(Enumerable.Repeat(mac, 16).SelectMany(Function(b) b)).ToArray()
    End Function

    <Fact>
    Public Sub TheListLoadsFromTheDatabase()
        Assert.Equal({"127.0.0.1", "127.0.0.44"}, Rows())
        Assert.Equal("Select", f.UltraGrid1.DisplayLayout.Bands(0).Columns(0).Key)
        Assert.True(f.UltraGrid1.DisplayLayout.Bands(0).Columns("WIN_Name").Hidden)
        Assert.Equal("255.255.255.0", f.txtSubnet.Text)
    End Sub

    <Fact>
    Public Sub DiscoverByNameFillsAddressAndKeepsTheName()
        f.txtIPadd.Text = ""
        f.txtHostName.Text = "example.com"
        Click(f, "btnGetInfo_Click_1")
        Assert.True(WaitFor(Function() f.txtStatusBox.Text.Contains("Unable to resolve MAC Address")))
        Assert.Equal("127.0.0.44", f.txtIPadd.Text)
        Assert.Equal("example.com", f.txtHostName.Text)
        Assert.Contains("IP Address Resolved.", f.txtStatusBox.Text)
    End Sub

    <Fact>
    Public Sub DiscoverByAddressFindsTheNameAndTheMacOfALinkNeighbour()
        ' A host in a network namespace of this test, reached over a veth pair: the kernel learns its MAC.
        Sh("ip netns del wol7 2>/dev/null; ip link del wol7a 2>/dev/null; ip netns add wol7 && ip link add wol7a type veth peer name wol7b address 02:00:00:00:07:07 && " &
           "ip link set wol7b netns wol7 && ip addr add 10.77.0.1/24 dev wol7a && ip link set wol7a up && " &
           "ip netns exec wol7 ip addr add 10.77.0.2/24 dev wol7b && ip netns exec wol7 ip link set wol7b up && ping -c1 -W2 10.77.0.2 >/dev/null")
        Try
            f.txtHostName.Text = ""
            f.txtIPadd.Text = "10.77.0.2"
            Click(f, "btnGetInfo_Click_1")
            Assert.True(WaitFor(Function() f.txtStatusBox.Text.Contains("MAC Address Resolved.")))
            Assert.Equal("02-00-00-00-07-07", f.txtMAC.Text)
        Finally
            Sh("ip netns del wol7; ip link del wol7a 2>/dev/null")
        End Try
    End Sub

    <Fact>
    Public Sub AddStoresTheHostAndABadMacIsRefused()
        f.txtIPadd.Text = "127.0.0.9"
        f.txtHostName.Text = "nine.example"
        f.txtMAC.Text = "00:11:22:33:44"
        Using d As New Dialogs(DialogResult.OK)
            Click(f, "btnAdd_Click")
            Assert.StartsWith("Invalid MAC Address", d.Seen.Single())
        End Using
        Assert.Equal(2, f.UltraGrid1.Rows.Count)
        f.txtMAC.Text = "00-11-22-33-44-09"
        Click(f, "btnAdd_Click")
        Assert.Equal("127.0.0.9", Cell(2, "IP_Address"))
        Assert.Equal("nine.example", Cell(2, "DNS_Name"))
        Assert.Equal("255.255.255.0", Cell(2, "Subnet_Mask"))
        ' The same address again is added only when the user agrees.
        Using d As New Dialogs(DialogResult.No)
            Click(f, "btnAdd_Click")
            Assert.StartsWith("IPAddress Already Present", d.Seen.Single())
        End Using
        Assert.Equal(3, f.UltraGrid1.Rows.Count)
    End Sub

    <Fact>
    Public Sub ResetClearsTheFieldsWhenConfirmed()
        f.txtIPadd.Text = "127.0.0.9"
        f.txtMAC.Text = "00-11-22-33-44-09"
        Using d As New Dialogs(DialogResult.Yes)
            Click(f, "btnReset_Click_1")
        End Using
        Assert.Equal("", f.txtIPadd.Text & f.txtMAC.Text & f.txtHostName.Text)
    End Sub

    <Fact>
    Public Sub WakeSendsAMagicPacketToTheCheckedHostsBroadcast()
        Using u = Listen()
            Check(0)
            Using d As New Dialogs(DialogResult.OK)
                Click(f, "btnWake_Click")
                Assert.Single(d.Seen)
            End Using
            Dim from As New IPEndPoint(IPAddress.Any, 0)
            Assert.Equal(Magic({&H0, &H11, &H22, &H33, &H44, &H55}), u.Receive(from))
        End Using
        Assert.Contains("Wake packet successfully sent for: 127.0.0.1 - localhost", f.txtStatusBox.Text)
        Assert.Contains("The host appears to be awake.", f.txtStatusBox.Text)
        Assert.Equal("127.255.255.255", f.broad)
    End Sub

    <Fact>
    Public Sub WakeOfARowWithABadMacShowsNoSuccess()
        f.txtIPadd.Text = "127.0.0.9"
        f.txtHostName.Text = "badmac.example"
        f.txtMAC.Text = "00:11:22"
        CallMember(f, "AddRow")
        Check(2)
        Using d As New Dialogs(DialogResult.OK)
            Click(f, "btnWake_Click")
            Assert.Empty(d.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub WakeAllWakesEveryCompleteRowAndNamesTheHosts()
        f.txtIPadd.Text = "127.0.0.9"
        f.txtHostName.Text = "nomac.example"
        f.txtMAC.Text = ""
        CallMember(f, "AddRow")                                      ' a row without a MAC
        Using u = Listen()
            Using d As New Dialogs(DialogResult.OK)
                Click(f, "btnWakeAll_Click")
            End Using
            Dim from As New IPEndPoint(IPAddress.Any, 0)
            Dim got = {u.Receive(from), u.Receive(from)}
            Assert.Contains(Magic({&HAA, &HBB, &HCC, &HDD, &HEE, &HFF}), got)
        End Using
        Dim status = f.txtStatusBox.Text
        Assert.Contains("Wake packet successfully sent for: 127.0.0.44 - example.com", status)
        Assert.Contains("The mac address is invalid for the following Host/IP Address(es):" & vbCrLf & "nomac.example", status)
        Assert.Contains("This following host are already awake:" & vbCrLf & "nomac.example" & vbCrLf & "example.com" & vbCrLf & "localhost", status)
    End Sub

    <Fact>
    Public Sub SelectAllUnselectAllInvertAndDelete()
        Click(f, "btnSelectAll_Click")
        Assert.Equal({0, 1}, Checked())
        Click(f, "UltraButton1_Click")
        Assert.Empty(Checked())
        Check(1)
        Click(f, "btnInvert_Click")
        Assert.Equal({0}, Checked())
        Click(f, "btnDelete_Click")
        Assert.Equal({"127.0.0.44"}, Rows())
        f.BasicTableAdapter.Fill(f.NR4DataSet1.Basic)                ' the row is gone from the database too
        Assert.Equal({"127.0.0.44"}, Rows())
    End Sub

    <Fact>
    Public Sub ScanSubnetAddsTheHostsThatAnswer()
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim dlg = Application.OpenForms.OfType(Of ScanSubnet)().FirstOrDefault()
                               If dlg Is Nothing Then Exit Sub
                               t.Dispose()
                               dlg.txtSubnetAdd.Text = "127.0.1.0"
                               dlg.txtsubnetmask.Text = "255.255.255.252"
                               dlg.btnScan.PerformClick()
                           End Sub
        t.Start()
        Click(f, "btnScanSubnet_Click")
        Assert.Equal({"127.0.0.1", "127.0.0.44", "127.0.1.1", "127.0.1.2"}, Rows())
        Assert.Equal("255.255.255.252", Cell(3, "Subnet_Mask"))
        Assert.Equal("Scan Subnet", f.btnScanSubnet.Text)
        Assert.Contains("Scanning : 127.0.1.2", f.txtStatusBox.Text)
    End Sub

    <Fact>
    Public Sub ExportsWriteTextHtmlAndSpreadsheet()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        f.SaveFileDialog2.FileName = dir & "/hosts.txt"
        AcceptWhenAsked()
        Click(f, "TextFileToolStripMenuItem1_Click")
        Assert.Contains("IP Address: 127.0.0.44" & vbCrLf & "MAC Address: AA-BB-CC-DD-EE-FF" & vbCrLf & "DNS Server: example.com", IO.File.ReadAllText(dir & "/hosts.txt"))
        f.SaveFileDialog1.FileName = dir & "/hosts.html"
        AcceptWhenAsked()
        Click(f, "HTMLFileToolStripMenuItem1_Click")
        Assert.Contains("127.0.0.44<br>AA-BB-CC-DD-EE-FF<br>example.com<br>DNS<br>255.255.255.255<br><br>", IO.File.ReadAllText(dir & "/hosts.html"))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim dlg As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal AndAlso x.AcceptButton IsNot Nothing)
                               If dlg Is Nothing Then Exit Sub
                               t.Dispose()
                               Descendants(dlg).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = dir & "/hosts.CSV"
                               dlg.AcceptButton.PerformClick()
                           End Sub
        t.Start()
        Click(f, "ExcelCSVFileToolStripMenuItem1_Click")
        Assert.True(IO.File.Exists(dir & "/hosts.CSV"))
    End Sub

    <Fact>
    Public Sub PrintSendsTheListToThePrinterAndPreviewShowsIt()
        Dim jobs = Printer.Jobs()
        Click(f, "PrintToolStripMenuItem_Click")
        Dim printed = Printer.JobText(jobs)
        Assert.Contains("Wake On LAN", printed)
        Assert.Contains("AA-BB-CC-DD-EE-FF", printed)
        ' The preview is closed once it has drawn its page.
        Dim shown As Date = Date.MaxValue
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim dlg = Application.OpenForms.OfType(Of PrintPreviewDialog)().FirstOrDefault()
                               If dlg Is Nothing Then Exit Sub
                               If shown = Date.MaxValue Then shown = Now
                               If Now < shown.AddSeconds(2) Then Exit Sub
                               t.Dispose()
                               dlg.Close()
                           End Sub
        t.Start()
        Click(f, "PrintPreviewToolStripMenuItem_Click_1")
        Assert.NotEqual(Date.MaxValue, shown)
        Assert.Same(f.UltraGrid1, f.UltraGridPrintDocument1.Grid)
    End Sub

    <Fact>
    Public Sub SettingsSubnetDefaultAndResetDefaults()
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim dlg = Application.OpenForms.OfType(Of DefaultSubnet)().FirstOrDefault()
                               If dlg Is Nothing Then Exit Sub
                               t.Dispose()
                               dlg.txbxDefaultSub.Text = "255.255.0.0"
                               dlg.btnOk2.PerformClick()
                           End Sub
        t.Start()
        Click(f, "SubnetSettingsToolStripMenuItem_Click")
        Assert.Equal("255.255.0.0", WakeOnLAN_Plus.My.MySettings.Default.defaultSubnet)
        Assert.Equal("255.255.0.0", WakeOnLAN_Plus.My.MyProject.Forms.MainForm.txtSubnet.Text)
        Click(f, "DefaultSettingsToolStripMenuItem_Click")
        Assert.Equal("255.255.255.0", WakeOnLAN_Plus.My.MySettings.Default.defaultSubnet)
        Assert.Equal("255.255.255.0", f.txtSubnet.Text)
    End Sub

    <Fact>
    Public Sub HelpAboutAndFeedback()
        Using d As New Dialogs(DialogResult.OK, DialogResult.No)
            Click(f, "AboutToolStripMenuItem_Click")
            Click(f, "SubmitFeedbackToolStripMenuItem_Click")
            Assert.StartsWith("About", d.Seen(0))
            Assert.StartsWith("Submit Feedback?", d.Seen(1))
        End Using
        Click(f, "ContentsToolStripMenuItem_Click")                  ' no help viewer here: nothing happens
    End Sub

    <Fact>
    Public Sub RemoteShutdownListsTheGridsAddressesAndItsOptions()
        Dim t As New Timer With {.Interval = 50}
        Dim listed As String() = Nothing
        AddHandler t.Tick, Sub()
                               Dim dlg = Application.OpenForms.OfType(Of Shutdown)().FirstOrDefault()
                               If dlg Is Nothing OrElse Not dlg.Visible Then Exit Sub
                               t.Dispose()
                               listed = dlg.LstIPadds.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray()
                               dlg.txttimeout.Text = "45"
                               dlg.Button4.PerformClick()
                           End Sub
        t.Start()
        ' The dialog reads the grid of the program's main form (its default instance).
        Dim main = WakeOnLAN_Plus.My.MyProject.Forms.MainForm
        main.Show()
        Application.DoEvents()
        Click(main, "btnShutdown_Click")
        main.Dispose()
        Assert.Equal({"127.0.0.1", "127.0.0.44"}, listed)
        Assert.Equal("45", WakeOnLAN_Plus.My.MySettings.Default.timeouttext)
    End Sub
End Class
