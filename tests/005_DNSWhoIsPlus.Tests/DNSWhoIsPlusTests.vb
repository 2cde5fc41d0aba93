Imports DNS_Who_Is_Plus

' Each test drives its own DNS WhoIs Plus window as the user does, against the whois stand-in
' (stubs/hosts/whois: whois on 127.0.0.1:43, the web whois page, example.com at 127.0.0.44) and
' the stand-in printer (stubs/hosts/cups).
Public Class DNSWhoIsPlusTests
    Implements IDisposable

    Private ReadOnly f As New MainForm()

    Public Sub New()
        Dim root As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..\..\..\..\..").Replace("\", "/"))
        For Each host In {"whois", "cups"}
            Process.Start("bash", """" & root & "/stubs/hosts/" & host & "/start.sh""").WaitForExit()
        Next
        f.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    ' Pumps the window until the condition holds (20 s at most).
    Private Shared Function WaitFor(ByVal cond As Func(Of Boolean)) As Boolean
        Dim until As Date = Now.AddSeconds(20)
        Do Until cond() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return cond()
    End Function

    ' Types text into the next modal window that has a text box (InputBox, file dialog) and accepts it.
    Private Shared Sub AnswerWith(ByVal text As String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim dlg As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal AndAlso x.AcceptButton IsNot Nothing)
                               If dlg Is Nothing Then Exit Sub
                               t.Dispose()
                               Dim box = Descendants(dlg).OfType(Of TextBox)().FirstOrDefault()
                               If box IsNot Nothing AndAlso text IsNot Nothing Then box.Text = text
                               dlg.AcceptButton.PerformClick()
                           End Sub
        t.Start()
    End Sub

    Private Shared Function Descendants(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    Private Sub Query()
        Click(f, "btnAddressLkUp_Click")
        Assert.True(WaitFor(Function() f.btnAdressLkup.Text = "WhoIs &Query"))
    End Sub

    <Fact>
    Public Sub WhoIsQueryOfADomainShowsTheRegistryAndWebRecords()
        f.txtHostname.Text = "example.com"
        Query()
        Dim text As String = f.txtdisplayinfo.Text
        Assert.Contains("Address(es): " & vbCrLf & "127.0.0.44", text)
        Assert.Contains("Domain Name: EXAMPLE.COM", text)                 ' InterNIC whois of the name
        Assert.Contains("Network Solutions WHOIS", text)
        Assert.Equal(2, Split(text, "Domain Name: EXAMPLE.COM").Length - 1)  ' and from the web page, between <pre> tags
        Assert.Contains("NetName:        LOOPBACK-GARLAVO", text)         ' then the same of its address
        Assert.Contains("example.com", f.LstBxHosts.Items.Cast(Of Object).Select(Function(i) i.ToString()))
    End Sub

    <Fact>
    Public Sub EnterOnAnAddressQueriesTheAddressWhenNoReverseLookupIsWanted()
        f.txtHostname.Text = "127.0.0.44"
        Using d As New Dialogs(DialogResult.No)
            CallMember(f, "txtHostname_KeyPress", f.txtHostname, New KeyPressEventArgs(ChrW(13)))
            Assert.True(WaitFor(Function() f.btnAdressLkup.Text = "WhoIs &Query"))
            Assert.StartsWith("Invalid Hostname:", d.Seen(0))           ' asks whether to look the name up
        End Using
        Assert.Contains("Query Results for: 127.0.0.44", f.txtdisplayinfo.Text)
        Assert.Contains("LOOPBACK-GARLAVO", f.txtdisplayinfo.Text)
        Assert.DoesNotContain("Query Results for: " & vbCrLf, f.txtdisplayinfo.Text)
    End Sub

    <Fact>
    Public Sub AnIPv6AddressSwitchesToIPv6Mode()
        f.txtHostname.Text = "::1"
        Using d As New Dialogs(DialogResult.No, DialogResult.OK)
            Query()
        End Using
        Assert.Equal(1, f.optsetipv.CheckedIndex)
        Assert.Equal("::1", f.txtIpv4Address.Text)
    End Sub

    <Fact>
    Public Sub AnEmptyOrInvalidHostIsRefused()
        For Each bad In {"", "1.2.3"}
            f.txtHostname.Text = bad
            Using d As New Dialogs(DialogResult.OK)
                Click(f, "btnAddressLkUp_Click")
                Assert.Equal("Invalid Hostname: OK", d.Seen.Single())
            End Using
            Assert.Equal("WhoIs &Query", f.btnAdressLkup.Text)
        Next
    End Sub

    <Fact>
    Public Sub ReverseDnsShowsTheNameThenTheWhoisOfItsDomain()
        f.txtIpv4Address.Text = "127.0.0.44"
        Click(f, "btnHostLkUp_Click")
        Assert.Equal("example.com", f.txtHostname.Text)
        Assert.Contains("127.0.0.44 >> example.com", f.txtdisplayinfo.Text)
        ' The lookup's completion puts the domain in the history and shows its whois record.
        Assert.True(WaitFor(Function() f.txtdisplayinfo.Text.Contains("Domain Name: EXAMPLE.COM")))
        Assert.Equal("www.example.com", f.txtHostname.Text)
        Assert.Contains("www.example.com", f.LstBxHosts.Items.Cast(Of Object).Select(Function(i) i.ToString()))
    End Sub

    <Fact>
    Public Sub PickingAHistoryEntryRefillsTheFields()
        f.LstBxHosts.Items.AddRange({"first.example", "second.example"})
        f.txtIpv4Address.Text = "127.0.0.44"
        f.LstBxHosts.SelectedIndex = 1
        Assert.Equal("second.example", f.txtHostname.Text)
        Assert.Equal("", f.txtIpv4Address.Text)
    End Sub

    <Fact>
    Public Sub AddedWhoisServerIsSavedQueriedAndDeleted()
        Dim addIndex As Integer = f.cmbNetWhoIsServer.Items.Count - 1
        AnswerWith("127.0.0.1")
        f.cmbNetWhoIsServer.SelectedIndex = addIndex               ' "Add Whois Server..."
        Assert.True(WaitFor(Function() f.cmbNetWhoIsServer.Text = "127.0.0.1"))
        Assert.Equal("Add Whois Server...", f.cmbNetWhoIsServer.Items(f.cmbNetWhoIsServer.Items.Count - 1).ToString())
        Assert.Contains("127.0.0.1,", DNS_Who_Is_Plus.My.MySettings.Default.AdditionalServers)
        Assert.True(f.btnDeletRIR.Visible)

        f.optsetQuery.CheckedIndex = 1                              ' registries only
        f.txtHostname.Text = "localhost"
        Query()
        Assert.Contains("127.0.0.1" & vbCrLf & "****", f.txtdisplayinfo.Text)
        Assert.Contains("Domain Name: LOCALHOST", f.txtdisplayinfo.Text)
        Assert.DoesNotContain("Network Solutions WHOIS", f.txtdisplayinfo.Text)

        Using d As New Dialogs(DialogResult.Yes)
            Click(f, "btnDeletRIR_Click")
        End Using
        Assert.Equal("InterNIC", f.cmbNetWhoIsServer.Text)
        Assert.DoesNotContain("127.0.0.1", f.cmbNetWhoIsServer.Items.Cast(Of Object).Select(Function(i) i.ToString()))
        Assert.DoesNotContain("127.0.0.1,", DNS_Who_Is_Plus.My.MySettings.Default.AdditionalServers)
    End Sub

    <Fact>
    Public Sub HostCheckKeepsAWholeCountryDomain()
        f.HostCheck("www.example.co.uk")
        Assert.Equal("example.co.uk", MainForm.HostCheckout)
    End Sub

    <Fact>
    Public Sub TheSeparatorCannotBeChosen()
        f.cmbNetWhoIsServer.SelectedIndex = 3
        Assert.Equal(2, f.cmbNetWhoIsServer.SelectedIndex)
    End Sub

    <Fact>
    Public Sub QueryScopeEnablesItsServerLists()
        f.optsetQuery.CheckedIndex = 2
        Assert.False(f.cmbNetWhoIsServer.Enabled)
        Assert.True(f.cmbDNSWhoisServer.Enabled)
        f.optsetQuery.CheckedIndex = 0
        Assert.True(f.cmbNetWhoIsServer.Enabled AndAlso f.cmbDNSWhoisServer.Enabled)
    End Sub

    <Fact>
    Public Sub IpModeIsSavedAndIPv6FreesTheAddressMask()
        Using d As New Dialogs(DialogResult.OK)
            f.optsetipv.CheckedIndex = 1
        End Using
        Assert.Equal(f.optsetipv.CheckedIndex, DNS_Who_Is_Plus.My.MySettings.Default.Ipv)
        f.txtIpv4Address.Text = "::1"
        Assert.Equal(If(f.optsetipv.CheckedIndex = 1, "", "nnn\.nnn\.nnn\.nnn"), f.txtIpv4Address.InputMask)
        f.optsetipv.CheckedIndex = 0
        Assert.Equal(0, DNS_Who_Is_Plus.My.MySettings.Default.Ipv)
    End Sub

    <Fact>
    Public Sub WebWhoisWithoutMarkersGivesNoRecord()
        Dim src As New MainForm.GetServer With {.DisplayName = "web", .ServerAdd = "http://www.networksolutions.com/whois/results.jsp?ip=", .IsURL = True, .Locator1 = "<pre", .Locator2 = "</pre>"}
        Assert.Equal(vbCrLf & "web" & vbCrLf & "No Record Found", f.QueryServer("10.9.9.9", src))
        Dim closed As New MainForm.GetServer With {.DisplayName = "none", .ServerAdd = "127.0.0.2"}
        Assert.StartsWith("Error: ", f.QueryServer("example.com", closed).ToString())
    End Sub

    <Fact>
    Public Sub ClearAllAsksFirst()
        f.txtHostname.Text = "example.com"
        f.txtdisplayinfo.Text = "result"
        Using d As New Dialogs(DialogResult.No)
            Click(f, "UltraButton1_Click")
        End Using
        Assert.Equal("result", f.txtdisplayinfo.Text)
        Using d As New Dialogs(DialogResult.Yes)
            Click(f, "UltraButton1_Click")
        End Using
        Assert.Equal("", f.txtHostname.Text & f.txtdisplayinfo.Text)
    End Sub

    <Fact>
    Public Sub CopyPutsTheResultsOnTheClipboard()
        f.txtdisplayinfo.Text = "Domain Name: EXAMPLE.COM"
        Using d As New Dialogs(DialogResult.OK)
            Click(f, "btnCopy_Click")
            Assert.StartsWith("Query Results Copied", d.Seen.Single())
        End Using
        Assert.Equal("Domain Name: EXAMPLE.COM", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub CopyWithNoResultsCopiesNothing()
        f.txtdisplayinfo.Text = ""
        Using d As New Dialogs(DialogResult.OK)
            Click(f, "btnCopy_Click")
            Assert.Empty(d.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub ExportWritesThePingLineAndTheResults()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        f.lblPing.Text = "ping line"
        f.txtdisplayinfo.Text = "the results"
        f.SaveFileDialog1.FileName = file
        AnswerWith(Nothing)
        f.UltraToolbarsManager1.PerformToolClick("Text File")
        Assert.Equal("ping line" & vbCrLf & vbCrLf & "the results", IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub PrintAndPreviewDrawTheResults()
        Dim current As String = IO.Path.Combine(Application.UserAppDataPath, "print", "Current.txt")
        If IO.File.Exists(current) Then IO.File.Delete(current)
        f.txtdisplayinfo.Text = "preview text"
        ' The preview is closed once it has drawn its page (or after 15 s).
        Dim until As Date = Now.AddSeconds(15)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim dlg = Application.OpenForms.OfType(Of PrintPreviewDialog)().FirstOrDefault()
                               If dlg Is Nothing OrElse (Not IO.File.Exists(current) AndAlso Now < until) Then Exit Sub
                               t.Dispose()
                               dlg.Close()
                           End Sub
        t.Start()
        f.UltraToolbarsManager1.PerformToolClick("Print Preview")
        Assert.StartsWith("preview text", IO.File.ReadAllText(current))
        f.txtdisplayinfo.Text = "printed text"
        Using d As New Dialogs(DialogResult.OK)
            f.UltraToolbarsManager1.PerformToolClick("Print")
        End Using
        Assert.StartsWith("printed text", IO.File.ReadAllText(current))
    End Sub

    <Fact>
    Public Sub HelpShowsAboutAndAsksBeforeFeedback()
        f.UltraToolbarsManager1.PerformToolClick("7About")
        Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(x) TypeOf x Is About)
        Application.OpenForms.Cast(Of Form)().First(Function(x) TypeOf x Is About).Close()
        f.UltraToolbarsManager1.PerformToolClick("Contents")        ' no help viewer here: nothing happens
        Using d As New Dialogs(DialogResult.No)
            f.UltraToolbarsManager1.PerformToolClick("Submit Feedback")
            Assert.StartsWith("Submit Feedback?", d.Seen.Single())
        End Using
    End Sub
End Class
