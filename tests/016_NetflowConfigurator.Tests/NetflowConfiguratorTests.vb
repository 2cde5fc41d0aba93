Imports Netflow_Configurator
Imports nsoftware.IPWorksSSNMP
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' The wizard (MainForm) on a fresh settings folder and database per test, against the stand-in
''' router (stubs/hosts/snmpd: "public" read-only, "private" read-write, NetFlow MIB kept in state).
''' </summary>
Public Class NetflowConfiguratorTests
    Private Shared ReadOnly Forms As Netflow_Configurator.My.MyProject.MyForms = Netflow_Configurator.My.MyProject.Forms
    Private Const NF As String = "1.3.6.1.4.1.9.9.387.1."

    ''' <summary>A first-run settings folder of its own (as mainModule.Load makes it), the sets given, and the form on page 0.</summary>
    Private Shared Function Fresh(ParamArray sets As String()) As MainForm
        StartRouter()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Environment.SetEnvironmentVariable("LOCALAPPDATA", IO.Path.Combine(IO.Path.GetTempPath(), "garlavo016-" & Guid.NewGuid().ToString("N")))
        UserAppData.Main_AppPath()
        IO.Directory.CreateDirectory(UserAppData.SettingsPath & "\SQLITE")
        IO.Directory.CreateDirectory(UserAppData.SettingsPath & "\GlobalSettings")
        mainModule.ConnString()
        mainModule.Create3dSNMP_DB(Netflow_Configurator.My.MySettings.Default.ConnectionString)
        For i = 0 To sets.Length - 1 Step 3
            Using c As New Data.SQLite.SQLiteConnection(Netflow_Configurator.My.MySettings.Default.ConnectionString)
                c.Open()
                Using cmd = c.CreateCommand()
                    cmd.CommandText = "INSERT INTO credentials (Credential, Type, AssociatedIPAdress) VALUES (@n, @t, @ip)"
                    cmd.Parameters.AddWithValue("@n", sets(i))
                    cmd.Parameters.AddWithValue("@t", sets(i + 1))
                    cmd.Parameters.AddWithValue("@ip", sets(i + 2))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Next
        Netflow_Configurator.My.MySettings.Default.ipv = 0
        Forms.MainForm = Nothing ' one left open by a failed test
        Dim f = Forms.MainForm
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Const V12 As String = "SNMP v1&2 (Community String)"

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

    ''' <summary>The router's own answer, with the read-write community.</summary>
    Private Shared Function Router(request As Action(Of Snmpmgr), ParamArray oids As String()) As Snmpmgr
        Dim m As New Snmpmgr With {.RemoteHost = "127.0.0.1", .Community = "private", .Timeout = 2}
        For Each o In oids
            m.Objects.Add(New SNMPObject(o))
        Next
        request(m)
        Return m
    End Function

    Private Shared Function InterfaceNames() As List(Of String)
        Dim names As New List(Of String)
        Dim m = Router(Sub(x) x.SendGetNextRequest(), "1.3.6.1.2.1.2.2.1.2")
        Do While m.Objects(0).Oid.StartsWith("1.3.6.1.2.1.2.2.1.2.")
            names.Add(m.Objects(0).Value)
            m.SendGetNextRequest()
        Loop
        Return Steady(names)
    End Function

    ''' <summary>Leaves out the links that 015's and 020's tests add and drop (pp0NNa) while this project runs beside them.</summary>
    Private Shared Function Steady(names As IEnumerable(Of String)) As List(Of String)
        Return names.Where(Function(n) Not n.StartsWith("pp0")).ToList()
    End Function

    ''' <summary>Presses Next; returns the messages shown (answered OK).</summary>
    Private Shared Function Next1(f As MainForm) As List(Of String)
        Using d As New Dialogs(DialogResult.OK)
            Click(f, "btnNext_Click")
            Return d.Seen
        End Using
    End Function

    Private Shared Function Names(f As MainForm) As List(Of String)
        Return Steady(f.UltraGrid1.Rows.Select(Function(r) r.Cells("Interface Name").Value.ToString()))
    End Function

    <Fact>
    Public Sub Job1_AddressType_CredentialForTypedAddress_OrPickedThroughModify()
        Dim f = Fresh("router-v3", "SNMP Version 3", "127.0.0.2")
        f.optsetipv.CheckedIndex = 2
        Assert.Equal(2, Netflow_Configurator.My.MySettings.Default.ipv)
        Assert.Equal(Infragistics.Win.UltraWinMaskedEdit.EditAsType.None, f.txtHostAdd.EditAs)
        f.txtHostAdd.Text = "127.0.0.2"
        Assert.Equal("SNMP Version 3", f.txtCred.Text)
        f.txtHostAdd.Text = "127.0.0.3"
        Assert.Equal("SNMP v1&&2 (Community String)", f.txtCred.Text)
        f.optsetipv.CheckedIndex = 0
        Assert.Equal("", f.txtHostAdd.Text)
        Assert.Equal("nnn\.nnn\.nnn\.nnn", f.txtHostAdd.InputMask)
        SNMPLoadSaveModule.SaveDefaultSNMP("router-v3")
        Using New Dialogs(DialogResult.OK)
            Click(f, "btnSet_Click")
        End Using
        Assert.Equal(1, MainForm.CredRow)
        Assert.Equal("SNMP Version 3", f.txtCred.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job2_NextWithReadWriteSet_ListsTheRoutersInterfacesOnly()
        Dim f = Fresh("private", V12, "127.0.0.1")
        For i = 1 To 1000
            MainForm.ifinfo(i, 0) = "77" : MainForm.ifinfo(i, 1) = "stale" : MainForm.ifinfo(i, 2) = "0"
        Next
        f.txtHostAdd.Text = "127.0.0.1"
        Assert.Empty(Next1(f))
        Assert.Equal(1, MainForm.CurrentPage)
        Assert.Equal("Name : " & Net.Dns.GetHostName(), f.lblDevicename.Text)
        Assert.Equal(InterfaceNames(), Names(f))
        Assert.Equal("This Device's flow-export destination table supports 2 Entrie(s).", f.lblexport.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job2_ReadOnlySet_EmptyHost_NoSet_AreRefused()
        Dim f = Fresh()
        f.txtHostAdd.Text = "127.0.0.1"
        Using d As New Dialogs(DialogResult.OK)
            Click(f, "btnNext_Click")
            Assert.StartsWith("Invalid Permissions", d.Seen.Single())
        End Using
        Assert.Equal(0, MainForm.CurrentPage)
        f.txtHostAdd.Text = ""
        Using d As New Dialogs(DialogResult.OK)
            Click(f, "btnNext_Click")
            MainForm.CredRow = -1
            Click(f, "btnNext_Click")
            Assert.Equal({"No Hostname or IP Address", "Invalid Credential Set"}, d.Seen.Select(Function(s) s.Split(":"c)(0)))
        End Using
        Assert.Equal(0, MainForm.CurrentPage)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job3_Apply_RouterHoldsTheChanges_SummaryListsThem()
        Dim f = Fresh("private", V12, "127.0.0.1")
        f.txtHostAdd.Text = "127.0.0.1"
        Assert.Empty(Next1(f))
        Dim port = New Random().Next(20000, 30000).ToString()
        Dim dest = NF & "2.3.1.4.0.1.4.127.0.0.9." & port
        Dim lo = f.UltraGrid1.Rows.First(Function(r) r.Cells("Interface Name").Value.ToString() = "lo")
        Dim turnOn = Not CBool(lo.Cells("Ingress").Value)
        lo.Cells("Ingress").Value = turnOn
        lo.Cells("Egress").Value = turnOn
        f.chkhost1.Checked = True
        f.txthost1.Text = "127.0.0.9"
        f.txthost1port.Text = port
        Try
            Using d As New Dialogs(DialogResult.Yes, DialogResult.OK)
                Click(f, "btnNext_Click")
                Assert.Equal({"Netflow Configuration", "Flow-Export Destinations"}, d.Seen.Select(Function(s) s.Split(":"c)(0)))
            End Using
            Dim held = Router(Sub(x) x.SendGetRequest(), NF & "1.1.1.1.1", dest, NF & "2.1.1.1.0")
            Assert.Equal({If(turnOn, "3", "0"), "1", "5"}, held.Objects.Select(Function(o) o.Value))
            Assert.Contains("IfIndex: 1   Ingress: " & If(turnOn, "True    Egress: True", "False   Egress: False"), f.txtSummary.Text)
            Assert.Contains("127.0.0.9 : " & port & " Succesfully added", f.txtSummary.Text)
            Assert.Contains("Device Netflow Export Version is set to 5.", f.txtSummary.Text)
            Assert.True(f.grpbxsummary.Visible)
        Finally
            Router(Sub(x)
                       x.Objects(0).ObjectType = SNMPObjectTypes.otInteger
                       x.Objects(0).Value = "6"
                       x.SendSetRequest()
                   End Sub, dest)
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Job4_PreviousCancelRestartExit()
        Dim f = Fresh()
        MainForm.CurrentPage = 1 : f.ChangePage()
        Click(f, "btnPrevious_Click")
        Assert.True(MainForm.CurrentPage = 0 AndAlso f.txtHostAdd.Visible)
        MainForm.CurrentPage = 1 : f.ChangePage()
        Click(f, "btnCancel_Click")
        Assert.True(MainForm.CurrentPage = 0 AndAlso f.txtHostAdd.Visible AndAlso Not f.btnCancel.Visible)
        Using d As New Dialogs(DialogResult.No)
            Click(f, "btnCancel_Click")
            Assert.StartsWith("Exit Netflow Configurator", d.Seen.Single())
        End Using
        MainForm.CurrentPage = 2 : f.ChangePage()
        Assert.True(f.grpbxsummary.Visible AndAlso f.btnRestart.Visible)
        Click(f, "btnRestart_Click")
        Assert.True(MainForm.CurrentPage = 0 AndAlso f.txtHostAdd.Visible AndAlso Not f.grpbxsummary.Visible)
        Click(f, "btnExit_Click")
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub Job4_Menu_SnmpSettingsAboutContentsFeedback()
        Dim f = Fresh("router-v3", "SNMP Version 3", "")
        Dim tool = Sub(key As String) CallMember(f, "UltraToolbarsManager1_ToolClick", Nothing, New ToolClickEventArgs(New ButtonTool(key)))
        SNMPLoadSaveModule.SaveDefaultSNMP("router-v3")
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK, DialogResult.No)
            tool("SNMP Settings")
            tool("About")
            tool("Contents")
            tool("Submit Feedback")
            Assert.Equal({"Security Settings (SNMP/Telnet Security) Manager", "About GARLAVO", "Submit Feedback?"}, d.Seen.Select(Function(s) s.Split(":"c)(0)))
        End Using
        Assert.Equal("SNMP Version 3", f.txtCred.Text)
        f.Close()
    End Sub
End Class
