Imports IP_Converter

' Each test drives its own converter window as the user does: type an address, press a button or a menu tool.
Public Class IPConverterTests
    Implements IDisposable

    Private ReadOnly f As New MainForm()

    Public Sub New()
        f.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    ' Presses Save on the next file dialog, which keeps the file name it was given.
    Private Shared Sub SaveWhenAsked()
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim dlg As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal AndAlso x.AcceptButton IsNot Nothing)
                               If dlg Is Nothing Then Exit Sub
                               t.Dispose()
                               dlg.AcceptButton.PerformClick()
                           End Sub
        t.Start()
    End Sub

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
            SaveWhenAsked()
            f.ToolbarsManager1.PerformToolClick(kv.Key)
        Next
        Assert.Contains("Dotted Decimal - 10.0.0.1" & vbCrLf & "<br>", IO.File.ReadAllText(f.SaveFileDialog1.FileName))
        Assert.Contains("Hexadecimal - 0x0A.0x00.0x00.0x01", IO.File.ReadAllText(f.SaveFileDialog2.FileName))
        ' Each spelling of a multi-line field gets its own cell.
        Assert.Contains("6to4 Ipv6 Addresses: ,2002:0A00:0001:0000:0000:0000:0000:0000,2002:0A00:0001:0:0:0:0:0,2002:0A00:0001::", IO.File.ReadAllText(f.SaveFileDialog3.FileName))
    End Sub
End Class

Public Class Probe2
    <Fact>
    Public Sub ProbePrint()
        Dim f As New MainForm()
        f.Show()
        f.txtIPaddress.Text = "10.0.0.1"
        Click(f, "btnConvert_Click")
        Console.WriteLine("UAP=" & Application.UserAppDataPath)
        Using d As New Dialogs(DialogResult.OK)
            f.ToolbarsManager1.PerformToolClick("Print Preview")
            Console.WriteLine("PV seen=" & String.Join("|", d.Seen))
        End Using
        Console.WriteLine("exists=" & IO.File.Exists(Application.UserAppDataPath & "/print/Current.txt"))
        Using d As New Dialogs(DialogResult.OK)
            f.ToolbarsManager1.PerformToolClick("Print")
            Console.WriteLine("PR seen=" & String.Join("|", d.Seen))
        End Using
        Console.WriteLine("printers=" & Drawing.Printing.PrinterSettings.InstalledPrinters.Count)
    End Sub
End Class
