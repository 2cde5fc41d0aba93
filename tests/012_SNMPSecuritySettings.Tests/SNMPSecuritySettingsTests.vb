Imports SNMP_Security_Settings
Imports nsoftware.IPWorksSSNMP

''' <summary>
''' 012's credential editor (003's SNMPCredForm/Add_Cred, linked) on a fresh settings folder and
''' database per test, and its sets used by SetSNMP against the stand-in router (stubs/hosts/snmpd).
''' </summary>
Public Class SNMPSecuritySettingsTests
    Private Shared ReadOnly Forms As SNMP_Security_Settings.My.MyProject.MyForms = SNMP_Security_Settings.My.MyProject.Forms
    Private Shared ReadOnly Here As String = IO.Path.GetDirectoryName(GetType(SNMPSecuritySettingsTests).Assembly.Location)

    ''' <summary>A first-run settings folder of its own: the schema script run, the connection string set as Load sets it.</summary>
    Private Shared Function Fresh() As SNMPCredForm
        Environment.CurrentDirectory = Here
        Dim f = Forms.SNMPCredForm
        Environment.SetEnvironmentVariable("LOCALAPPDATA", IO.Path.Combine(IO.Path.GetTempPath(), "garlavo012-" & Guid.NewGuid().ToString("N")))
        UserAppData.Main_AppPath()
        IO.Directory.CreateDirectory(UserAppData.SettingsPath & "\SQLITE")
        IO.Directory.CreateDirectory(UserAppData.SettingsPath & "\GlobalSettings")
        mainModule.ConnString()
        mainModule.Create3dSNMP_DB(SNMP_Security_Settings.My.MySettings.Default.ConnectionString)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Function Cell(f As SNMPCredForm, name As String, column As String) As String
        For Each r In f.UltraGrid22.Rows
            If r.Cells("Credential").Value.ToString = name Then Return r.Cells(column).Value.ToString
        Next
        Return Nothing
    End Function

    ''' <summary>Fills Add_Cred as the user does and presses its OK, then the list reloads as after the dialog.</summary>
    Private Shared Sub Add(f As SNMPCredForm, fill As Action(Of Add_Cred))
        Using a As New Add_Cred(False)
            a.Show()
            fill(a)
            Click(a, "btnOK_Click")
        End Using
        f.RefreshDeflt()
    End Sub

    Private Shared Sub AddV3(f As SNMPCredForm, ip As String)
        Add(f, Sub(a)
                   a.RadioButton2.Checked = True
                   a.txtCred.Text = "router-v3" : a.txtUsername.Text = "netadmin"
                   a.cmbAuth.SelectedIndex = 2 : a.txtAuthPass.Text = "netadminauth"
                   a.cmbEncrypt.SelectedIndex = 2 : a.txtEncryptPass.Text = "netadminpriv"
                   a.lsbxIpAddresses.Items.Add(ip)
               End Sub)
    End Sub

    Private Shared Sub StartRouter()
        Dim dir = New IO.DirectoryInfo(Here)
        Do Until IO.File.Exists(IO.Path.Combine(dir.FullName, "stubs/hosts/snmpd/start.sh"))
            dir = dir.Parent
        Loop
        Using p = Process.Start(New ProcessStartInfo("bash", "stubs/hosts/snmpd/start.sh") With {.WorkingDirectory = dir.FullName, .UseShellExecute = False})
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
        End Using
    End Sub

    <Fact>
    Public Sub Job1_ListsSetsWithSecretsHidden()
        Dim f = Fresh()
        Assert.Equal("SNMP v1&2 (Community String)", Cell(f, "public", "Type"))
        Dim cols = f.UltraGrid22.DisplayLayout.Bands(0).Columns
        Assert.False(cols("Credential").Hidden)
        Assert.True(cols("authentication key").Hidden AndAlso cols("encryption key").Hidden AndAlso cols("Username").Hidden)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job2_AddsCommunityV3AndTelnetSets_Job6_Logged()
        Dim f = Fresh()
        Add(f, Sub(a)
                   a.RadioButton1.Checked = True
                   a.txtCommunity.Text = "private"
                   a.lsbxIpAddresses.Items.Add("127.0.0.1")
               End Sub)
        AddV3(f, "::1")
        Add(f, Sub(a)
                   a.scripted_telnet_RadioButton3.Checked = True
                   a.txtScriptedTelnetIdent.Text = "console" : a.txt_scripted_telnet_username.Text = "admin"
                   a.txt_scripted_telnet_password.Text = "secret" : a.lsbxIpAddresses.Items.Add("127.0.0.2")
               End Sub)
        Assert.Equal("127.0.0.1,", Cell(f, "private", "AssociatedIPAdress"))
        Assert.Equal("SNMP Version 3", Cell(f, "router-v3", "Type"))
        Assert.Equal("SHA1|AES - 128 bit|netadminpriv", Cell(f, "router-v3", "authentication type") & "|" & Cell(f, "router-v3", "encryption type") & "|" & Cell(f, "router-v3", "encryption key"))
        Assert.Equal("secret", Cell(f, "console", "encryption key"))
        Assert.Contains("SNMP Credential Form : Adding Record", Forms.LoggingForm.txtLog.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job3_EditKeepsV3Choices_RemoveOneAndAll_EmptyNameRefused()
        Dim f = Fresh()
        AddV3(f, "127.0.0.1")
        Using d As New Dialogs(DialogResult.OK)
            Add(f, Sub(a) a.RadioButton1.Checked = True)
            Assert.Contains("Community String Required", d.Seen.Single())
        End Using
        Assert.Equal(2, f.UltraGrid22.Rows.Count)
        f.UltraGrid22.Rows(1).Activate()
        Using New Dialogs(DialogResult.OK)
            Click(f, "btnEdit_Click")
        End Using
        Assert.Equal("SHA1", Cell(f, "router-v3", "authentication type"))
        Assert.Equal("AES - 128 bit", Cell(f, "router-v3", "encryption type"))
        f.UltraGrid22.Rows(0).Activate()
        Using d As New Dialogs(DialogResult.Yes)
            Click(f, "btnRemove_Click")
            Assert.StartsWith("Delete SNMP Security Entry", d.Seen.Single())
        End Using
        Assert.Null(Cell(f, "public", "Type"))
        Using New Dialogs(DialogResult.Yes)
            Click(f, "btnRemoveAll_Click")
        End Using
        Assert.Equal(0, f.UltraGrid22.Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub Job4_DefaultSetSavedAndLoadedOnNextStart()
        Dim f = Fresh()
        Add(f, Sub(a)
                   a.RadioButton1.Checked = True
                   a.txtCommunity.Text = "private"
               End Sub)
        f.UltraGrid22.Rows(1).Activate()
        Assert.Equal("private", f.lblSNMP.Text)
        Click(f, "btnexit_Click")
        Assert.Contains("<SNMP>private</SNMP>", IO.File.ReadAllText(UserAppData.SettingsPath & "\GlobalSettings\DefaultSNMPSettings.xml"))
        Dim again = Forms.SNMPCredForm
        again.Show()
        Application.DoEvents()
        Assert.Equal("private", again.lblSNMP.Text)
        again.Close()
    End Sub

    <Fact>
    Public Sub Job5_SetsDriveSnmpmgrAgainstRouter_V3ByAssociation_V2cDefaultOverIPv6()
        StartRouter()
        Dim f = Fresh()
        AddV3(f, "127.0.0.1")
        SNMPLoadSaveModule.SaveDefaultSNMP("public")
        For Each address In {"127.0.0.1", "::1"}
            Using mgr As New Snmpmgr()
                SNMPModule.SetSNMP(mgr, address)
                Assert.Equal(If(address = "::1", SnmpmgrSNMPVersions.snmpverV2c, SnmpmgrSNMPVersions.snmpverV3), mgr.SNMPVersion)
                Assert.Equal((address = "::1").ToString(), mgr.Config("UseIPv6"))
                mgr.Timeout = 2
                mgr.Objects.Add(New SNMPObject("1.3.6.1.2.1.1.5"))
                mgr.SendGetNextRequest()
                Assert.Equal("1.3.6.1.2.1.1.5.0", mgr.Objects(0).Oid)
                Assert.Equal(Net.Dns.GetHostName(), mgr.Objects(0).Value)
                mgr.SendGetRequest()
                Assert.Equal(Net.Dns.GetHostName(), mgr.Objects(0).Value)
            End Using
        Next
        f.Close()
    End Sub
End Class
