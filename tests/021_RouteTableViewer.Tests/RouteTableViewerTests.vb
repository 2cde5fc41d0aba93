Imports Route_Table_Viewer
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' The main form on a fresh settings folder and database per test, querying the stand-in router
''' (stubs/hosts/snmpd), which serves this machine's own routing table.
''' </summary>
Public Class RouteTableViewerTests
    Private Shared ReadOnly Forms As Route_Table_Viewer.My.MyProject.MyForms = Route_Table_Viewer.My.MyProject.Forms
    Private Shared ReadOnly Settings As Route_Table_Viewer.My.MySettings = Route_Table_Viewer.My.MySettings.Default

    ''' <summary>A first-run settings folder of its own (as mainModule.Load makes it), the sets given, and the form.</summary>
    Private Shared Function Fresh(ParamArray sets As String()()) As MainForm
        StartRouter()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Environment.SetEnvironmentVariable("LOCALAPPDATA", IO.Path.Combine(IO.Path.GetTempPath(), "garlavo021-" & Guid.NewGuid().ToString("N")))
        UserAppData.Main_AppPath()
        IO.Directory.CreateDirectory(UserAppData.SettingsPath & "\SQLITE")
        IO.Directory.CreateDirectory(UserAppData.SettingsPath & "\GlobalSettings")
        mainModule.ConnString()
        mainModule.Create3dSNMP_DB(Settings.ConnectionString)
        For Each values In sets
            Using c As New Data.SQLite.SQLiteConnection(Settings.ConnectionString)
                c.Open()
                Using cmd = c.CreateCommand()
                    cmd.CommandText = "INSERT INTO credentials VALUES (@0, @1, '', @2, @3, @4, @5, @6, null, @7)"
                    For i = 0 To 7
                        cmd.Parameters.AddWithValue("@" & i, values(i))
                    Next
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Next
        Settings.optset = 0 : Settings.CmbBox = "" : Settings.CurLog = ""
        Forms.MainForm = Nothing ' one left open by a failed test
        Dim f = Forms.MainForm
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared ReadOnly V3 As String() = {"router-v3", "SNMP Version 3", "netadmin", "SHA1", "AES - 128 bit", "netadminauth", "netadminpriv", "127.0.0.1"}

    Private Shared Sub StartRouter()
        Dim dir = New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until IO.File.Exists(IO.Path.Combine(dir.FullName, "stubs/hosts/snmpd/start.sh"))
            dir = dir.Parent
        Loop
        Using p = Process.Start(New ProcessStartInfo("bash", "stubs/hosts/snmpd/start.sh") With {.WorkingDirectory = dir.FullName, .UseShellExecute = False})
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
        End Using
    End Sub

    ''' <summary>Types the address and presses Query; returns the titles of the messages shown (answered OK).</summary>
    Private Shared Function Query(f As MainForm, address As String) As List(Of String)
        f.CmbHostBox.Text = address
        Using d As New Dialogs(DialogResult.OK)
            Click(f, "btnQuery_Click")
            Return d.Seen.Select(Function(s) s.Split(":"c)(0)).ToList()
        End Using
    End Function

    ''' <summary>This machine's IPv4 routes (/proc/net/route) as "destination mask interface", the way the grid shows them.</summary>
    Private Shared Function MachineRoutes() As List(Of String)
        Dim ip = Function(hex As String) New Net.IPAddress(Convert.ToInt64(hex, 16)).ToString()
        Return Steady(IO.File.ReadAllLines("/proc/net/route").Skip(1).Select(Function(l) l.Split(ControlChars.Tab)).
            Select(Function(c) ip(c(1)) & " " & ip(c(7)) & " " & c(0).Trim()).Distinct().OrderBy(Function(s) s))
    End Function

    ''' <summary>Leaves out the routes of the links that 015's and 020's tests add and drop (10.254.NN.0/30 on pp0NNa) while this project runs beside them.</summary>
    Private Shared Function Steady(routes As IEnumerable(Of String)) As List(Of String)
        Return routes.Where(Function(s) Not s.StartsWith("10.254.")).ToList()
    End Function

    Private Shared Function GridRoutes(f As MainForm) As List(Of String)
        Return Steady(f.UltraGrid1.Rows.Select(Function(r) String.Join(" ", {"Destination", "Mask", "Interface"}.Select(Function(k) r.Cells(k).Value.ToString()))).OrderBy(Function(s) s))
    End Function

    <Fact>
    Public Sub Job1_QueryWithV2cDefaultSet_ListsTheMachinesRoutes()
        Dim f = Fresh()
        Assert.Empty(Query(f, "127.0.0.1"))
        Assert.NotEmpty(GridRoutes(f))
        Assert.Equal(MachineRoutes(), GridRoutes(f))
        Assert.Contains("Using Community String : 127.0.0.1", Settings.CurLog)
        Assert.Equal(f.UltraGrid1.Rows.Count & " route(s) on 127.0.0.1", f.lblStatus.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job1_EmptyOrBadAddress_AndADeviceThatDoesNotAnswer_AreReported()
        Dim f = Fresh()
        Assert.Equal({"No Hostname or IP Address", "Invalid IP Address", "Error Occured"}, {"", "127.0.0", "127.0.0.9"}.SelectMany(Function(a) Query(f, a)))
        Assert.Equal(0, f.UltraGrid1.Rows.Count)
        Assert.Equal("Query failed", f.lblStatus.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job1_IPv6Address_IsQueriedOverIPv6()
        Dim f = Fresh()
        f.optsetipv.CheckedIndex = 1
        Assert.Empty(Query(f, "::1"))
        Assert.Equal(MachineRoutes(), GridRoutes(f))
        f.Close()
    End Sub

    <Fact>
    Public Sub Job2_AddressHistoryAndType_KeptBetweenStarts()
        Dim f = Fresh()
        f.optsetipv.CheckedIndex = 2
        Query(f, "localhost")
        Query(f, "127.0.0.1")
        Query(f, "localhost")
        f.Close()
        Settings.Reload()
        Dim again = Forms.MainForm
        again.Show()
        Assert.Equal({"localhost", "127.0.0.1"}, again.CmbHostBox.Items.Select(Function(i) i.ToString()))
        Assert.Equal(2, again.optsetipv.CheckedIndex)
        again.Close()
    End Sub

    <Fact>
    Public Sub Job3_SetTiedToTheAddressIsUsed_ModifyPicksTheDefault()
        Dim f = Fresh(V3)
        f.CmbHostBox.Text = "127.0.0.1"
        Assert.Equal("SNMP Version 3", f.txtCred.Text)
        Assert.Empty(Query(f, "127.0.0.1"))
        Assert.Contains("Using Versions 3 : 127.0.0.1", Settings.CurLog)
        Assert.Equal(MachineRoutes(), GridRoutes(f))
        SNMPLoadSaveModule.SaveDefaultSNMP("router-v3")
        Using New Dialogs(DialogResult.OK)
            Click(f, "btnSet_Click")
        End Using
        Assert.Equal(1, Settings.CredIndex)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job4_LogWindow_Help_Exit()
        Dim f = Fresh()
        Query(f, "127.0.0.1")
        Dim tool = Sub(key As String) f.UltraToolbarsManager1.PerformToolClick(key)
        tool("Logging Window")
        Assert.True(Forms.LoggingForm.Visible)
        Assert.Contains("route(s) on 127.0.0.1", Forms.LoggingForm.txtLog.Text)
        Forms.LoggingForm.Close()
        Using d As New Dialogs(DialogResult.OK, DialogResult.No)
            tool("About")
            tool("Contents")
            tool("Submit Feedback")
            Assert.Equal({"About GARLAVO", "Submit Feedback?"}, d.Seen.Select(Function(s) s.Split(":"c)(0)))
        End Using
        tool("Exit")
        Assert.True(f.IsDisposed)
    End Sub
End Class
