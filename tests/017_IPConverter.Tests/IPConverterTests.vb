Imports IP_Converter

' Each test drives its own converter window as the user does: type an address, press a button or a menu tool.
Public Class IPConverterTests
    Implements IDisposable

    Private ReadOnly f As New MainForm()

    Public Sub New()
        Using New Dialogs(DialogResult.OK)   ' the IPv6 check at start may show its dialog
            f.Show()
            Application.DoEvents()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    ' Acts on the next modal dialog once it is open (and, if given, once ready says so or 10 s have passed).
    Private Shared Sub WhenDialogOpens(act As Action(Of Form), Optional ready As Func(Of Boolean) = Nothing)
        Dim t As New Timer With {.Interval = 50}
        Dim started As Date = Now
        AddHandler t.Tick, Sub()
                               Dim dlg As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal)
                               If dlg Is Nothing Then Exit Sub
                               If ready IsNot Nothing AndAlso Not ready() AndAlso (Now - started).TotalSeconds < 10 Then Exit Sub
                               t.Dispose()
                               act(dlg)
                           End Sub
        t.Start()
    End Sub

    ' The report that printing and its preview write before drawing it.
    Private Shared ReadOnly PrintedReport As String = Application.UserAppDataPath & "/print/Current.txt"

    Private Shared Function RepoFile(name As String) As String
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.File.Exists(IO.Path.Combine(dir, name))
            dir = IO.Path.GetDirectoryName(dir.TrimEnd("/"c))
        Loop
        Return IO.Path.Combine(dir, name)
    End Function

    Private Sub Convert(ByVal address As String)
        f.txtIPaddress.Text = address
        Click(f, "btnConvert_Click")
    End Sub

    <Fact>
    Public Sub ConvertFillsEveryNotation()
        f.txtIPaddress.Text = "192.168.1.1"
        CallMember(f, "txtIPaddress_KeyPress1", f.txtIPaddress, New KeyPressEventArgs(ChrW(13)))   ' Enter
        Assert.Equal("Dotted Decimal IPv4 Address Detected", f.lblStatus.Text)
        Assert.Equal("192.168.1.1", f.lblDecimal.Text)
        Assert.Equal("11000000101010000000000100000001", f.lblBinary.Text)
        Assert.Equal("0300.0250.01.01", f.lbloctal.Text)
        Assert.Equal("0xC0.0xA8.0x01.0x01", f.lblHexadecimal.Text)
        Assert.Equal("3232235777", f.lblLong.Text)
        Assert.Contains("::C0A8:0101", f.lblIPv4Compatibility.Text)
        Assert.Contains("::FFFF:192.168.1.1", f.lblIpv4mapped.Text)
        Assert.Contains("2002:C0A8:0101::", f.lbl6to4.Text)
    End Sub

    <Fact>
    Public Sub EveryInputNotationGivesTheSameAddress()
        ' Hex with short bytes, and IPv6 groups written without leading zeros, are padded before joining.
        Dim inputs As New Dictionary(Of String, String) From {
            {"0xC0.0xA8.0x1.0x01", "Hexadecimal IPv4 Address Detected"},
            {"0300.0250.01.01", "Octal IPv4 Address Detected"},
            {"11000000101010000000000100000001", "Binary IPv4 Address Detected"},
            {"3232235777", "Long Integer IPv4 Address Detected"},
            {"::ffff:192.168.1.1", "IPv4 Address Detected in IPv6 Address"},
            {"2002:c0a8:101::", "IPv4 Address Detected in IPv6 Address"},
            {"::ffff:c0a8:101", "IPv4 Address Detected in IPv6 Address"},
            {"::c0a8:101", "IPv4 Address Detected in IPv6 Address"}}
        For Each kv In inputs
            Convert(kv.Key)
            Assert.True("192.168.1.1" = f.lblDecimal.Text, kv.Key & " gave " & f.lblDecimal.Text)
            Assert.Equal(kv.Value, f.lblStatus.Text)
        Next
        Using d As New Dialogs(DialogResult.OK)
            Convert("::1")
            Assert.StartsWith("Unsupported Address Format", d.Seen.Single())
        End Using
        Assert.Equal("Native IPv6 loopback detected (unsupported).", f.lblStatus.Text)
        Assert.Equal("127.0.0.1", f.lblDecimal.Text)
        Convert("")
        Assert.Equal("000.000.000.000", f.txtIPaddress.Text)
        Assert.Equal("0.0.0.0", f.lblDecimal.Text)
    End Sub

    <Fact>
    Public Sub BadAddressesShowTheFormsOwnErrors()
        Using d As New Dialogs(DialogResult.OK)
            Convert("192.168.1.1")
            Convert("router.example")          ' letters: a host name
            Convert("1:2:3")                   ' IPv6 of no supported form
            Convert("4294967296")              ' past 32 bits: no address
            Assert.Equal(3, d.Seen.Count)
            Assert.StartsWith("Invalid IP Address", d.Seen(0))
            Assert.StartsWith("Unsupported Address Format", d.Seen(1))
            Assert.StartsWith("Error With IP Address", d.Seen(2))
        End Using
        ' A rejected address leaves no results of the one before it.
        Assert.Equal("", f.lblDecimal.Text)
    End Sub

    <Fact>
    Public Sub ResetClearsInputAndOutputs()
        Convert("10.0.0.1")
        Click(f, "btnReset_Click")
        Assert.Equal("", f.txtIPaddress.Text)
        Assert.Equal("", f.lblLong.Text)
        Assert.Equal("", f.lbl6to4.Text)
        Assert.Equal("Please Input an IP Address", f.lblStatus.Text)
    End Sub

    <Fact>
    Public Sub CopyPutsTheReportOnTheClipboard()
        Convert("10.0.0.1")
        Using d As New Dialogs(DialogResult.OK)
            Click(f, "btnCopy_Click")
            Assert.StartsWith("Info Below Copied to Clipboard.", d.Seen.Single())
        End Using
        Dim text As String = Clipboard.GetText()
        Assert.Contains("Input Address - 10.0.0.1", text)
        Assert.Contains("Long Integer - 167772161", text)
    End Sub

    <Fact>
    Public Sub ExportWritesHtmlTextAndCsvFiles()
        Convert("10.0.0.1")
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "ipconv-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Dim files As New Dictionary(Of String, SaveFileDialog) From {
            {"HTML File", f.SaveFileDialog1}, {"Text File", f.SaveFileDialog2}, {"Excel (CSV) File", f.SaveFileDialog3}}
        For Each kv In files
            kv.Value.FileName = IO.Path.Combine(dir, kv.Key.Replace(" ", "") & ".out")
            WhenDialogOpens(Sub(d) d.AcceptButton.PerformClick())   ' Save
            f.ToolbarsManager1.PerformToolClick(kv.Key)
        Next
        Assert.Contains("Dotted Decimal - 10.0.0.1" & vbCrLf & "<br>", IO.File.ReadAllText(f.SaveFileDialog1.FileName))
        Assert.Contains("Hexadecimal - 0x0A.0x00.0x00.0x01", IO.File.ReadAllText(f.SaveFileDialog2.FileName))
        ' Each spelling of a multi-line field gets its own cell.
        Assert.Contains("6to4 Ipv6 Addresses: ,2002:0A00:0001:0000:0000:0000:0000:0000,2002:0A00:0001:0:0:0:0:0,2002:0A00:0001::", IO.File.ReadAllText(f.SaveFileDialog3.FileName))
    End Sub

    <Fact>
    Public Sub PrintSendsThePageToThePrinter()
        Process.Start("bash", RepoFile("stubs/hosts/cups/start.sh")).WaitForExit()
        Dim jobs As Integer = IO.Directory.GetFiles("/tmp/garlavo-cups").Length
        Convert("10.17.0.1")
        Using d As New Dialogs(DialogResult.OK)
            f.ToolbarsManager1.PerformToolClick("Print")
            Assert.StartsWith("Print:", d.Seen.Single())
        End Using
        Dim waited As Integer = 0
        Do While IO.Directory.GetFiles("/tmp/garlavo-cups").Length = jobs AndAlso waited < 10000
            Threading.Thread.Sleep(200) : waited += 200
        Loop
        Dim job As String = IO.Directory.GetFiles("/tmp/garlavo-cups").OrderBy(Function(x) IO.File.GetLastWriteTime(x)).Last()
        Assert.Contains("%%Pages: 1", IO.File.ReadAllText(job))
    End Sub

    <Fact>
    Public Sub PrintPreviewDrawsTheReport()
        Process.Start("bash", RepoFile("stubs/hosts/cups/start.sh")).WaitForExit()
        Convert("10.18.0.1")
        IO.File.Delete(PrintedReport)
        Dim drawn = Function() IO.File.Exists(PrintedReport) AndAlso IO.File.ReadAllText(PrintedReport).Contains("Long Integer - 168951809")
        Dim shown As String = ""
        WhenDialogOpens(Sub(d)
                            shown = d.GetType().Name
                            d.Close()
                        End Sub, drawn)
        f.ToolbarsManager1.PerformToolClick("Print Preview")
        Assert.Equal("UltraPrintPreviewDialog", shown)
        Assert.True(drawn())
    End Sub

    <Fact>
    Public Sub HelpMenuOpensAboutContentsAndFeedback()
        f.ToolbarsManager1.PerformToolClick("About")
        Dim about As Form = Application.OpenForms.Cast(Of Form)().Single(Function(x) TypeOf x Is About)
        Assert.True(about.Visible)
        about.Close()
        f.ToolbarsManager1.PerformToolClick("Contents")   ' a missing help file is ignored
        Using d As New Dialogs(DialogResult.No)
            f.ToolbarsManager1.PerformToolClick("Submit Feedback")
            Assert.StartsWith("Submit Feedback?", d.Seen.Single())
        End Using
    End Sub

    <Fact>
    Public Sub Ipv6CheckAtStartIsSavedOnceIPv6IsFound()
        Dim ipv6 As Boolean = Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces().Any(Function(n) n.NetworkInterfaceType <> Net.NetworkInformation.NetworkInterfaceType.Loopback AndAlso n.Supports(Net.NetworkInformation.NetworkInterfaceComponent.IPv6))
        IP_Converter.My.MySettings.Default.Ipv6Installed = 0
        Using d As New Dialogs(DialogResult.OK), g As New MainForm()
            g.Show()
            Application.DoEvents()
            ' Without IPv6 the check warns and runs again at the next start.
            Assert.Equal(If(ipv6, 0, 1), d.Seen.Count)
            Assert.Equal(If(ipv6, 1, 0), IP_Converter.My.MySettings.Default.Ipv6Installed)
        End Using
        IP_Converter.My.MySettings.Default.Ipv6Installed = 1
        Using d As New Dialogs(DialogResult.OK), g As New MainForm()
            g.Show()
            Application.DoEvents()
            Assert.Empty(d.Seen)
        End Using
    End Sub

    ' The windows of this title on the display.
    Private Shared Function Windows(title As String) As String()
        Dim x As Process = Process.Start(New ProcessStartInfo("xdotool", "search --onlyvisible --name ""^" & title & "$""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Return x.StandardOutput.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ' The program's own window: one of this title that was not there before it started.
    Private Shared Function NewWindow(title As String, before As String()) As String
        For i As Integer = 1 To 100
            Dim w As String = Windows(title).Except(before).FirstOrDefault()
            If w IsNot Nothing Then Return w
            Threading.Thread.Sleep(200)
        Next
        Return Nothing
    End Function

    Private Shared Sub Keys(window As String, ParamArray keys As String())
        For Each k In keys
            Threading.Thread.Sleep(500)
            Process.Start("xdotool", "key --window " & window & " " & k).WaitForExit()
        Next
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        Dim before As String() = Windows("IP Converter")
        Dim p As Process = Process.Start(New ProcessStartInfo("mono", """" & RepoFile("bin/IPConverter.exe") & """") With {.UseShellExecute = False})
        Try
            Keys(NewWindow("IP Converter", before), "alt+f", "x")   ' File > Exit
            Assert.True(p.WaitForExit(10000))
            Assert.Equal(0, p.ExitCode)
        Finally
            If Not p.HasExited Then p.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub WithoutIPv6EveryStartWarns()
        ' Started in a network namespace whose one interface has no IPv6 address, with its own settings folder.
        Dim data As String = IO.Path.Combine(IO.Path.GetTempPath(), "ipconv-" & Guid.NewGuid().ToString("N"))
        For Each start In {1, 2}
            Dim warnings As String() = Windows("IPv6 Not Detected"), mains As String() = Windows("IP Converter")
            Dim psi As New ProcessStartInfo("unshare", "-n sh -c ""ip link set lo up; ip -6 addr del ::1/128 dev lo 2>/dev/null; exec mono '" & RepoFile("bin/IPConverter.exe") & "'""") With {.UseShellExecute = False}
            psi.EnvironmentVariables("XDG_DATA_HOME") = data
            Dim p As Process = Process.Start(psi)
            Try
                Dim warning As String = NewWindow("IPv6 Not Detected", warnings)
                Assert.NotNull(warning)
                Keys(warning, "Return")                                 ' OK
                Keys(NewWindow("IP Converter", mains), "alt+f", "x")   ' File > Exit
                Assert.True(p.WaitForExit(10000))
            Finally
                If Not p.HasExited Then p.Kill()
            End Try
        Next
        ' OK saved the settings, with the check still to run.
        Dim config As String = IO.Directory.GetFiles(data, "user.config", IO.SearchOption.AllDirectories).Single()
        Assert.DoesNotContain("<value>1<", IO.File.ReadAllText(config))
    End Sub

    <Fact>
    Public Sub ASettingsFileHeldByAnotherToolAtStartKeepsItsSettings()
        ' The start reads the style as mainModule does while another tool has Settings.xml open: the
        ' default that GetSettings then writes must not replace the stored settings.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xml")
        Dim ini As New INI(file)
        ini.WriteSettings("General", "AppStyle", "RedPlanet.isl", GetType(String))
        Using New IO.FileStream(file, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None)
            ini = New INI(file)
        End Using
        ini.GetSettings("General", "AppStyle", "NR4Blue.isl", GetType(String))
        Assert.Equal("RedPlanet.isl", New INI(file).GetSettings("General", "AppStyle", "NR4Blue.isl", GetType(String)))
        IO.File.Delete(file)
    End Sub
End Class
