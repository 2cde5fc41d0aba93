Imports Visual_Trace_Route
Imports nsoftware.IPWorksSSNMP

''' <summary>
''' 001's main form (the default instance, as Tracesettings1 reaches it) on a fresh settings folder
''' and database per test, tracing over loopback or through the routers of hops.sh, against the geo
''' stand-in (stubs/hosts/geo), the stand-in router (stubs/hosts/snmpd) and printer (stubs/hosts/cups).
''' </summary>
Public Class VisualTraceRouteTests
    Private Shared ReadOnly Forms As Visual_Trace_Route.My.MyProject.MyForms = Visual_Trace_Route.My.MyProject.Forms
    Private Shared ReadOnly Settings As Visual_Trace_Route.My.MySettings = Visual_Trace_Route.My.MySettings.Default
    Private Shared ReadOnly Here As String = IO.Path.GetDirectoryName(GetType(VisualTraceRouteTests).Assembly.Location)

    Private Shared Sub Run(script As String)
        Dim dir = New IO.DirectoryInfo(Here)
        Do Until IO.File.Exists(IO.Path.Combine(dir.FullName, script))
            dir = dir.Parent
        Loop
        Using p = Process.Start(New ProcessStartInfo("bash", script) With {.WorkingDirectory = dir.FullName, .UseShellExecute = False})
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
        End Using
    End Sub

    ''' <summary>A first-run settings folder and database of its own, the settings the test names, and the form shown.</summary>
    Private Shared Function Fresh(Optional snmp As Boolean = False, Optional continuous As Boolean = False) As MainForm
        Run("stubs/hosts/geo/start.sh")
        Environment.CurrentDirectory = Here
        Environment.SetEnvironmentVariable("LOCALAPPDATA", IO.Path.Combine(IO.Path.GetTempPath(), "garlavo001-" & Guid.NewGuid().ToString("N")))
        UserAppData.Main_AppPath()
        IO.Directory.CreateDirectory(UserAppData.SettingsPath & "\SQLITE")
        IO.Directory.CreateDirectory(UserAppData.SettingsPath & "\GlobalSettings")
        mainModule.ConnString()
        mainModule.Create3dSNMP_DB(Settings.ConnectionString)
        Settings.FirsLoad = False
        Settings.Snmp_ON = snmp
        Settings.Continuostrace = continuous
        Settings.defaulttimeout = 1
        Settings.defaultdelay = 100
        Settings.City = False
        Dim f = Forms.MainForm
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
        Assert.True(done(), "timed out")
    End Sub

    ''' <summary>Starts a trace with the button and waits until the button shows "Trace Route" again.</summary>
    Private Shared Sub Trace(f As MainForm, host As String)
        f.txtHostname.Text = host
        Click(f, "btntrace_Click")
        WaitFor(Function() f.btntrace.Text = "Trace Route")
    End Sub

    Private Shared Function Cell(f As MainForm, row As Integer, key As String) As String
        Return f.UltraGrid1.Rows(row).Cells(key).Text
    End Function

    ''' <summary>Runs the user's action on the next modal dialog that opens.</summary>
    Private Shared Sub OnDialog(act As Action(Of Form))
        Dim known = Application.OpenForms.Cast(Of Form)().ToList()
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim dlg = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal AndAlso Not known.Contains(x))
                               If dlg Is Nothing Then Exit Sub
                               t.Dispose()
                               act(dlg)
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Answers the next file dialog as the user does: types the path and presses Save.</summary>
    Private Shared Sub SaveAs(path As String)
        OnDialog(Sub(dlg)
                     Descendants(dlg).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                     dlg.AcceptButton.PerformClick()
                 End Sub)
    End Sub

    Private Shared Function Descendants(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    <Fact>
    Public Sub Job1_EnterTracesOneRowPerHopThroughRouters()
        Run("tests/001_VisualTraceRoute.Tests/hops.sh")
        Dim f = Fresh()
        f.txtHostname.Text = "198.18.3.2"
        CallMember(f, "txtHostname_KeyPress2", f.txtHostname, New KeyPressEventArgs(Chr(13)))
        WaitFor(Function() f.btntrace.Text = "Trace Route")
        Assert.Equal(3, f.UltraGrid1.Rows.Count)
        Assert.Equal({"1 198.18.1.2", "2 198.18.2.2", "3 198.18.3.2"}, Enumerable.Range(0, 3).Select(Function(i) Cell(f, i, "HOP") & " " & Cell(f, i, "IP Address")))
        Assert.Matches("^\d+ ms$", Cell(f, 2, "Current Response Time"))
        Assert.Equal(Cell(f, 2, "Current Response Time"), Cell(f, 2, "Max Response Time"))
        Assert.Equal("0%", Cell(f, 2, "Packet Loss"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Job1_StopEndsTheTraceAtTheHopsFound()
        Run("tests/001_VisualTraceRoute.Tests/hops.sh")
        Dim f = Fresh()
        f.txtHostname.Text = "198.18.4.1"
        Click(f, "btntrace_Click")
        WaitFor(Function() Cell(f, 1, "IP Address") = "198.18.2.2")
        Assert.Equal("Stop", f.btntrace.Text)
        Click(f, "btntrace_Click")
        Assert.Equal("Trace Route", f.btntrace.Text)
        WaitFor(Function() f.UltraGrid1.Rows.Count = 2)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job1_EmptyHostIsRefused()
        Dim f = Fresh()
        Using d As New Dialogs(DialogResult.OK)
            Trace(f, "")
            WaitFor(Function() d.Seen.Count > 0)
            Assert.StartsWith("Trace Route Failed", d.Seen.Single())
        End Using
        Assert.Equal(0, f.UltraGrid1.Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job2_ReverseDnsNamesEachHop()
        Dim f = Fresh()
        Trace(f, "127.0.0.1")
        Assert.Equal("127.0.0.1", Cell(f, 0, "IP Address"))
        Assert.Equal("localhost", Cell(f, 0, "Reverse DNS"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Job3_LocatesHopsByCityNameAndGeoServer_CachesWhatTheServerFound()
        Run("tests/001_VisualTraceRoute.Tests/hops.sh")
        Dim f = Fresh()
        Trace(f, "198.18.3.2")
        WaitFor(Function() Cell(f, 2, "City") <> "")
        Assert.Equal("Chicago|Resolved By Name|41.8781, -87.6298", Cell(f, 0, "City") & "|" & Cell(f, 0, "Last Error") & "|" & Cell(f, 0, "Latitude/Longitude"))
        Assert.Equal("-|Not Found", Cell(f, 1, "City") & "|" & Cell(f, 1, "Last Error"))
        Assert.Equal("Seattle|Washington|Test Hosting|garlaVo Srv", Cell(f, 2, "City") & "|" & Cell(f, 2, "State") & "|" & Cell(f, 2, "ISP") & "|" & Cell(f, 2, "Last Error"))
        Dim again As New IPGeoLocation With {.IP_Address = "198.18.3.2"}
        Assert.True(again.Resolve_Lat_Long_FindCityByDatabase_Local())
        Assert.Equal("Seattle|Local DB", again.City_Info.City & "|" & again.City_Info.Resolve_Method)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job3_CacheEntriesAMonthOldAreDroppedAndAskedAgain()
        Fresh().Close()
        Using c As New System.Data.SQLite.SQLiteConnection(Settings.ConnectionString)
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = "INSERT INTO LocalIPLatLong VALUES (null, '127.0.0.1', '1', '2', @d, 'Old Town', 'X', 'Y', 'Z')"
                cmd.Parameters.AddWithValue("@d", CStr(Now.Date.AddMonths(-2)))
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Dim geo As New IPGeoLocation With {.IP_Address = "127.0.0.1"}
        Assert.False(geo.Resolve_Lat_Long_FindCityByDatabase_Local())
        geo.Resolve_IP_Address_To_Lattitude_Longitude_All_Sources()
        Assert.Equal("St. Paul Park|garlaVo Srv", geo.City_Info.City & "|" & geo.City_Info.Resolve_Method)
    End Sub

    <Fact>
    Public Sub Job3_AServerAnswerOfZeroZeroIsNotAFoundLocation()
        Fresh().Close()
        Using w As New Net.WebClient()
            w.DownloadString("http://geo.garlavo.com/geoupdate2.aspx?IPADDRESS=3325256711&CITY=Nowhere&ISP=Unknown&LATITUDE=0&LONGITUDE=0")
        End Using
        Dim geo As New IPGeoLocation With {.IP_Address = "198.51.100.7"}
        geo.Resolve_IP_Address_To_Lattitude_Longitude_All_Sources()
        Assert.False(geo.City_Info.Found)
        Dim again As New IPGeoLocation With {.IP_Address = "198.51.100.7"}
        Assert.False(again.Resolve_Lat_Long_FindCityByDatabase_Local())
    End Sub

    <Fact>
    Public Sub Job4_SnmpReadsEachHopsSystemGroupAfterTheTrace()
        Run("stubs/hosts/snmpd/start.sh")
        Dim f = Fresh(snmp:=True)
        Trace(f, "127.0.0.1")
        WaitFor(Function() Cell(f, 0, "Supported OSI Layers") <> "" AndAlso Cell(f, 0, "Last Boot") <> "" AndAlso Cell(f, 0, "Forward DNS") <> "")
        Assert.Equal(Net.Dns.GetHostName(), Cell(f, 0, "System Name"))
        Assert.Equal("noc@localhost|loopback", Cell(f, 0, "Contact") & "|" & Cell(f, 0, "Location"))
        Assert.Equal("Cisco IOS Software, Linux Software ", Cell(f, 0, "Description"))
        Assert.EndsWith("-LINUX-M", Cell(f, 0, "IOS Image"))
        Assert.Matches("^ \d+\.\d+", Cell(f, 0, "IOS Version"))
        Assert.Matches("^\d+ days,  \d+ hours", Cell(f, 0, "Up Time"))
        Assert.True(CDate(Cell(f, 0, "Last Boot")) < Now)
        Assert.StartsWith("1.3.6.1.4.1.", Cell(f, 0, "System OID"))
        Assert.Contains("Application", Cell(f, 0, "Supported OSI Layers"))
        Assert.Equal("127.0.0.1", Cell(f, 0, "Forward DNS"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Job4_AHopOfAV3SetIsAskedWithV3()
        Run("stubs/hosts/snmpd/start.sh")
        Dim f = Fresh()
        Using c As New System.Data.SQLite.SQLiteConnection(Settings.ConnectionString)
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = "INSERT INTO credentials VALUES ('router-v3', 'SNMP Version 3', '', 'netadmin', 'SHA1', 'AES - 128 bit', 'netadminauth', 'netadminpriv', null, '127.0.0.1')"
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Using mgr As New Snmpmgr()
            SNMPModule.SetSNMP(mgr, "127.0.0.1")
            Assert.Equal(SnmpmgrSNMPVersions.snmpverV3, mgr.SNMPVersion)
            Assert.Equal("False", mgr.Config("UseIPv6"))
        End Using
        Trace(f, "127.0.0.1")
        f.SNMPQuery(0)
        Assert.Equal(Net.Dns.GetHostName(), Cell(f, 0, "System Name"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Job5_ContinuousTraceKeepsPingingEveryHop()
        Dim f = Fresh(continuous:=True)
        f.txtHostname.Text = "127.0.0.1"
        Click(f, "btntrace_Click")
        WaitFor(Function() MainForm.tracecompleted(0) >= 3)
        Assert.Equal("Stop", f.btntrace.Text)
        Assert.Equal(" 0%", Cell(f, 0, "Packet Loss"))
        Assert.Matches("^\d+ ms$", Cell(f, 0, "Average Response Time"))
        Click(f, "btntrace_Click")
        WaitFor(Function() f.btntrace.Text = "Trace Route")
        f.Close()
    End Sub

    <Fact>
    Public Sub Job5_LossIsTheShareOfPingsUnanswered()
        Run("tests/001_VisualTraceRoute.Tests/hops.sh")
        Dim f = Fresh()
        Trace(f, "127.0.0.1")
        Dim row = f.UltraGrid1.DisplayLayout.Bands(0).AddNew()
        row.Cells("IP Address").Value = "198.18.4.1"
        For Each key In {"Average Response Time", "Max Response Time", "Min Response Time"}
            row.Cells(key).Value = "1 ms"
        Next
        GetType(MainForm).GetField("isRunning", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(f, True)
        Dim pinger As New Threading.Thread(AddressOf f.continoustrace)
        pinger.Start()
        WaitFor(Function() MainForm.tracecompleted(1) >= 2)
        f.ResetTraceRoute()
        WaitFor(Function() Not pinger.IsAlive)
        Assert.Equal(" 0%|" & " 100%", Cell(f, 0, "Packet Loss") & "|" & Cell(f, 1, "Packet Loss"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Job6_SettingsSetTimingSnmpContinuousAndColumns()
        Dim f = Fresh()
        Using s As New Tracesettings1
            s.Show()
            Application.DoEvents()
            Assert.Equal("1|100", s.txttimeout.Text & "|" & s.txtdelay.Text)
            s.txttimeout.Text = "99"
            Assert.Equal(" 60", s.txttimeout.Text)
            s.txttimeout.Text = "5"
            Assert.Equal(5, s.timeoutScroll.Value)
            s.delayScroll.Value = 300
            CallMember(s, "delayScroll_Scroll", s.delayScroll, New ScrollEventArgs(ScrollEventType.EndScroll, 300))
            Assert.Equal("300", s.txtdelay.Text)
            Using d As New Dialogs(DialogResult.OK)
                CallMember(s, "delayGauge_MouseDown", Nothing, New MouseEventArgs(MouseButtons.Left, 1, 0, 5, 0))
                Assert.StartsWith("WARNING", d.Seen.Single())
            End Using
            Assert.Equal("1", s.txtdelay.Text)
            s.chksnmp_onoff.Checked = True
            s.chkcontin_onoff.Checked = True
            Dim city = Enumerable.Range(0, s.lstvisible.Items.Count).Select(Function(i) s.lstvisible.Items(i)).First(Function(i) i.Key = "City")
            s.lstvisible.SelectedItems.Add(city)
            Click(s, "btnHide_Click")
            Using New Dialogs(DialogResult.Cancel)
                Click(s, "UltraButton1_Click")
            End Using
            Click(s, "btnok_Click_1")
            Assert.Equal(DialogResult.OK, s.DialogResult)
        End Using
        Assert.Equal("5|1|True|True|True", Settings.defaulttimeout & "|" & Settings.defaultdelay & "|" & Settings.Snmp_ON & "|" & Settings.Continuostrace & "|" & Settings.City)
        Assert.True(f.UltraGrid1.DisplayLayout.Bands(0).Columns("City").Hidden)
        Settings.City = False
        f.Close()
    End Sub

    <Fact>
    Public Sub Job7_ExportsTextExcelAndPdf_PrintsWithHeader()
        Run("stubs/hosts/cups/start.sh")
        Dim f = Fresh()
        Trace(f, "127.0.0.1")
        Dim dir = IO.Path.GetDirectoryName(Settings.ConnectionString.Split(""""c)(1).Replace("\", "/"))
        SaveAs(dir & "/trace.txt")
        f.UltraToolbarsManager1.PerformToolClick("Text File")
        Assert.Contains("IP Address: 127.0.0.1" & vbCrLf & "Reverse DNS: localhost", IO.File.ReadAllText(dir & "/trace.txt"))
        SaveAs(dir & "/trace.xls")
        f.UltraToolbarsManager1.PerformToolClick("Excel (CSV) File")
        Using book = New NPOI.HSSF.UserModel.HSSFWorkbook(IO.File.OpenRead(dir & "/trace.xls"))
            Dim sheet = book.GetSheetAt(0)
            Assert.Contains("127.0.0.1", Enumerable.Range(0, sheet.GetRow(1).LastCellNum).Select(Function(i) sheet.GetRow(1).GetCell(i)?.ToString()))
        End Using
        SaveAs(dir & "/trace.pdf")
        f.UltraToolbarsManager1.PerformToolClick("PDF File")
        Assert.StartsWith("%PDF", IO.File.ReadAllText(dir & "/trace.pdf"))
        Dim jobs = Printer.Jobs()
        OnDialog(Sub(o)
                     Dim options = CType(o, PrintOptForm)
                     options.txtleftheader.Text = "NOC"
                     options.txtcenterhead.Text = "Route to loopback"
                     options.txtRighthead.Text = "page one"
                     OnDialog(Sub(preview) preview.Close())
                     options.DialogResult = DialogResult.OK
                 End Sub)
        f.UltraToolbarsManager1.PerformToolClick("Print")
        Dim printed = Printer.JobText(jobs)
        Assert.Contains("Route to loopback", printed)
        Assert.Contains("localhost", printed)
        Assert.Equal("NOC|Route to loopback|page one", f.UltraGridPrintDocument1.Header.TextLeft & "|" & f.UltraGridPrintDocument1.Header.TextCenter & "|" & f.UltraGridPrintDocument1.Header.TextRight)
        Assert.NotNull(f.UltraGridPrintDocument1.Header.Appearance.Image)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job8_AboutContentsFeedback_ExitKeepsTheHost()
        Dim f = Fresh()
        Using d As New Dialogs(DialogResult.OK, DialogResult.No)
            f.UltraToolbarsManager1.PerformToolClick("About")
            f.UltraToolbarsManager1.PerformToolClick("Contents")
            f.UltraToolbarsManager1.PerformToolClick("Submit Feedback")
            Assert.Equal(2, d.Seen.Count)
            Assert.StartsWith("Submit Feedback?", d.Seen(1))
        End Using
        f.txtHostname.Text = "127.0.0.9"
        f.UltraToolbarsManager1.PerformToolClick("Exit")
        Application.DoEvents()
        Assert.Equal("127.0.0.9", Settings.TraceHost)
        Dim again = Forms.MainForm
        again.Show()
        Application.DoEvents()
        Assert.Equal("127.0.0.9", again.txtHostname.Text)
        again.Close()
    End Sub

    <Fact>
    Public Sub Start_ARunningVersionNewerThanThePublishedOneIsNotOfferedTheDownload()
        Using d As New Dialogs(DialogResult.No)
            mainModule.CheckVersion("1.1.0.0")
            Assert.Empty(d.Seen)
        End Using
    End Sub
End Class
