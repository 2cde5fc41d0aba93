Imports _GARLAVO_Application_Launcher
Imports Infragistics.Win.UltraWinEditors

' Tests share one launcher window: the designer's form holds static tile data (MasterInfo).
Public Class LauncherTests
    Implements IDisposable

    Private ReadOnly f As New Mainform()

    Public Sub New()
        f.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    Private Function TileNames(panel As FlowLayoutPanel) As List(Of String)
        Return panel.Controls.Cast(Of Control)().Select(Function(c) c.Name).ToList()
    End Function

    <Fact>
    Public Sub StartShowsTheStandardTilesInTheirPanels()
        Assert.Equal("garlaVo N.E.T. - Standard ", f.Text)
        Assert.True(f.grpbxLoad.Visible)
        Assert.Equal({"flpBandwithGauges", "flpCPURouterGauge", "flpCPULoad", "flpRouterMon"}, TileNames(f.flpMonitoring))
        Assert.Equal(7, f.flpIPTools.Controls.Count)
        Assert.Equal(5, f.flpTesting.Controls.Count)
        Assert.Equal(5, f.flpManaging.Controls.Count)
        Assert.Equal(2, f.flpSettings.Controls.Count)
        Assert.Equal(6, f.flpCategory.Controls.Count)
        ' The professional tiles are not built in the Standard edition.
        Assert.DoesNotContain("flpConfigDown", TileNames(f.flpManaging))
    End Sub

    <Fact>
    Public Sub EachCategoryIconShowsItsPanelAlone()
        Dim boxes = {f.grpbxIPtools, f.grpbxTesting, f.grpbxManaging, f.grpbxmonitoring, f.grpbxSettings}
        For i As Integer = 0 To boxes.Length - 1
            Dim icon As Control = f.flpCategory.Controls(i)
            CallMember(icon, "OnClick", EventArgs.Empty)
            Assert.True(boxes(i).Visible, icon.Name)
            Assert.Equal(1, f.UltraGroupBox1.Controls.Cast(Of Control)().Count(Function(c) c.Visible AndAlso c IsNot f.grpbxCategory))
        Next
    End Sub

    <Fact>
    Public Sub ATileClickRunsSplashWithItsArgName()
        ' A Splash.exe in the working directory records the command line the launcher gives it.
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "launcher-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Dim record As String = IO.Path.Combine(dir, "args.txt")
        IO.File.WriteAllText(IO.Path.Combine(dir, "Splash.exe"), "#!/bin/sh" & vbLf & "echo ""$@"" > '" & record & "'" & vbLf)
        Process.Start("chmod", "+x """ & IO.Path.Combine(dir, "Splash.exe") & """").WaitForExit()
        Dim before As String = Environment.CurrentDirectory
        Try
            Environment.CurrentDirectory = dir
            Dim tile As Control = f.flpTesting.Controls("flpPingPlus").Controls("pcbxPingPlus")
            CallMember(tile, "OnClick", EventArgs.Empty)
            Dim waited As Integer = 0
            Do While Not IO.File.Exists(record) AndAlso waited < 5000
                Threading.Thread.Sleep(100) : waited += 100
            Loop
            Assert.Equal("PingPlus", IO.File.ReadAllText(record).Trim())
        Finally
            Environment.CurrentDirectory = before
        End Try
    End Sub

    <Fact>
    Public Sub SplashMapsEveryTileToAProgramWithTheTokenVerifyComputes()
        For Each panel In {f.flpIPTools, f.flpTesting, f.flpManaging, f.flpMonitoring, f.flpSettings}
            For Each tile As Control In panel.Controls
                Dim argName As String = Mid(tile.Name, 4)
                If argName = "CiscoPasswordDecoder" Then Continue For ' no program in this suite
                Assert.True(Splash.Splash.Programs.ContainsKey(argName), argName)
            Next
        Next
        ' Verify.main compares Command() with MD5(Format(Now, "MM/dd/yyyy") & "v1.0" & AssemblyName).
        Dim expected As String = String.Concat(Security.Cryptography.MD5.Create().ComputeHash(
            Text.Encoding.UTF8.GetBytes(Format(Now, "MM/dd/yyyy") & "v1.0" & "Ping")).Select(Function(b) b.ToString("x2")))
        Assert.Equal(expected, Splash.Splash.LaunchToken("Ping"))
        Assert.Null(Splash.Splash.Launch("NoSuchTool"))
    End Sub

    <Fact>
    Public Sub SplashStartsThePartWithItsToken()
        ' The test's folder holds Splash and 012 side by side, as bin/ does.
        Dim child As Process = Splash.Splash.Launch("snmpsettings")
        Try
            For i As Integer = 1 To 100 ' until the new process has started the program
                If CommandLineOf(child).Contains("SNMPSecuritySettings.exe") Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.EndsWith("SNMPSecuritySettings.exe " & Splash.Splash.LaunchToken("SNMPSecuritySettings"), CommandLineOf(child))
        Finally
            child.Kill()
        End Try
    End Sub

    Private Shared Function CommandLineOf(p As Process) As String
        Try
            Return IO.File.ReadAllText("/proc/" & p.Id & "/cmdline").Replace(ChrW(0), " ").Trim()
        Catch
            Return ""
        End Try
    End Function

    <Fact>
    Public Sub ExitAsksFirstAndAboutOpens()
        Using d As New Dialogs(DialogResult.No)
            Click(f, "picbxexit_Click")
            Assert.Single(d.Seen)
            Assert.Contains("Exit Application launcher", d.Seen(0))
        End Using
        Assert.True(f.Visible)
        f.UltraToolbarsManager1.PerformToolClick("About")
        Dim about As Form = Application.OpenForms.Cast(Of Form)().Single(Function(x) TypeOf x Is About)
        Assert.True(about.Visible)
        about.Close()
        ' Contents and the logo link ignore a missing help file or browser.
        f.UltraToolbarsManager1.PerformToolClick("Contents")
        Click(f, "UltraPictureBox3_Click")
    End Sub
End Class
