Imports System.IO
Imports System.Reflection
Imports Infragistics.UltraGauge.Resources
Imports Subnet_Calculator_Plus

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Each job of Subnet Calculator Plus, through MainForm as the program builds it.</summary>
Public Class MainFormTests

    Private Shared Function Open() As MainForm
        Dim f As New MainForm()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Sub WaitFor(done As Func(Of Boolean), Optional seconds As Integer = 20)
        Dim until = Now.AddSeconds(seconds)
        Do Until done() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>A Private control of the form (the gauge and the chart are declared Private).</summary>
    Private Shared Function Member(f As MainForm, name As String) As Object
        Return GetType(MainForm).GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
    End Function

    Private Shared Function Column(g As Infragistics.Win.UltraWinGrid.UltraGrid, key As String) As List(Of String)
        Return g.Rows.Select(Function(r) CStr(r.Cells(key).Value)).ToList()
    End Function

    Private Shared Function TempFile(ext As String) As String
        Return Path.Combine(Path.GetTempPath(), "subnetcalc-" & Guid.NewGuid().ToString("N") & ext)
    End Function

    <Fact>
    Public Sub ClassfulAddressAndMaskGiveClassHostsSubnetsAndGauge()
        Dim f = Open()
        f.txtClassfuladdress.Text = "172.16.5.4"
        f.cmbClassfulSubnetMask.Text = "255.255.240.0"
        Application.DoEvents()
        Assert.StartsWith("Class B", f.lbladdinfo.Text)
        Assert.Equal("10101100.00010000.00000101.00000100", f.zlblBinIPAddOctets.Text)
        Assert.Equal("11111111.11111111.11110000.00000000", f.zlblBinSubnetMAskOctets.Text)
        Assert.Equal("12", f.cmbClassfulHostBits.Text)
        Assert.Equal("4", f.cmbClassfulSubnetBits.Text)
        Assert.Equal("4094", f.txtnumhosts.Text.Trim())
        Assert.Equal("16", f.txtnumsubnets.Text)
        Assert.Equal("Subnetting", f.lblWarnSubnetType.Text)
        Dim gauge = DirectCast(DirectCast(Member(f, "GaugeMaskBits"), Infragistics.Win.UltraWinGauge.UltraGauge).Gauges(0), LinearGauge)
        Assert.Equal(20.0, gauge.Scales(4).Markers(0).Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub MaskShorterThanTheClassIsSupernettingAndBadOctetsAreMended()
        Dim f = Open()
        f.txtClassfuladdress.Text = "200.1.1.1"
        f.txtgaugemask.Text = "20"
        Application.DoEvents()
        Assert.Equal("255.255.240.0", f.cmbClassfulSubnetMask.Text)
        Assert.Equal("Supernetting - CIDR", f.lblWarnSubnetType.Text)
        Assert.Equal("N/A", f.txtnumsubnets.Text)
        ' Leaving the box: a first octet of 0 becomes 1, above 223 becomes 223, other octets stop at 255.
        f.txtClassfuladdress.Text = "0.300.1.1"
        CallMember(f, "txtClassfuladdress_LostFocus", Nothing, EventArgs.Empty)
        Assert.Equal("1.255.1.1", f.txtClassfuladdress.Text)
        f.txtClassfuladdress.Text = "240.1.1.1"
        CallMember(f, "txtClassfuladdress_LostFocus", Nothing, EventArgs.Empty)
        Assert.Equal("223.1.1.1", f.txtClassfuladdress.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub GenerateListsEverySubnetWithItsChart()
        Dim f = Open()
        f.txtClassfuladdress.Text = "192.168.1.77"
        f.cmbClassfulSubnetMask.Text = "255.255.255.192"
        Application.DoEvents()
        Click(f, "btnClassfulGenerate_Click")
        Assert.Equal({"192.168.1.0", "192.168.1.64", "192.168.1.128", "192.168.1.192"}, Column(f.UltraGrid1, "Subnet Address"))
        Assert.Equal("192.168.1.65 - 192.168.1.126", Column(f.UltraGrid1, "Host Range")(1))
        Assert.Equal("192.168.1.127", Column(f.UltraGrid1, "Broadcast Address")(1))
        Assert.Equal("0.0.0.63", Column(f.UltraGrid1, "Wildcard Mask")(1))
        Assert.Equal("62", Column(f.UltraGrid1, "Subnet Size")(1).Trim())
        Dim chart = DirectCast(Member(f, "uc1"), Infragistics.Win.UltraWinChart.UltraChart)
        Assert.True(chart.Visible)
        Assert.Equal(4, chart.Data.Values.Count)
        Assert.True(f.btnClassfulGenerate.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub ExportWritesTheSubnetListAsCsv()
        Dim f = Open()
        f.txtClassfuladdress.Text = "10.0.0.1"
        f.cmbClassfulSubnetMask.Text = "255.192.0.0"
        Application.DoEvents()
        Dim file = TempFile(".csv")
        Using New SaveAs(file)
            f.UltraToolbarsManager2.PerformToolClick("IPv4 Subnet CalculatorExport")
        End Using
        Dim lines = IO.File.ReadAllLines(file)
        Assert.Equal("Subnet Address, Subnet Mask, Wildcard Mask, Subnet Size, Host Range, Broadcast Address", lines(0))
        Assert.Equal(5, lines.Length)
        Assert.Equal("10.64.0.0,255.192.0.0,0.63.255.255, 4194302,10.64.0.1 - 10.127.255.254,10.127.255.255", lines(2))
        f.Close()
    End Sub

    <Fact>
    Public Sub QuickGeneratorListsEachAddressOfTheRange()
        Dim f = Open()
        f.txtSubnetAddress.Text = "10.1.2.3"
        f.txtSubnetMask.Text = "255.255.255.248"
        Click(f, "btnSubnetGenerate_Click")
        Assert.Equal("Subnet Address: 10.1.2.0 Address Range: 10.1.2.1 - 10.1.2.6 Broadcast Address: 10.1.2.7", f.label33.Text)
        WaitFor(Function() Not MainForm.generatquick)
        Application.DoEvents()
        ' The grid shows the source's columns and rows, as it was bound in the designer.
        Dim shown As DataGridView = f.UltraGrid3
        Assert.Equal({"IP Address", "Subnet Mask", "Description"}, shown.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText))
        Assert.Equal("10.1.2.6", shown.Rows(5).Cells(0).Value)
        Assert.Equal({"10.1.2.1", "10.1.2.2", "10.1.2.3", "10.1.2.4", "10.1.2.5", "10.1.2.6"}, Column(f.UltraGrid3, "IP Address"))
        Assert.Equal("Generate", f.btnSubnetGenerate.Text)
        ' An empty address is refused before anything is listed.
        f.txtSubnetAddress.Text = ""
        Using d As New Dialogs(DialogResult.OK)
            Click(f, "btnSubnetGenerate_Click")
            Assert.Contains("Invalid Subnet Address", d.Seen.Single())
        End Using
        Assert.Equal(6, f.UltraGrid3.Rows.Count)
        Assert.Equal("Generate", f.btnSubnetGenerate.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub QuickGeneratorListsNoRangeForAHostMaskOnTheLastAddress()
        Dim f = Open()
        f.txtSubnetAddress.Text = "10.1.2.255"
        f.txtSubnetMask.Text = "255.255.255.255"
        Using d As New Dialogs(DialogResult.No)
            Click(f, "btnSubnetGenerate_Click")
            WaitFor(Function() d.Seen.Count > 0, 3)
            MainForm.generatquick = False ' a run that lists nothing leaves it set
            ' Its start, 10.1.2.256, is no address: no range from 0.0.0.1 is offered.
            Assert.Empty(d.Seen)
        End Using
        Assert.Equal(0, f.UltraGrid3.Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub Ipv6PrefixIsSplitIntoTwoToTheBitsPrefixes()
        Dim f = Open()
        f.txtIPv6GlobaladdPrefix.Text = "2001:db8:abcd:0"
        f.txtIPv6Prefixlength.Text = "48"
        f.txtIPv6SubnetBits.Text = "3"
        Click(f, "btnSubnetIpv6_Click")
        Dim prefixes = Column(f.zgridIpv6, "Subnetted Address Prefix")
        Assert.Equal(8, prefixes.Count)
        Assert.Equal("2001:DB8:ABCD:0::/51", prefixes(0))
        Assert.Equal("2001:DB8:ABCD:2000::/51", prefixes(1))
        Assert.Equal("2001:DB8:ABCD:E000::/51", prefixes(7))
        Assert.Equal("Incremental value between each successive subnet ID: 8192" & vbCrLf, f.lblIPv6increment.Text)
        ' A length that is no number lists nothing and throws nothing.
        f.txtIPv6Prefixlength.Text = ""
        Click(f, "btnSubnetIpv6_Click")
        Assert.Equal(0, f.zgridIpv6.Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub Ipv6PrefixWithFewerGroupsTakesTheMissingOnesAsZero()
        Dim f = Open()
        f.txtIPv6Prefixlength.Text = "48"
        f.txtIPv6SubnetBits.Text = "1"
        f.txtIPv6GlobaladdPrefix.Text = "2001:db8:abcd"
        Click(f, "btnSubnetIpv6_Click")
        Assert.Equal({"2001:DB8:ABCD:0::/49", "2001:DB8:ABCD:8000::/49"}, Column(f.zgridIpv6, "Subnetted Address Prefix"))
        f.txtIPv6GlobaladdPrefix.Text = "2001:db8::"
        Click(f, "btnSubnetIpv6_Click")
        Assert.Equal({"2001:DB8:0:0::/49", "2001:DB8:0:8000::/49"}, Column(f.zgridIpv6, "Subnetted Address Prefix"))
        f.Close()
    End Sub

    Private Shared Function Planner() As MainForm
        Dim f = Open()
        f.IP6_ISP_TEXT.Text = "48"
        f.IP6_assigned_network_address_txt.Text = "2001:db8:1234::"
        f.IP6_Num_subnet_bits.Text = "8"
        Return f
    End Function

    <Fact>
    Public Sub AreaPlannerListsAreasSubnetsAndRouterCommands()
        Dim f = Planner()
        Assert.Equal("/56", f.IP6_Actual_Mask_Label.Text)
        Assert.Equal("256", f.IP6_Num_Areas.Text)
        Click(f, "Button1_Click")
        Assert.Equal(256, f.IP6_areas.Items.Count)
        Assert.Equal("2001:0DB8:1234:0100:", f.IP6_areas.Items(1))
        f.IP6_areas.SelectedIndex = 1
        Assert.Equal(256, f.IP6_Subnets_list.Items.Count)
        Assert.Equal("2001:0DB8:1234:01FF:", f.IP6_Subnets_list.Items(255))
        f.IP6_Subnets_list.SelectedIndex = 2
        Assert.EndsWith("ipv6 address 2001:0DB8:1234:0102::/64 eui-64", f.IP6_rtr_cfg_help.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub AreasAndSubnetsAreSavedToFile()
        Dim f = Planner()
        Dim areas = TempFile(".csv"), subnets = TempFile(".txt")
        Using New SaveAs(areas, subnets)
            Click(f, "ip6_save_areas_button_Click")
            f.IP6_areas.Items.Add("2001:0DB8:1234:0300:")
            f.IP6_areas.SelectedIndex = 0
            CallMember(f, "ip6_save_subnets")
        End Using
        Dim a = File.ReadAllLines(areas)
        Assert.Equal(256, a.Length)
        Assert.Equal("2001:0DB8:1234:FF00:", a(255))
        Dim s = File.ReadAllLines(subnets)
        Assert.Equal(256, s.Length)
        Assert.Equal("2001:0DB8:1234:0300:", s(0))
        f.Close()
    End Sub

    <Fact>
    Public Sub LimitCapsTheAreaList()
        Dim f = Planner()
        f.IP6_Num_subnet_bits.Text = "12"
        Click(f, "Button1_Click")
        Assert.Equal(1026, f.IP6_areas.Items.Count)
        Assert.Equal("[Limit Reached  1024]", f.IP6_areas.Items(1025))
        f.Close()
    End Sub

    <Fact>
    Public Sub AreaCountEqualToTheLimitListsOnlyTheAreasOfThePrefix()
        Dim f = Planner()
        f.IP6_Num_subnet_bits.Text = "10"
        Click(f, "Button1_Click")
        Assert.Equal(1024, f.IP6_areas.Items.Count)
        Assert.Equal("2001:0DB8:1234:FFC0:", f.IP6_areas.Items(1023))
        f.Close()
    End Sub

    Private Shared Sub StartWhoisHost()
        Dim start = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "stubs", "hosts", "whois", "start.sh"))
        Process.Start(New ProcessStartInfo("bash", """" & start & """") With {.UseShellExecute = False}).WaitForExit()
    End Sub

    <Fact>
    Public Sub ForwardLookupFillsAddressPingAndWhois()
        StartWhoisHost()
        Dim f = Open()
        f.txtHostnamev4.Text = "www.example.com"
        Click(f, "btnAdressLkup_Click")
        WaitFor(Function() f.txtOwnerInfov4.Text <> "" AndAlso f.txtResponsev4.Text <> "")
        Assert.Equal("127.0.0.44", f.txtAddressv4.Text)
        Assert.Equal("7F:0:0:2C", f.txtHexv4.Text)
        Assert.Equal("01111111.00000000.00000000.00101100", f.txtBinaryv4.Text)
        Assert.Contains("NetName:        LOOPBACK-GARLAVO", f.txtOwnerInfov4.Text)
        Assert.EndsWith(" ms", f.txtResponsev4.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub ReverseLookupFillsHostNameClassAndWhois()
        StartWhoisHost()
        Dim f = Open()
        f.txtAddressv4.Text = "127.0.0.1"
        Click(f, "btnHostLkUp_Click")
        WaitFor(Function() f.txtHostnamev4.Text <> "" AndAlso f.txtResponsev4.Text <> "")
        Assert.Equal("localhost", f.txtHostnamev4.Text)
        Assert.StartsWith("The class A address 127.h.h.h is reserved", f.txtClassinfov4.Text)
        Assert.Contains("NetName:        LOOPBACK", f.txtOwnerInfov4.Text)
        ' An address that is no address is refused.
        f.txtAddressv4.Text = "10.1.x.4"
        Using d As New Dialogs(DialogResult.OK)
            Click(f, "btnHostLkUp_Click")
            Assert.Contains("IP Address Invalid", d.Seen.Single())
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub HostNamesAreNormalisedBeforeTheLookup()
        Dim f = Open()
        f.HostCheck("WWW.bbc.co.uk")
        Assert.Equal("bbc.co.uk", MainForm.HostCheckout)
        f.HostCheck("router.test")
        Assert.Equal("router.test", MainForm.HostCheckout)
        f.HostCheck("garlavo")
        Assert.Equal("garlavo.com", MainForm.HostCheckout)
        f.Close()
    End Sub

    <Fact>
    Public Sub PopupsAboutFeedbackAndTheIpv6Check()
        Dim f = Open()
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK, DialogResult.No)
            Click(f, "UltraLabel15_Click")
            f.UltraToolbarsManager2.PerformToolClick("About")
            f.UltraToolbarsManager2.PerformToolClick("Submit Feedback")
            Assert.Equal(3, d.Seen.Count)
            Assert.StartsWith("Class Information was cited from", d.Seen(0))
            Assert.StartsWith("About", d.Seen(1))
            Assert.StartsWith("Submit Feedback?", d.Seen(2))
        End Using
        Dim ipv6 As Boolean = Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces().Any(Function(n) n.NetworkInterfaceType <> Net.NetworkInformation.NetworkInterfaceType.Loopback AndAlso n.Supports(Net.NetworkInformation.NetworkInterfaceComponent.IPv6))
        Using d As New Dialogs(DialogResult.OK)
            f.UltraTabControl1.Tabs(1).Selected = True
            Application.DoEvents()
            Assert.Equal(If(ipv6, 0, 1), d.Seen.Count)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub LastInputsAreSavedOnExitAndRestoredOnTheNextStart()
        Dim f = Open()
        f.txtClassfuladdress.Text = "10.20.30.40"
        f.txtSubnetMask.Text = "255.255.0.0"
        f.IP6_ISP_TEXT.Text = "40"
        f.IP6_assigned_network_address_txt.Text = "2001:DB8:99::"
        f.UltraToolbarsManager2.PerformToolClick("Exit")
        Assert.True(f.IsDisposed)
        Dim g = Open()
        Assert.Equal("10.20.30.40", g.txtClassfuladdress.Text)
        Assert.Equal("255.255.0.0", g.txtSubnetMask.Text)
        Assert.Equal("40", g.IP6_ISP_TEXT.Text)
        Assert.Equal("2001:DB8:99::", g.IP6_assigned_network_address_txt.Text)
        g.Close()
    End Sub

End Class
