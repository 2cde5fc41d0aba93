Imports System.Data.SQLite
Imports BlackList
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' Drives DNS Blacklist Plus as its user does, against the stand-in DNS server (stubs/hosts/dnsmasq):
''' it lists the test address 127.0.0.2 (::ffff:127.0.0.2) on every shipped zone and no other address.
''' </summary>
Public Class BlackListTests

    Private Shared _ready As Boolean

    ''' <summary>What the launch check's Load leads to (settings folder, first-run files, database),
    ''' the shipped server list as installed, and the main form as the program shows it.</summary>
    Private Shared Function Open() As mainForm
        If Not _ready Then
            _ready = True
            Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
            Dim dir As New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
            Do Until IO.File.Exists(IO.Path.Combine(dir.FullName, "stubs", "hosts", "dnsmasq", "start.sh"))
                dir = dir.Parent
            Loop
            Process.Start("bash", """" & IO.Path.Combine(dir.FullName, "stubs", "hosts", "dnsmasq", "start.sh") & """").WaitForExit()
            Using New Dialogs(DialogResult.OK)
                UserAppData.Main_AppPath()
                mainModule.CheckUserAppData()
            End Using
            mainModule.ConnString()
        End If
        mainModule.Create3dSNMP_DB(BlackList.My.MySettings.Default.ConnectionString)
        For Each tm As Timer In _armed
            tm.Stop()
        Next
        _armed.Clear()
        Sql("UPDATE dnsblfile SET Enabled = 'True'; UPDATE dnsblfileIPV6 SET enabled = 'True'; DELETE FROM dnsblfile WHERE Orig <> 'True'; DELETE FROM dnsblfileIPV6 WHERE Orig <> 'True'")
        BlackList.My.MySettings.Default.RequestTimeout = 3
        BlackList.My.MySettings.Default.CurLog = ""
        BlackList.My.MyProject.Forms.mainForm = Nothing
        Dim f As mainForm = BlackList.My.MyProject.Forms.mainForm
        Using New Dialogs(DialogResult.OK)
            f.Show()
            Application.DoEvents()
        End Using
        Return f
    End Function

    Private Shared Function Sql(ByVal text As String) As Object
        Using c As New SQLiteConnection(BlackList.My.MySettings.Default.ConnectionString)
            c.Open()
            Using cmd As New SQLiteCommand(text, c)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Private Shared Function Row(ByVal grid As UltraGrid, ByVal server As String) As UltraGridRow
        Return grid.Rows.FirstOrDefault(Function(r) r.Cells("Black List Server").Text = server)
    End Function

    Private Shared Function Shown(ByVal r As UltraGridRow) As String
        Return String.Join("|", {"Black Listed", "Return Value", "Description", "Status"}.Select(Function(k) r.Cells(k).Text))
    End Function

    Private Shared _failed As Exception
    Private Shared ReadOnly _armed As New List(Of Timer)

    Private Shared Sub Tool(ByVal f As mainForm, ByVal key As String)
        _failed = Nothing
        CallMember(f, "UltraToolbarsManager1_ToolClick", f.UltraToolbarsManager1, New ToolClickEventArgs(f.UltraToolbarsManager1.Tools(key)))
        If _failed IsNot Nothing Then Throw New Exception("In a dialog: " & _failed.ToString())
    End Sub

    ''' <summary>Acts in the next form of type T that opens (a modal dialog), as its user would; a failed
    ''' act closes the dialogs, and Tool reports it.</summary>
    Private Shared Sub OnOpen(Of T As Form)(ByVal act As Action(Of T))
        Dim before As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim form As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible AndAlso x.Modal AndAlso Not before.Contains(x))
                                If form Is Nothing Then Return
                                tm.Stop()
                                Try
                                    act(form)
                                Catch ex As Exception
                                    _failed = If(_failed, ex)
                                    For Each open As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                        open.Close()
                                    Next
                                End Try
                            End Sub
        _armed.Add(tm)
        tm.Start()
    End Sub

    ''' <summary>The Save button of a file dialog.</summary>
    Private Shared Function SaveButton(ByVal c As Control) As Button
        For Each child As Control In c.Controls
            If TypeOf child Is Button AndAlso child.Text.Replace("&", "") = "Save" Then Return CType(child, Button)
            Dim inner As Button = SaveButton(child)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub AStartOnANewProfileSavesTheDefaultAddresses()
        ' bin/BlackList.exe started with its launch token on a new profile: its start saves the settings
        ' (mainModule.ConnString) before the main form reads the addresses, and must keep their defaults.
        Dim profile As String = IO.Path.Combine(IO.Path.GetTempPath(), "blacklist-" & Guid.NewGuid().ToString("N"))
        Dim token As String = String.Concat(Security.Cryptography.MD5.Create().ComputeHash(
            Text.Encoding.UTF8.GetBytes(Format(Now, "MM/dd/yyyy") & "v1.0BlackList")).Select(Function(b) b.ToString("x2")))
        Dim start As New ProcessStartInfo("mono", "BlackList.exe " & token) With {.UseShellExecute = False,
            .WorkingDirectory = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../bin"))}
        For Each v In {"LOCALAPPDATA", "APPDATA", "XDG_DATA_HOME", "XDG_CONFIG_HOME"}
            start.EnvironmentVariables(v) = IO.Directory.CreateDirectory(IO.Path.Combine(profile, v)).FullName
        Next
        Using program As Process = Process.Start(start)
            Try
                ' The first-run notice is answered as its user does.
                Dim notice As Process = Process.Start(New ProcessStartInfo("bash", "-c ""xdotool key --window $(xdotool search --sync --name '^Configuring User Specific Settings$' | head -1) Return""") With {.UseShellExecute = False})
                notice.WaitForExit(30000)
                Dim config As String = Nothing
                For i As Integer = 1 To 300
                    config = IO.Directory.GetFiles(profile, "user.config", IO.SearchOption.AllDirectories).Select(Function(c) IO.File.ReadAllText(c)).FirstOrDefault(Function(c) c.Contains("ConnectionString"))
                    If config IsNot Nothing Then Exit For
                    Threading.Thread.Sleep(100)
                Next
                Assert.Matches("IPv4add""[^<]*<value>192\.168\.1\.1</value>", config)
                Assert.Matches("IPv6add""[^<]*<value>::1</value>", config)
            Finally
                program.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub QueryIPv4MarksListingServersAndTheOthersClean()
        Dim f As mainForm = Open()
        f.txTarget.Text = "127.0.0.1"
        Click(f, "btnQuery_Click")
        Assert.Equal("NO|{null}|Good|Done", Shown(Row(f.UltraGrid_IPV4, "zen.spamhaus.org")))
        f.txTarget.Text = "127.0.0.2"
        Click(f, "btnQuery_Click")
        Assert.Equal("YES|127.0.0.2|Spamhaus SBL: spam source|Done", Shown(Row(f.UltraGrid_IPV4, "zen.spamhaus.org")))
        Assert.Equal("Number of Servers BlackListed: 6", f.lbltotalbl.Text)
        Assert.Equal("Total Number of Servers Queried: 6", f.Label2.Text)
        Assert.Contains("https://check.spamhaus.org/", f.lstServerhelp.Items.Cast(Of String)())
        Assert.Equal({0.0, 6.0}, CType(CallMember(f, "get_UltraChart1"), Infragistics.Win.UltraWinChart.UltraChart).Data.Values)
        f.Close()
    End Sub

    <Fact>
    Public Sub QueryResolvesAHostNameFirstAndRefusesBadAddresses()
        Dim f As mainForm = Open()
        f.txTarget.Text = "listed.blacklist.test"
        Click(f, "btnQuery_Click")
        Assert.Equal("Blacklist For: 127.0.0.2", f.lblIPADD.Text)
        Assert.Equal("YES", Row(f.UltraGrid_IPV4, "bl.spamcop.net").Cells("Black Listed").Text)
        For Each bad As String In {"", "300.1.2.3"}
            f.txTarget.Text = bad
            Using d As New Dialogs(DialogResult.OK)
                Click(f, "btnQuery_Click")
                Assert.StartsWith("Invalid Address", d.Seen.Single())
            End Using
        Next
        Assert.Equal("Blacklist For: 127.0.0.2", f.lblIPADD.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub QueryIPv6MarksListingServers()
        Dim f As mainForm = Open()
        f.txtarget2.Text = "::ffff:127.0.0.2"
        Click(f, "btnQueryIPV6_Click")
        Assert.Equal("YES|127.0.0.2|Spamhaus SBL: spam source|Done", Shown(Row(f.UltraGrid_IPV6, "zen.spamhaus.org")))
        Assert.Equal("Number of Servers BlackListed: 3", f.lbltotalblipv6.Text)
        Assert.Equal("Blacklist For: ::ffff:127.0.0.2", f.lbladdipv6.Text)
        Assert.Contains("https://check.spamhaus.org/", f.ListBox1.Items.Cast(Of String)())
        f.Close()
    End Sub

    <Fact>
    Public Sub RemovalLinksOpenAndHelpShowsTheGuide()
        Dim f As mainForm = Open()
        f.txTarget.Text = "127.0.0.2"
        Click(f, "btnQuery_Click")
        f.lstServerhelp.SelectedItem = "https://www.spamcop.net/bl.shtml"
        CallMember(f, "lstServerhelp_Click", f.lstServerhelp, EventArgs.Empty)
        Assert.EndsWith("Opening https://www.spamcop.net/bl.shtml", BlackList.My.MySettings.Default.CurLog)
        For Each button As String In {"btnHelp", "btnHelp2"}
            Using d As New Dialogs(DialogResult.OK)
                CallMember(f, "btnHelp_Click", CallMember(f, "get_" & button), EventArgs.Empty)
                Assert.StartsWith("DNS BlackList Assistance", d.Seen.Single())
            End Using
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub SettingsSaveEnabledServersAndTimeout()
        Dim f As mainForm = Open()
        OnOpen(Of Settings)(Sub(s)
                                 s.UltraGrid1.Rows.First(Function(r) r.Cells("Server Name").Text = "SpamCop").Cells("Active").Value = False
                                 s.txtSNMPTimeout.Text = "5"
                                 Click(s, "btnOK_Click")
                             End Sub)
        Tool(f, "settings")
        Assert.Equal("False", Sql("SELECT Enabled FROM dnsblfile WHERE server = 'bl.spamcop.net'"))
        Assert.Equal(5, BlackList.My.MySettings.Default.RequestTimeout)
        Assert.Null(Row(f.UltraGrid_IPV4, "bl.spamcop.net"))
        f.txTarget.Text = "127.0.0.2"
        Click(f, "btnQuery_Click")
        Assert.Equal("Number of Servers BlackListed: 5", f.lbltotalbl.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub SettingsAddRenameAndDeleteAServer()
        Dim f As mainForm = Open()
        Dim newName As String = Nothing
        OnOpen(Of Settings)(Sub(s)
                                 OnOpen(Of AddServerForm)(Sub(a)
                                                              a.lblserverdomain.Text = "test.blacklist.test"
                                                              a.lblserveraddress.Text = "http://removal.blacklist.test/"
                                                              a.lblservername.Text = "Test List"
                                                              For Each code As String In {"127.0.0.2=Spam source", "127.0.0.3=Open relay"}
                                                                  Dim r As UltraGridRow = a.UltraGrid1.DisplayLayout.Bands(0).AddNew()
                                                                  r.Cells("Response Address").Value = code.Split("="c)(0)
                                                                  r.Cells("Response Definition").Value = code.Split("="c)(1)
                                                              Next
                                                              Click(a, "btnAdd_Click")
                                                          End Sub)
                                 Click(s, "btnAdd_Click")
                                 newName = s.UltraGrid1.Rows(s.UltraGrid1.Rows.Count - 1).Cells("Server Name").Text
                                 Click(s, "btnOK_Click")
                             End Sub)
        Tool(f, "settings")
        Assert.Equal("Test List", newName)
        Assert.Equal(2L, Sql("SELECT COUNT(*) FROM dnsblfile WHERE server = 'test.blacklist.test'"))
        f.txTarget.Text = "127.0.0.2"
        Click(f, "btnQuery_Click")
        Assert.Equal("YES|127.0.0.3|Open relay|Done", Shown(Row(f.UltraGrid_IPV4, "test.blacklist.test")))

        OnOpen(Of Settings)(Sub(s)
                                 s.UltraGrid1.ActiveRow = s.UltraGrid1.Rows(s.UltraGrid1.Rows.Count - 1)
                                 OnOpen(Of AddServerForm)(Sub(a)
                                                              a.lblservername.Text = "Renamed List"
                                                              Click(a, "btnAdd_Click")
                                                          End Sub)
                                 Click(s, "btnEdit_IPv4_Click")
                                 newName = s.UltraGrid1.ActiveRow.Cells("Server Name").Text
                                 OnOpen(Of AddServerForm)(Sub(a)
                                                              a.lblserverdomain.Text = ""
                                                              a.lblserveraddress.Text = ""
                                                              a.lblservername.Text = ""
                                                              Using New Dialogs(DialogResult.No)
                                                                  Click(a, "btnAdd_Click")
                                                              End Using
                                                              Assert.Equal(2L, Sql("SELECT COUNT(*) FROM dnsblfile WHERE NAme = 'Renamed List' AND server = 'test.blacklist.test' AND URL = 'http://removal.blacklist.test/'"))
                                                              Using New Dialogs(DialogResult.Yes)
                                                                  Click(a, "btnAdd_Click")
                                                              End Using
                                                          End Sub)
                                 Assert.Equal(2L, Sql("SELECT COUNT(*) FROM dnsblfile WHERE NAme = 'Renamed List'"))
                                 Click(s, "btnEdit_IPv4_Click")
                                 Click(s, "btnOK_Click")
                             End Sub)
        Tool(f, "settings")
        Assert.Equal("Renamed List", newName)
        Assert.Equal(0L, Sql("SELECT COUNT(*) FROM dnsblfile WHERE server = 'test.blacklist.test'"))
        Assert.Null(Row(f.UltraGrid_IPV4, "test.blacklist.test"))
        f.Close()
    End Sub

    <Fact>
    Public Sub SettingsAddAnIPv6Server()
        Dim f As mainForm = Open()
        OnOpen(Of Settings)(Sub(s)
                                 OnOpen(Of AddServerForm)(Sub(a)
                                                              a.lblserverdomain.Text = "test.blacklist.test"
                                                              a.lblserveraddress.Text = "http://removal.blacklist.test/"
                                                              a.lblservername.Text = "Test IPv6 List"
                                                              Dim r As UltraGridRow = a.UltraGrid1.DisplayLayout.Bands(0).AddNew()
                                                              r.Cells("Response Address").Value = "127.0.0.2"
                                                              r.Cells("Response Definition").Value = "Spam source"
                                                              Click(a, "btnAdd_Click")
                                                          End Sub)
                                 Click(s, "btnadd_ipv6_Click")
                                 Click(s, "btnOK_Click")
                             End Sub)
        Tool(f, "settings")
        Assert.Equal(1L, Sql("SELECT COUNT(*) FROM dnsblfileIPV6 WHERE Server = 'test.blacklist.test'"))
        f.txtarget2.Text = "::ffff:127.0.0.2"
        Click(f, "btnQueryIPV6_Click")
        Assert.Equal("Total Number of Servers Queried: 4", f.lbltotalqueryipv6.Text)
        Assert.Equal("NO|{null}|Good|Done", Shown(Row(f.UltraGrid_IPV6, "test.blacklist.test")))
        f.Close()
    End Sub

    <Fact>
    Public Sub ShippedServersOpenReadOnly()
        Dim f As mainForm = Open()
        Dim saveShown As Boolean = True
        OnOpen(Of Settings)(Sub(s)
                                 s.UltraGrid1.ActiveRow = s.UltraGrid1.Rows(0)
                                 OnOpen(Of AddServerForm)(Sub(a)
                                                              saveShown = a.btnAdd.Visible
                                                              a.Close()
                                                          End Sub)
                                 OnOpen(Of Form)(Sub(warning) warning.Close())
                                 Click(s, "btnEdit_IPv4_Click")
                                 s.Close()
                             End Sub)
        Tool(f, "settings")
        Assert.False(saveShown)
        f.Close()
    End Sub

    <Fact>
    Public Sub LogWindowExportAndPrint()
        Dim f As mainForm = Open()
        f.txTarget.Text = "127.0.0.2"
        Click(f, "btnQuery_Click")
        Tool(f, "Show Log Window")
        Dim log As LoggingForm = BlackList.My.MyProject.Forms.LoggingForm
        Assert.Contains("Querying BlackList Servers for 127.0.0.2", log.txtLog.Text)
        Click(log, "UltraButton1_Click")
        log.Close()
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "bl-export")
        IO.Directory.CreateDirectory(dir)
        For Each export In {({"Text File", "SaveFileDialog2", "r.txt", "zen.spamhaus.org" & vbTab & "YES" & vbTab & "127.0.0.2"}),
                            ({"Excel (CSV) File", "SaveFileDialog3", "r.csv", """zen.spamhaus.org"",""YES"",""127.0.0.2"""}),
                            ({"HTML FiLe", "SaveFileDialog1", "r.html", "<tr><td>zen.spamhaus.org</td><td>YES</td><td>127.0.0.2</td>"})}
            Dim file As String = IO.Path.Combine(dir, export(2))
            IO.File.Delete(file)
            CType(CallMember(f, "get_" & export(1)), SaveFileDialog).FileName = file
            OnOpen(Of Form)(Sub(d) SaveButton(d).PerformClick())
            Tool(f, export(0))
            Assert.Contains(export(3), IO.File.ReadAllText(file))
        Next
        For Each key As String In {"IPv4 Print", "IPv6 Print"}
            Using New Dialogs(DialogResult.OK)
                Tool(f, key)
            End Using
            Dim doc As Drawing.Printing.PrintDocument = f.PrintPreviewDialog1.Document
            doc.PrintController = New Drawing.Printing.PreviewPrintController()
            doc.Print()
            Assert.Single(CType(doc.PrintController, Drawing.Printing.PreviewPrintController).GetPreviewPageInfo())
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub AboutContentsExitAndTheIPv6Check()
        Dim f As mainForm = Open()
        Assert.True(BlackList.My.MySettings.Default.IPV6Installed)
        Using d As New Dialogs(DialogResult.OK)
            Tool(f, "About")
            Assert.StartsWith("About GARLAVO", d.Seen.Single())
        End Using
        Tool(f, "Content")
        Tool(f, "Exit")
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub ADamagedListGoesToTheErrorLog()
        Dim f As mainForm = Open()
        Dim log As String = IO.Path.Combine(UserAppData.SettingsPath.Replace("\", "/"), "LogFiles", "Errors", f.Text, "errlog.txt")
        Sql("ALTER TABLE dnsblfileIPV6 RENAME TO dnsblfileIPV6_away")
        Try
            OnOpen(Of Settings)(Sub(s) Click(s, "btnOK_Click"))
            Tool(f, "settings")
        Finally
            Sql("ALTER TABLE dnsblfileIPV6_away RENAME TO dnsblfileIPV6")
        End Try
        Assert.Contains("no such table: dnsblfileIPV6", IO.File.ReadAllText(log))
        f.Close()
    End Sub

    <Fact>
    Public Sub TheStartOffersOnlyANewerPublishedVersion()
        ' The download site (stubs/hosts/update) publishes 1.0.8.0.
        Using d As New Dialogs(DialogResult.No)
            mainModule.CheckVersion("1.1.0.0")
            Assert.Empty(d.Seen)
            mainModule.CheckVersion("1.0.7.9")
            Assert.StartsWith("Newer Version of N.E.T. Standard Available", d.Seen.Single())
        End Using
    End Sub

End Class
