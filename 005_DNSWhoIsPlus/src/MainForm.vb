' Runs a Windows Forms WHOIS and DNS lookup tool. A typed hostname is resolved with
' Dns.GetHostEntry on a background thread. The name and its first address are then sent to one or
' both selected WHOIS sources: a raw WHOIS server queried through Whois1, or a web page fetched
' through Http1 and cut between two marker strings. The shared Working flag ties together the
' query button, the worker thread and the cross-thread helpers appendtxt and settxtBxText;
' clearing it makes the worker stop at its next check. Reverse lookups, ping, host normalisation
' through the shared HostCheckout field, printing, saving and the server lists kept in My.Settings
' all work on the same form controls.
Imports System.Math
Imports System.IO
Imports System.Threading
Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Runtime.InteropServices
Imports Infragistics

Public Class MainForm

#Region "Declarations"
    ''' <summary>
    ''' Describes one WHOIS source as built by getServerAddress. QueryServer uses IsURL to choose
    ''' between the HTTP path and the Whois1 path. Locator1 and Locator2 bound the slice of the
    ''' fetched page that is kept, and getServerAddress sets them only for the URL source.
    ''' </summary>
    Public Structure GetServer
        Public DisplayName As String
        Public ServerAdd As String
        Public IsURL As Boolean
        Public Locator1 As String
        Public Locator2 As String
    End Structure
    ''' <summary>
    ''' Delegate shapes matching appendtxt and settxtBxText, so that each of those methods can
    ''' re-invoke itself on the UI thread through Me.Invoke.
    ''' </summary>
    Public Delegate Sub appendtxtCaller(ByVal text As String)
    Public Delegate Sub settxtBxTextCaller(ByVal control As Control, ByVal text As String, ByVal Last As Boolean)
    ''' <summary>
    ''' Output slot of HostCheck: callers run HostCheck and then read this field. It holds only the
    ''' result of the most recent call, so any later HostCheck call overwrites a value that has not
    ''' yet been copied out.
    ''' </summary>
    Public Shared HostCheckout As String
    ''' <summary>
    ''' Print document rendered by document_PrintPage; PrintTool and PrintPreviewTool both attach
    ''' this same instance to their dialogs.
    ''' </summary>
    Private WithEvents document As New System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' True while a WHOIS query thread counts as active. The query button sets and clears it on the
    ''' UI thread, and settxtBxText clears it when its Last argument is True. DoWork reads it
    ''' between stages to decide whether to carry on.
    ''' </summary>
    Private Working As Boolean = False
    ''' <summary>
    ''' Win32 message and scroll codes for SendMessage: txtdisplayinfo_ValueChanged sends EM_SCROLL
    ''' with SB_BOTTOM to bring the last line of results into view.
    ''' </summary>
    Private Const EM_SCROLL As Integer = 181
    Private Const SB_BOTTOM As Integer = 7
    Private Const SB_TOP As Integer = 6
#End Region

    ''' <summary>
    ''' The same button toggles its role. While Working is True it acts as Stop. Otherwise it
    ''' classifies the input, may divert an address to a reverse lookup, records the host in the
    ''' history list and starts a new query thread. txtHostname_KeyPress calls it on Enter, so Enter
    ''' also stops a running query.
    ''' </summary>
    Private Sub btnAddressLkUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdressLkup.Click
        ' Stop path: only the flag and the caption change here. The thread is not joined; it
        ' notices Working = False at its next check, and from then on its appendtxt calls are
        ' dropped.
        If Working = True Then
            Working = False
            btnAdressLkup.Text = "WhoIs &Query"
        ElseIf Working = False Then
            ' A plain hostname falls through to the query. An address is moved into the address
            ' box, and the user is offered a reverse lookup in its place.
            Select Case detectIPversion(txtHostname.Text)
                Case mainModule.AddressType.Invalid
                    MessageBox.Show("Please enter a valid Hostname.", "Invalid Hostname", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                ' A hostname needs no adjustment, so this case does nothing and execution
                ' continues to the query below.
                Case mainModule.AddressType.Host
                Case mainModule.AddressType.IPv4
                    ' Index 0 selects IPv4 mode. This raises optsetipv_ValueChanged, which stores
                    ' the choice, before the address is copied into the address box.
                    optsetipv.CheckedIndex = 0
                    txtIpv4Address.Text = txtHostname.Text
                    Application.DoEvents()
                    ' The hostname is cleared before the question on purpose. On Yes,
                    ' btnHostLkUp_Click writes the resolved name into txtHostname. On No, the
                    ' address is copied back, so the WHOIS query runs on the address text itself.
                    txtHostname.Text = ""
                    Application.DoEvents()
                    If MessageBox.Show("The hostname you entered appears to be an IP Address. Would you like to perform a revers DNS Lookup?", "Invalid Hostname", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        ' The reverse lookup runs synchronously on the UI thread. If it resolves,
                        ' txtHostname holds the found name and the query below uses it. If it
                        ' throws, txtHostname stays empty and the check after the Select ends the
                        ' click.
                        btnHostLkUp_Click(sender, e)
                    Else
                        txtHostname.Text = txtIpv4Address.Text
                    End If
                    Application.DoEvents()
                Case mainModule.AddressType.IPv6
                    ' Mirrors the IPv4 branch with index 1. optsetipv_ValueChanged resets this to
                    ' 0 when DetectIPv6.detect reports no IPv6 support.
                    optsetipv.CheckedIndex = 1
                    txtIpv4Address.Text = txtHostname.Text
                    Application.DoEvents()
                    txtHostname.Text = ""
                    Application.DoEvents()
                    If MessageBox.Show("The hostname you entered appears to be an IP Address. Would you like to perform a revers DNS Lookup?", "Invalid Hostname", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        btnHostLkUp_Click(sender, e)
                    Else
                        txtHostname.Text = txtIpv4Address.Text
                    End If
                    Application.DoEvents()
            End Select
            ' The steps above can leave the hostname empty, for example after an accepted reverse
            ' lookup that failed to resolve. In that case no thread is started and the button
            ' stays in its query state.
            If txtHostname.Text = "" Then Exit Sub

            ' Caption and flag are set before the thread starts. A second click is then read as
            ' Stop, and the worker's first appendtxt calls are not dropped as if the query had
            ' been stopped.
            btnAdressLkup.Text = "Stop"

            Working = True


            'lets update the old hosts
            If Not LstBxHosts.Items.Contains(Trim(txtHostname.Text.ToString)) Then
                LstBxHosts.Items.Add(Trim(txtHostname.Text.ToString))
            End If

            ' A new thread is created for every query and no reference to it is kept, so Working
            ' is the only way to end it early.
            Dim t As System.Threading.Thread = New System.Threading.Thread(New System.Threading.ThreadStart(AddressOf DoWork))
            t.Start()
        End If
    End Sub

    ''' <summary>
    ''' The query thread's output is dropped once Working is False (the Stop click); output from the
    ''' UI thread (reverse DNS) is always appended. Me.Invoke blocks the worker until the UI thread
    ''' has appended the text.
    ''' </summary>
    Public Sub appendtxt(ByVal text As String)
        If Me.txtdisplayinfo.InvokeRequired Then
            If Working = False Then Exit Sub
            Dim d As New appendtxtCaller(AddressOf appendtxt)
            Me.Invoke(d, New Object() {text})
        Else
            Me.txtdisplayinfo.AppendText(text)
        End If
    End Sub
    ''' <summary>
    ''' Marshals a control text update to the UI thread and does nothing once Working is False. When
    ''' Last is True the update also clears Working; DoWork uses this on its final call to return
    ''' the button to its query state.
    ''' </summary>
    Public Sub settxtBxText(ByVal control As Control, ByVal text As String, Optional ByVal Last As Boolean = False)
        If Working = False Then Exit Sub

        If control.InvokeRequired Then
            Dim d As New settxtBxTextCaller(AddressOf settxtBxText)
            Me.Invoke(d, New Object() {control, text, Last})
        Else
            ' This second check runs on the UI thread and catches a Stop click that arrived while
            ' the marshalled call was waiting in the queue.
            If Working = False Then Exit Sub
            control.Text = text
            ' Working is cleared after the caption is written, so the next click on the button
            ' starts a new query rather than acting as Stop.
            If Last = True Then Working = False
        End If
    End Sub

    ''' <summary>
    ''' Worker body. It prints a banner, resolves the hostname, and lists its aliases and addresses.
    ''' It then runs the WHOIS queries chosen by optsetQuery, first for the hostname and then, if
    ''' the text differs, for the first resolved address. The early Exit Sub paths are taken only
    ''' when Working is already False, which happens when Stop has also reset the caption.
    ''' </summary>
    Public Sub DoWork()
        Try
            Dim CurServe, DisServe As GetServer

            appendtxt(vbCrLf & "************************************************************************" & vbCrLf & _
                      "******************************  NEW QUERY *************************" & vbCrLf & _
                      "************************************************************************" & vbCrLf)

            appendtxt(vbCrLf)

            ' The address box is cleared first and then filled with the first resolved address.
            ' The second WHOIS pass below compares that value against the hostname.
            settxtBxText(txtIpv4Address, "")
            If Working = False Then Exit Sub
            Try
                appendtxt("************************************************************************" & vbCrLf & _
                    "Query Results for: " & txtHostname.Text.ToString & vbCrLf & _
                    "************************************************************************" & vbCrLf)

                ' If the name cannot be resolved, GetHostEntry throws. The inner Catch then shows
                ' a message box from this worker thread, and execution falls through to the
                ' closing settxtBxText call.
                Dim GetHostEntry As IPHostEntry = Dns.GetHostEntry(txtHostname.Text) 'can get either an ip or a hostname

                appendtxt("Hostname(s): " & vbCrLf & GetHostEntry.HostName.ToString() & vbCrLf)

                For i = 0 To GetHostEntry.Aliases.Count - 1
                    appendtxt(GetHostEntry.Aliases(i).ToString() & vbCrLf)
                Next
                appendtxt(vbCrLf & "Address(es): " & vbCrLf)
                ' Only AddressList(0) reaches the box, so the second pass queries just the first
                ' address even when several are listed. An empty list throws here and ends in the
                ' inner Catch.
                settxtBxText(txtIpv4Address, GetHostEntry.AddressList(0).ToString, False)
                For i = 0 To GetHostEntry.AddressList.Count - 1
                    appendtxt(GetHostEntry.AddressList(i).ToString() & vbCrLf)
                Next

                ' Both sources are built before the mode check, even when the chosen mode uses
                ' just one of them.
                CurServe = getServerAddress(cmbNetWhoIsServer.SelectedItem.ToString)
                DisServe = getServerAddress(cmbDNSWhoisServer.SelectedItem.ToString)
                If Working = False Then Exit Sub
                ' CheckedIndex 0 queries both the network registry and the DNS source, 1 queries
                ' the network registry alone, and 2 queries the DNS source alone. QueryServer
                ' returns error text rather than throwing, so failures are appended like results.
                If optsetQuery.CheckedIndex = 0 Then
                    Dim res As String
                    res = QueryServer(txtHostname.Text, CurServe)
                    appendtxt(vbCrLf & res & vbCrLf)

                    res = QueryServer(txtHostname.Text, DisServe)
                    appendtxt(vbCrLf & res & vbCrLf)

                ElseIf optsetQuery.CheckedIndex = 1 Then
                    Dim res As String
                    res = QueryServer(txtHostname.Text, CurServe)
                    appendtxt(vbCrLf & res & vbCrLf)

                ElseIf optsetQuery.CheckedIndex = 2 Then
                    Dim res As String
                    res = QueryServer(txtHostname.Text, DisServe)
                    appendtxt(vbCrLf & res & vbCrLf)

                End If
                If Working = False Then Exit Sub
                If Not (txtHostname.Text = txtIpv4Address.Text) Then
                    appendtxt("************************************************************************" & vbCrLf & _
                        "Query Results for: " & txtIpv4Address.Text.ToString & vbCrLf & _
                        "************************************************************************" & vbCrLf)

                    If optsetQuery.CheckedIndex = 0 Then
                        Dim res As String
                        res = QueryServer(txtIpv4Address.Text, CurServe)
                        appendtxt(vbCrLf & res & vbCrLf)
                        ' For an address query, the Network Solutions domain page is swapped for
                        ' its IP results page. DisServe is a local structure copy, so the change
                        ' lasts only for this thread's run.
                        If DisServe.ServerAdd = "http://www.networksolutions.com/whois/registry-data.jsp?domain=" Then DisServe.ServerAdd = "http://www.networksolutions.com/whois/results.jsp?ip="
                        res = QueryServer(txtIpv4Address.Text, DisServe)
                        appendtxt(vbCrLf & res & vbCrLf)

                    ElseIf optsetQuery.CheckedIndex = 1 Then
                        Dim res As String
                        res = QueryServer(txtIpv4Address.Text, CurServe)
                        appendtxt(vbCrLf & res & vbCrLf)
                    ElseIf optsetQuery.CheckedIndex = 2 Then

                        If DisServe.ServerAdd = "http://www.networksolutions.com/whois/registry-data.jsp?domain=" Then DisServe.ServerAdd = "http://www.networksolutions.com/whois/results.jsp?ip="
                        Dim res As String
                        res = QueryServer(txtIpv4Address.Text, DisServe)
                        appendtxt(vbCrLf & res & vbCrLf)
                    End If
                    If Working = False Then Exit Sub
                End If

                If Working = False Then Exit Sub
            Catch ex As Exception
                ' This message box opens on the worker thread. The button the user picks does not
                ' change what happens next.
                MessageBox.Show("An error occured while performing a whois lookup, Please verify your HostName and try again.", "DNS Who Is", MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
            End Try


        Catch ex As Exception
            ' Failures outside the query block are logged instead of shown, and execution
            ' continues to the caption reset below.
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
        ' The final update restores the caption and, through Last = True, clears Working. If Stop
        ' was already clicked, settxtBxText returns at once, because the click has already done
        ' both.
        settxtBxText(btnAdressLkup, "WhoIs &Query", True)
    End Sub

    ''' <summary>
    ''' Returns a block made of the source's banner followed by the record text. For a URL source it
    ''' sends an HTTP GET to ServerAdd + Add and keeps the lines between the marker lines. For other
    ''' sources it points Whois1 at ServerAdd and returns its DomainInfo. A failure comes back as
    ''' "Error: ..." text, so callers do not need a Try.
    ''' </summary>
    Public Function QueryServer(ByVal Add As String, ByVal curServe As GetServer) As Object
        Try
            If curServe.IsURL Then
                Http1.Get(curServe.ServerAdd.ToString + Add.ToString)
                Dim URLs As String = Http1.TransferredData
                Dim URLarray() As String
                Dim result As String = ""

                ' Splits on CRLF if the page contains any, otherwise on LF, so pages with either
                ' line ending yield one entry per line.
                If URLs.ToString.Contains(vbCrLf) Then
                    URLarray = Split(URLs, vbCrLf)
                Else
                    URLarray = Split(URLs, vbLf)
                End If


                ' Lines strictly between the first line containing Locator1 and the next line
                ' containing Locator2 are kept. Example: with lines "<html>", "<pre>", "Domain:
                ' x", "</pre>", only "Domain: x" is kept. Locator2 is tested first, so if both
                ' markers sit on one line, nothing is kept.
                Dim flag As Boolean = False
                For i = 0 To URLarray.Length - 1
                    If URLarray(i).ToString.Contains(curServe.Locator2) Then Exit For
                    If flag Then result += URLarray(i).ToString + vbCrLf
                    If URLarray(i).ToString.Contains(curServe.Locator1) Then flag = True
                Next

                ' An empty slice is reported as text, so the caller appends a readable line in
                ' place of nothing.
                If result = "" Then result = "No Record Found"
                Return vbCrLf + curServe.DisplayName.ToString + vbCrLf + result

            Else
                ' Whois1 is a single form component, and its Server is reassigned on every call.
                ' The two queries in DoWork therefore run one after the other, each with its own
                ' server.
                Whois1.Server = curServe.ServerAdd
                Whois1.Query(Add)
                Return vbCrLf + curServe.DisplayName.ToString + vbCrLf + Whois1.DomainInfo.ToString

            End If
        Catch ex As Exception
            Return ("Error: " + ex.Message.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Maps a combo entry to a GetServer. Four built-in names get fixed banners, and Network
    ''' Solutions is the only URL source among them. Any other entry, such as a server the user
    ''' added, is treated as a WHOIS host name and uses its own text as the banner. Trim affects the
    ''' match only; Case Else stores ServerName as passed.
    ''' </summary>
    Public Function getServerAddress(ByVal ServerName As String) As GetServer
        Dim RIP As String = ""
        Dim svr As New GetServer
        Select Case (Trim(ServerName))
            Case "ARIN"
                svr.DisplayName = "************************************************************************" & vbCrLf & _
                     "American Registry for Internet Numbers (ARIN) WHOIS" & vbCrLf & _
                     "************************************************************************"

                svr.ServerAdd = "whois.arin.net"
                svr.IsURL = False

            Case "InterNIC"

                svr.DisplayName = "************************************************************************" & vbCrLf & _
                     "Internet Network Information Center (InterNIC) WHOIS" & vbCrLf & _
                     "************************************************************************"

                svr.ServerAdd = "whois.InterNIC.net"
                svr.IsURL = False

            Case "Network Solutions"

                svr.DisplayName = "************************************************************************" & vbCrLf & _
                     "Network Solutions WHOIS" & vbCrLf & _
                     "************************************************************************"
                ' The domain name is appended directly to this query string by QueryServer. DoWork
                ' swaps in an IP variant of the same page when it queries an address.
                svr.ServerAdd = "http://www.networksolutions.com/whois/registry-data.jsp?domain="
                svr.IsURL = True
                svr.Locator1 = "<pre"
                svr.Locator2 = "</pre>"

            Case "RIPE Regional Internet Registry for Europe"
                svr.DisplayName = "************************************************************************" & vbCrLf & _
                     "Regional Internet Registry for Europe (RIPE) WHOIS" & vbCrLf & _
                     "************************************************************************"

                ' IsURL keeps its default of False here, so RIPE goes through the Whois1 path like
                ' ARIN and InterNIC.
                svr.ServerAdd = "whois.ripe.net"
            Case Else
                svr.DisplayName = "************************************************************************" & vbCrLf & _
                    ServerName.ToString & vbCrLf & _
                    "************************************************************************"
                ' Example: an added entry whois.example.net becomes the Whois1 server, with IsURL
                ' False and no locators.
                svr.ServerAdd = ServerName

        End Select

        Return svr
    End Function
    ''' <summary>
    ''' Pings the address box text synchronously on the calling thread and writes the round-trip
    ''' time, status and replying address to lblPing. If any step throws, the exception is logged
    ''' and the label keeps its previous text.
    ''' </summary>
    Public Sub PingHost()
        Try

            Dim MyPing As New Ping
            Dim mypingr As PingReply = MyPing.Send(txtIpv4Address.Text)
            lblPing.Text = "Time (milliseconds): " & mypingr.RoundtripTime & "   Exact Status: " & mypingr.Status.ToString & "   Address Contacted: " & mypingr.Address.ToString
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    Public Sub HostCheck(ByVal hostname As String)
        Dim Host As String
        Try
            Dim MyPing As New Ping
            Dim lowercase As String = LCase(hostname)

            If lowercase.Contains("www.") Then
                Dim hostArray() As String
                hostArray = Split(lowercase, ".")
                Host = String.Join(".", hostArray, 1, hostArray.Length - 1)

            Else
                Host = lowercase
            End If

            ' Contains matches anywhere in the text. "my.company.org" contains ".com" inside
            ' ".company", so it stops here, unchanged.
            If Host.Contains(".com") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.EndsWith(".co") Then
                HostCheckout = Host + "m"
                Exit Sub

            ElseIf Host.EndsWith(".c") Then
                HostCheckout = Host + "om"
                Exit Sub

            ElseIf Host.Contains(".net") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.EndsWith(".ne") Then
                HostCheckout = Host + "t"
                Exit Sub

            ElseIf Host.EndsWith(".n") Then
                HostCheckout = Host + "et"
                Exit Sub

            ElseIf Host.Contains(".edu") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.EndsWith(".ed") Then
                HostCheckout = Host + "u"
                Exit Sub

            ElseIf Host.EndsWith(".e") Then
                HostCheckout = Host + "du"
                Exit Sub

            ElseIf Host.Contains(".org") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.EndsWith(".or") Then
                HostCheckout = Host + "g"
                Exit Sub

            ElseIf Host.EndsWith(".o") Then
                HostCheckout = Host + "rg"
                Exit Sub

            ElseIf Host.Contains(".co.uk") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.EndsWith(".co.u") Then
                HostCheckout = Host + "k"
                Exit Sub

            ElseIf Host.EndsWith(".co.") Then
                HostCheckout = Host + "uk"
                Exit Sub

            ElseIf Host.EndsWith(".co") Then
                HostCheckout = Host + ".uk"
                Exit Sub

            ElseIf Host.EndsWith(".c") Then
                HostCheckout = Host + "o.uk"
                Exit Sub

            ElseIf Host.Contains(".info") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.EndsWith(".inf") Then
                HostCheckout = Host + "o"
                Exit Sub

            ElseIf Host.EndsWith(".in") Then
                HostCheckout = Host + "fo"
                Exit Sub

            ElseIf Host.EndsWith(".i") Then
                HostCheckout = Host + "nfo"
                Exit Sub

            ElseIf Host.Contains(".us") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.EndsWith(".u") Then
                HostCheckout = Host + "s"
                Exit Sub

            ElseIf Host.Contains(".biz") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.EndsWith(".bi") Then
                HostCheckout = Host + "z"
                Exit Sub

            ElseIf Host.EndsWith(".b") Then
                HostCheckout = Host + "iz"
                Exit Sub

            ElseIf Host.Contains(".uk") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.EndsWith(".u") Then
                HostCheckout = Host + "k"
                Exit Sub

            ElseIf Host.Contains(".to") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.EndsWith(".t") Then
                HostCheckout = Host + "o"
                Exit Sub

            ElseIf Host.Contains(".ch") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".fr") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".jp") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".de") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".ru") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".it") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".mil") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".gov") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".au") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".cc") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".ca") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".coop") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".dk") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".be") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".at") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".as") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".az") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".bt") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".cn") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".ac") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".af") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".al") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".am") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".cx") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".cz") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".dz") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".ec") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".ee") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".eg") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".es") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".fo") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".ga") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".gf") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".gl") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".gr") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".gs") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".hk") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".il") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".in") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".io") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".is") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".kr") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".kz") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".li") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".lu") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".ly") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".mc") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".mm") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".ms") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".mx") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".nl") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".no") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".nu") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".nz") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".pl") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".pt") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".ro") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".se") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".sg") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".sh") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".sk") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".so") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".st") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".tc") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".tf") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".th") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".tj") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".tm") Then
                HostCheckout = Host
                Exit Sub

            ElseIf Host.Contains(".") Then
                Dim iFirst As Integer = -1, iLast As Integer = -1
                Try
                    iFirst = InStr(Host, ".", CompareMethod.Text)
                    iLast = InStr(iFirst, Host, ".", CompareMethod.Text)
                Catch ex As Exception
                End Try
                If iLast < 0 Then
                    Host = Host & ".com"
                    HostCheckout = Host
                    Exit Sub
                End If
                HostCheckout = Host
            Else
                ' Text without a dot is taken as a bare name: "example" becomes "example.com".
                Host = Host & ".com"
                HostCheckout = Host
                Exit Sub
            End If

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    ''' <summary>
    ''' Reverse lookup of the address box, run on the UI thread. It hands the address to Ipinfo1,
    ''' whose completion handler runs its own WHOIS flow, and it also resolves the address directly
    ''' with Dns.GetHostEntry, writing the name into txtHostname. Output goes through appendtxt,
    ''' which appends directly on the UI thread whatever the value of Working.
    ''' </summary>
    Private Sub btnHostLkUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHostLkUp.Click
        Try
            If txtIpv4Address.Text <> "" Then

                appendtxt(vbCrLf & "Attempting Reverse DNS..." & vbCrLf)

                ' InvokeThrough is set before HostAddress so that the events of Ipinfo1 handled
                ' below are delivered through this form.
                Ipinfo1.InvokeThrough = Me
                Ipinfo1.HostAddress = txtIpv4Address.Text

                Try
                    Dim GetHostEntry As IPHostEntry = Dns.GetHostEntry(txtIpv4Address.Text)

                    If GetHostEntry.HostName <> "" Then
                        txtHostname.Text = GetHostEntry.HostName
                        ' When the returned HostName equals the address text, no name was found.
                        ' That case is reported as "(No Record Found)", but txtHostname still
                        ' receives the address.
                        If txtIpv4Address.Text = GetHostEntry.HostName Then
                            appendtxt(vbCrLf & txtIpv4Address.Text & " >> " & GetHostEntry.HostName & vbCrLf & _
                                      "     (No Record Found)")
                        Else
                            appendtxt(vbCrLf & txtIpv4Address.Text & " >> " & GetHostEntry.HostName & vbCrLf)
                        End If

                    Else
                        appendtxt(vbCrLf & "Unable to resolve IP address to Host Name..." & vbCrLf)
                    End If

                Catch ehl As Exception
                    appendtxt(vbCrLf & "Unable to resolve IP address to Host Name..." & vbCrLf)
                    ' Leaves txtHostname as it was. When called from btnAddressLkUp_Click that is
                    ' an empty string, so the forward query is skipped.
                    Exit Sub
                End Try

            Else
                appendtxt(vbCrLf & "Please enter a valid host name or address..." & vbCrLf)
            End If

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    Public Sub UpdateListbox()
        Dim MatchIndex As Integer
        Try
            Dim i As Integer
            Dim ServerName As String
            Dim CurrentHost As String
            Dim InputHost As String
            Dim Result As String = ""
            Dim Run As Boolean = True
            If LstBxHosts.Items.Count = 0 Then
                ServerName = txtHostname.Text
                HostCheck(ServerName)
                ServerName = "www." + HostCheckout
                LstBxHosts.SelectedIndex = LstBxHosts.Items.Add(ServerName)
                Exit Sub
            End If

            For i = 0 To LstBxHosts.Items.Count - 1
                ServerName = LstBxHosts.Items(i).ToString
                HostCheck(ServerName)
                CurrentHost = HostCheckout
                InputHost = txtHostname.Text
                ' HostCheckout is overwritten by every call, so the entry's result must be copied
                ' into CurrentHost before the input is normalised again.
                HostCheck(InputHost)
                InputHost = HostCheckout
                If CurrentHost = InputHost Then
                    Run = False
                    MatchIndex = i
                Else
                    Result = "www." + InputHost
                End If
            Next

            If Run Then
                ' Selecting an item raises LstBxHosts_SelectedIndexChanged, which rewrites
                ' txtHostname with the item text and clears the address box.
                LstBxHosts.SelectedIndex = LstBxHosts.Items.Add(Result)
            ElseIf Not Run Then
                LstBxHosts.SelectedIndex = MatchIndex
            End If

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub Ipinfo1_OnRequestComplete(ByVal sender As Object, ByVal e As nsoftware.IPWorks.IpinfoRequestCompleteEventArgs) Handles Ipinfo1.OnRequestComplete
        Try
            Dim HostName As String = Ipinfo1.HostName
            Dim Hostap() As String = Split(HostName, ".")
            Dim hn As String = "www." & Hostap(Hostap.Length - 2) & "." & Hostap(Hostap.Length - 1)
            txtHostname.Text = hn
            ' HostCheck runs after UpdateListbox because UpdateListbox calls HostCheck many times
            ' and leaves HostCheckout holding its own last value.
            UpdateListbox()
            HostCheck(hn)

            PingHost()
            ' Unlike the threaded query, this flow replaces the results box text instead of
            ' appending to it.
            txtdisplayinfo.Text = ""
            txtdisplayinfo.Text = "Querying remote server..."
            Cursor.Current = Cursors.AppStarting
            Whois1.Query(HostCheckout)
            txtdisplayinfo.Text = Whois1.DomainInfo.ToString
            Cursor.Current = Cursors.Arrow
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Raised after btnGetInfo_Click assigns Ipinfo2.HostName. The address is written first because
    ''' IPv6Add and PingHost both read it from the address box.
    ''' </summary>
    Private Sub Ipinfo2_OnRequestComplete(ByVal sender As Object, ByVal e As nsoftware.IPWorks.IpinfoRequestCompleteEventArgs) Handles Ipinfo2.OnRequestComplete
        Try
            txtIpv4Address.Text = Ipinfo2.HostAddress
            IPv6Add()
            PingHost()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the selected history entry. It normalises the entry, starts forward resolution
    ''' through Ipinfo2, updates the list and runs a synchronous WHOIS query. A normalised host of 4
    ''' characters or fewer is rejected; for example, "x.to" stays "x.to" and is reported as
    ''' invalid.
    ''' </summary>
    Private Sub btnGetInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            txtHostname.Text = LstBxHosts.SelectedItem.ToString
            txtdisplayinfo.Text = ""
            txtIpv4Address.Text = ""
            HostCheck(txtHostname.Text)
            Ipinfo2.InvokeThrough = Me

            Ipinfo2.HostName = HostCheckout
            ' UpdateListbox overwrites HostCheckout, but its last HostCheck call is on the same
            ' txtHostname text, so the length check below sees the same value.
            UpdateListbox()
            txtdisplayinfo.Text = ""
            txtdisplayinfo.Text = "Querying remote server..."
            Cursor.Current = Cursors.AppStarting
            If HostCheckout.Count <= 4 Then
                txtdisplayinfo.Text = "Invalid Host Please Try Again."
            Else
                Whois1.Query(HostCheckout)
                txtdisplayinfo.Text = Whois1.DomainInfo.ToString
                Cursor.Current = Cursors.Arrow
            End If
            IPv6Add()


        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    'this sub sets all the button actions to the menu and main toolbar items
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' The keys match tool keys set on UltraToolbarsManager1. An unknown key does nothing.
            Select Case e.Tool.Key
                Case "Text File"
                    'save to text file
                    Dim sData As String
                    sData = ""
                    ' The saved text is the ping line, a blank line, then the results box.
                    ' StreamWriter creates the file or overwrites an existing one.
                    sData = sData & lblPing.Text & vbCrLf
                    sData = sData & vbCrLf
                    sData = sData & txtdisplayinfo.Text
                    SaveFileDialog1.FilterIndex = 0
                    SaveFileDialog1.RestoreDirectory = True
                    If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                        Dim objStreamWriter As New StreamWriter(SaveFileDialog1.FileName)
                        objStreamWriter.Write(sData)
                        objStreamWriter.Close()
                    End If
                Case "Print"
                    PrintTool()
                Case "Print Preview"
                    PrintPreviewTool()
                Case "Exit"
                    ' End stops the process without raising FormClosing, so the closing routine is
                    ' called explicitly first.
                    FormClosingCode()
                    End

                Case "7About"
                    About.Show()

                Case "Contents"
                    Try
                        ' The help file is opened by relative name through its file association. A
                        ' failure is swallowed, so the menu item then does nothing.
                        System.Diagnostics.Process.Start("garlavo.chm")
                    Catch ex As Exception
                    End Try

                Case "Submit Feedback"
                    SubmitFeedback()
            End Select
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    'this simple sub runs print dialog
    Private Sub PrintTool()
        Try
            ' Both print paths share the same document, so they render the same page from the
            ' current results text.
            PrintDialog1.Document = document
            If PrintDialog1.ShowDialog() = DialogResult.OK Then document.Print()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    'this simple sub runs print preview dialog
    Private Sub PrintPreviewTool()
        Try
            PrintPreviewDialog1.Document = document
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    'printing sub
    Private Sub document_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles document.PrintPage
        ' Renders one page: a border image down the left, a header rule, the title, the results
        ' text and a short label in the corner. HasMorePages is not set, so output ends after this
        ' page. The printed text is also written to Current.txt in the user's app-data print
        ' folder, replacing the previous copy.
        Try
            Dim Position As Integer
            Dim DisplayInfo As String
            Dim PrtStr As String

            If Not Directory.Exists(Application.UserAppDataPath & "\print\") Then
                Directory.CreateDirectory(Application.UserAppDataPath & "\print\")
            End If

            Dim fs As New FileStream(Application.UserAppDataPath & "\print\Current.txt", _
                                      FileMode.Create, FileAccess.ReadWrite)

            Dim m_streamWriter As New StreamWriter(fs)
            PrtStr = ""
            PrtStr = PrtStr & txtdisplayinfo.Text.ToString

            Position = InStr(PrtStr, "<<<")
            If Position = 0 Then
                DisplayInfo = PrtStr
            Else
                ' The text is cut just after the first "<<<" marker, which is kept. Example:
                ' "abc<<<def" gives Position 4, and Mid(1, 6) yields "abc<<<".
                DisplayInfo = Mid(PrtStr, 1, Position + 2)
            End If

            m_streamWriter.Write(DisplayInfo)
            m_streamWriter.Close()
            fs.Close()

            Dim Boarder As Image = My.Resources.PrintBoarder
            Dim Header As Image = My.Resources.PrintHeader
            Dim MainText As String = DisplayInfo
            Dim HText As String = "DNS Who Is Plus"
            Dim FText As String = "GARLAVO"
            Dim font0 As New Font("Arial", 10, FontStyle.Regular)
            Dim font1 As New Font("Arial", 14, FontStyle.Bold)

            ' Positions and sizes are in the printer Graphics' default units of hundredths of an
            ' inch, measured from the top-left corner of the page.
            e.Graphics.DrawImage(Boarder, 0, 0, 100, 1500)
            e.Graphics.DrawImage(Header, 120, 60, 600, 3)
            e.Graphics.DrawString(HText, font1, System.Drawing.Brushes.Black, 300, 0)
            e.Graphics.DrawString(MainText, font0, System.Drawing.Brushes.Black, 80, 80)
            e.Graphics.DrawString(FText, font0, System.Drawing.Brushes.Black, 0, 0)
            ' Fonts and images created for this page are disposed after drawing, since the handler
            ' runs again for every print or preview.
            font0.Dispose()
            font1.Dispose()
            Boarder.Dispose()
            Header.Dispose()

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Public Sub IPv6Add()
        Try
            Dim IPv6 As String
            Dim v4One As String
            Dim v4Two As String
            Dim IPv6Text As String

            Dim IPv4 As String = txtIpv4Address.Text
            Dim Ipv4Parts1 As Integer = InStr(1, IPv4, ".", CompareMethod.Text)

            ' The body runs when a dot appears after the first character. With fewer than three
            ' dots, a later InStr returns 0, Mid receives a negative length and throws, and the
            ' error is logged.
            If Ipv4Parts1 > 1 Then
                Dim Ipv4Parts2 As Integer = InStr(Ipv4Parts1 + 1, IPv4, ".", CompareMethod.Text)
                Dim Ipv4Parts3 As Integer = InStr(Ipv4Parts2 + 1, IPv4, ".", CompareMethod.Text)

                If Mid(IPv4, 1, Ipv4Parts1 - 1).ToString.Count < 1 Then
                    MsgBox("There is an Error, Please Check your IP Address!", MsgBoxStyle.Exclamation, "Error With IP Address")
                    Exit Sub
                End If
                If Mid(IPv4, Ipv4Parts1 + 1, Ipv4Parts2 - Ipv4Parts1 - 1).ToString.Count < 1 Then
                    MsgBox("There is an Error, Please Check your IP Address!", MsgBoxStyle.Exclamation, "Error With IP Address")
                    Exit Sub
                End If
                If Mid(IPv4, Ipv4Parts2 + 1, Ipv4Parts3 - Ipv4Parts2 - 1).ToString.Count < 1 Then
                    MsgBox("There is an Error, Please Check your IP Address!", MsgBoxStyle.Exclamation, "Error With IP Address")
                    Exit Sub
                End If
                ' The last part reads up to three characters after the third dot, so any longer
                ' remainder is ignored.
                If Mid(IPv4, Ipv4Parts3 + 1, 3).ToString.Count < 1 Then
                    MsgBox("There is an Error, Please Check your IP Address!", MsgBoxStyle.Exclamation, "Error With IP Address")
                    Exit Sub
                End If

                ' CInt throws on non-numeric text, which is logged. Values above 255 are not
                ' rejected here.
                Dim Ipv41 As Integer = CInt(Mid(IPv4, 1, Ipv4Parts1 - 1))
                Dim Ipv42 As Integer = CInt(Mid(IPv4, Ipv4Parts1 + 1, Ipv4Parts2 - Ipv4Parts1 - 1))
                Dim Ipv43 As Integer = CInt(Mid(IPv4, Ipv4Parts2 + 1, Ipv4Parts3 - Ipv4Parts2 - 1))
                Dim Ipv44 As Integer = CInt(Mid(IPv4, Ipv4Parts3 + 1, 3))


                ' Each octet is turned back into a string and multiplied by late binding, which
                ' converts the string to a number again. The factors are 2^24, 2^16 and 2^8.
                Dim NewThree As Long = Ipv41.ToString * 16777216
                Dim NewTwo As Long = Ipv42.ToString * 65536
                Dim NewOne As Long = Ipv43.ToString * 256
                Dim NewZero As Long = Ipv44.ToString
                Dim ConvDecToHex As Long = NewThree + NewTwo + NewOne + NewZero

                IPv6 = Hex(ConvDecToHex)
                v4One = Mid(IPv6, 1, 4)
                v4Two = Mid(IPv6, 5, 4)
                IPv6Text = v4One & ":" & v4Two
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    'does formclosing function
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Normal closing runs the same routine that the Exit tool calls before End.
        Try
            FormClosingCode()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub


    ''' <summary>
    ''' Clears both input boxes. There is no Handles clause, so this runs only if it is attached
    ''' elsewhere with AddHandler.
    ''' </summary>
    Private Sub txtIPv6Address_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            txtHostname.Text = ""
            txtIpv4Address.Text = ""
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    'Allow only numbers to be entered in the Ipv4 Address Inputbox
    Private Sub txtIpv4Address_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIpv4Address.KeyPress
        Try
            ' Enter starts a reverse lookup. The Select below still runs for Chr(13), and Case
            ' Else marks it handled again.
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                btnHostLkUp_Click(sender, e)
            End If
            ' The allowed keys cover dotted IPv4, hexadecimal IPv6 with colons, and "%" for an
            ' IPv6 zone suffix.
            Select Case e.KeyChar
                Case "0" To "9" ' allow Numbers
                Case "a" To "f" ' allow Lower Case Letters
                Case "A" To "F" ' allow Upper Case Letters
                Case ":" ' allow :
                Case "." ' allow .
                Case "%" ' allow %
                Case vbBack ' allow backspace
                Case Else : e.Handled = True ' dont allow anything else
            End Select
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    'Begin searching for IP address based on hostname.

    Private Sub txtHostname_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHostname.KeyPress
        Try
            ' Enter behaves exactly like the query button, including acting as Stop while a query
            ' is running.
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                btnAddressLkUp_Click(sender, e)
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub Ipinfo1_OnError(ByVal sender As Object, ByVal e As nsoftware.IPWorks.IpinfoErrorEventArgs) Handles Ipinfo1.OnError
        Try
            ' Reports a failed Ipinfo1 reverse lookup in the results box.
            appendtxt(vbCrLf & "Unable to perform reverse DNS..." & vbCrLf)

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub LstBxHosts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstBxHosts.SelectedIndexChanged
        Try
            ' UpdateListbox relies on this: selecting an entry copies it into txtHostname and
            ' clears the stale address. If the selection is cleared, SelectedItem is Nothing, and
            ' the resulting exception is logged.
            txtHostname.Text = LstBxHosts.SelectedItem.ToString
            txtIpv4Address.Text = ""
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub optsetipv_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optsetipv.ValueChanged
        Try
            ' The IPv4 choice is stored as is. The IPv6 choice is kept only when DetectIPv6.detect
            ' returns True; otherwise the option is switched back to 0, and if that raises this
            ' handler again, the nested call stores 0.
            If optsetipv.CheckedIndex = 0 Then
                My.Settings.Ipv = optsetipv.CheckedIndex
            ElseIf optsetipv.CheckedIndex = 1 Then
                My.Settings.Ipv = optsetipv.CheckedIndex
                If DetectIPv6.detect Then
                    My.Settings.Ipv = optsetipv.CheckedIndex
                Else
                    optsetipv.CheckedIndex = 0
                End If
            End If
            My.Settings.Save()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub txtIpv4Address_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIpv4Address.ValueChanged
        ' The mask is reapplied on every value change. IPv4 mode uses four numeric sections
        ' limited to 0–255, and IPv6 mode switches to free text with no mask.
        If optsetipv.CheckedIndex = 0 Then
            txtIpv4Address.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.UseSpecifiedMask
            txtIpv4Address.InputMask = "nnn\.nnn\.nnn\.nnn"
            Dim Section As Infragistics.Win.UltraWinMaskedEdit.NumberSection
            For Each Masked As Infragistics.Win.UltraWinMaskedEdit.SectionBase In txtIpv4Address.Sections
                Application.DoEvents()
                Section = TryCast(Masked, Infragistics.Win.UltraWinMaskedEdit.NumberSection)
                If Section IsNot Nothing Then
                    Section.MaxValue = 255
                    Section.MinValue = 0
                End If
            Next Masked
        ElseIf optsetipv.CheckedIndex = 1 Then
            txtIpv4Address.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.String
            txtIpv4Address.InputMask = ""
        End If
    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        populateComboBoxes()
    End Sub

    ''' <summary>
    ''' Fills both server combos with the built-in entries, a separator and the "Add Whois
    ''' Server..." entry. Servers the user added are then appended after that entry from the
    ''' comma-separated settings AdditionalServers and AdditionalServers22. Blank pieces are
    ''' skipped, so a trailing comma adds nothing: "a.net,b.net," gives two entries.
    ''' </summary>
    Public Sub populateComboBoxes()
        cmbNetWhoIsServer.Items.Clear()
        cmbDNSWhoisServer.Items.Clear()
        cmbNetWhoIsServer.Items.Add("ARIN")
        cmbNetWhoIsServer.Items.Add("InterNIC")
        cmbNetWhoIsServer.Items.Add("RIPE Regional Internet Registry for Europe")
        cmbNetWhoIsServer.Items.Add("---------------------")
        cmbNetWhoIsServer.Items.Add("Add Whois Server...")
        cmbDNSWhoisServer.Items.Add("Network Solutions")
        cmbDNSWhoisServer.Items.Add("---------------------")
        cmbDNSWhoisServer.Items.Add("Add Whois Server...")
        ' Index 1 is InterNIC and index 0 is Network Solutions. Setting SelectedIndex raises the
        ' combos' ValueChanged handlers.
        cmbNetWhoIsServer.SelectedIndex = 1
        cmbDNSWhoisServer.SelectedIndex = 0
        'populates the rest of the servers
        'NIC WhoIs Server
        Dim ex() As String = Split(My.Settings.AdditionalServers, ",")
        For ja = 0 To ex.Length - 1
            If Trim(ex(ja).ToString) = "" Then 'do nothing
            Else
                cmbNetWhoIsServer.Items.Add(Trim(ex(ja).ToString))
            End If
        Next ja
        'DNS WhoIs Server
        ex = Split(My.Settings.AdditionalServers22, ",")
        For ja = 0 To ex.Length - 1
            If Trim(ex(ja).ToString) = "" Then 'do nothing
            Else
                cmbDNSWhoisServer.Items.Add(Trim(ex(ja).ToString))
            End If
        Next ja
    End Sub

    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Confirms, then clears the three text boxes. The history list and the stored servers are left
    ''' unchanged.
    ''' </summary>
    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        'Clear All Data
        If MessageBox.Show("Are you sure you wish to clear all data?", "Clear All", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            txtHostname.Text = ""
            txtIpv4Address.Text = ""
            txtdisplayinfo.Text = ""
        End If
    End Sub

    'hace que el textbox "txtdisplayinfo" vaya siempre hasta abajo para ver los nuevos resultados.
    Private Sub txtdisplayinfo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Handle.ToInt32 matches the Integer handle parameter of the ANSI declaration below.
        ' lParam is 0 because EM_SCROLL takes its command in wParam.
        SendMessage(txtdisplayinfo.Handle.ToInt32, EM_SCROLL, SB_BOTTOM, 0)
    End Sub
    'end funciones para hace que el textbox "txtdisplayinfo" vaya siempre hasta abajo para ver los nuevos resultados.
    'API llama para el scroll del "txtdisplayinfo" textbox
    Private Declare Ansi Function SendMessage Lib "user32.dll" Alias "SendMessageA" (ByVal winHandle As Integer, ByVal wMsg As Integer, _
            ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    'end API llama para el scroll del "txtdisplayinfo" textbox.

    Private Sub cmbNetWhoIsServer_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNetWhoIsServer.ValueChanged
        ' Handles three cases. The add entry prompts for a server: a case-insensitive duplicate is
        ' simply selected, otherwise the add entry is replaced by the new name, re-added after it,
        ' and the name is appended to AdditionalServers with a trailing comma. The separator moves
        ' the selection up one. Any other entry shows the delete button if it is user-added.
        ' Exceptions are ignored.
        Try
            btnDeletRIR.Visible = False
            If cmbNetWhoIsServer.SelectedItem.ToString = "Add Whois Server..." Then
                Dim ServerAdd As String = InputBox("Please enter the addres of the whois server." & vbCrLf & _
                                                                  "Example: whois.arin.net", _
                                                               "Add WhoIs Server")
                ' A cancelled or blank prompt returns here, leaving the add entry selected.
                If Trim(ServerAdd) = "" Then Exit Sub

                For i = 0 To cmbNetWhoIsServer.Items.Count - 1
                    If LCase(cmbNetWhoIsServer.Items(i).ToString) = LCase(Trim(ServerAdd)) Then
                        cmbNetWhoIsServer.SelectedIndex = i
                        Exit Sub
                    End If
                Next i

                ' Example: with the add entry at index 4 and one stored server after it, removing
                ' index 4 and adding the new name and the add entry gives 7 items. Count - 2 = 5
                ' then selects the new name. This change raises the handler again, and the nested
                ' run takes the Else branch.
                cmbNetWhoIsServer.Items.RemoveAt(cmbNetWhoIsServer.SelectedIndex)
                cmbNetWhoIsServer.Items.Add(Trim(ServerAdd))
                cmbNetWhoIsServer.Items.Add("Add Whois Server...")
                cmbNetWhoIsServer.SelectedIndex = cmbNetWhoIsServer.Items.Count - 2
                My.Settings.AdditionalServers += Trim(ServerAdd) + ","
                My.Settings.Save()
            ElseIf cmbNetWhoIsServer.SelectedItem.ToString = "---------------------" Then
                ' From the separator at index 3 the selection moves to index 2, the last built-in
                ' server, and the nested ValueChanged handles that entry.
                cmbNetWhoIsServer.SelectedIndex -= 1
            Else
                If Not IsOriginal(cmbNetWhoIsServer.SelectedItem.ToString) Then btnDeletRIR.Visible = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the network combo, for AdditionalServers22. Here the separator sits at index 1,
    ''' so stepping back selects Network Solutions. This handler has no Try, and it returns early
    ''' when nothing is selected.
    ''' </summary>
    Private Sub cmbDNSWhoisServer_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDNSWhoisServer.ValueChanged
        btnDeletDNS.Visible = False
        If cmbDNSWhoisServer.SelectedItem Is Nothing Then Exit Sub
        If cmbDNSWhoisServer.SelectedItem.ToString = "Add Whois Server..." Then

            Dim ServerAdd As String = InputBox("Please enter the address of the whois server." & vbCrLf & _
                                                              "Example: whois.arin.net", _
                                                           "Add WhoIs Server")
            If Trim(ServerAdd) = "" Then Exit Sub

            For i = 0 To cmbDNSWhoisServer.Items.Count - 1
                If LCase(cmbDNSWhoisServer.Items(i).ToString) = LCase(Trim(ServerAdd)) Then
                    cmbDNSWhoisServer.SelectedIndex = i
                    Exit Sub
                End If
            Next

            cmbDNSWhoisServer.Items.RemoveAt(cmbDNSWhoisServer.SelectedIndex)
            cmbDNSWhoisServer.Items.Add(Trim(ServerAdd))
            cmbDNSWhoisServer.Items.Add("Add Whois Server...")
            cmbDNSWhoisServer.SelectedIndex = cmbDNSWhoisServer.Items.Count - 2


            My.Settings.AdditionalServers22 += Trim(ServerAdd) + ","
            My.Settings.Save()

        ElseIf cmbDNSWhoisServer.SelectedItem.ToString = "---------------------" Then
            cmbDNSWhoisServer.SelectedIndex -= 1
        Else
            If Not IsOriginal(cmbDNSWhoisServer.SelectedItem.ToString) Then btnDeletDNS.Visible = True
        End If

    End Sub
    'this function returns true if the string passes to it is one of the default records in both dnswhois and netwhois combo boxes
    'if not then returns false
    Public Function IsOriginal(ByVal value As String) As Boolean
        ' The separator text is not listed here. Both ValueChanged handlers move the selection off
        ' the separator before this check is reached.
        Dim va As String = value
        Select Case va
            Case "ARIN"
                Return True
            Case "InterNIC"
                Return True
            Case "RIPE Regional Internet Registry for Europe"
                Return True
            Case "Add Whois Server..."
                Return True
            Case "Network Solutions"
                Return True
            Case Else : Return False

        End Select
    End Function

    Private Sub btnDeletRIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeletRIR.Click
        ' Rebuilds AdditionalServers without the entries whose trimmed text equals the selection,
        ' using an exact, case-sensitive match. Blank pieces are kept as extra commas, which
        ' populateComboBoxes skips. Example: "a,b," with "a" removed becomes "b,,". The combo item
        ' is then removed and InterNIC is reselected.
        If Not IsOriginal(cmbNetWhoIsServer.SelectedItem.ToString) Then
            If MessageBox.Show("Are you sure want to remove " + cmbNetWhoIsServer.SelectedItem.ToString + "?", "Delete WhoIs Server", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                'do code for deleting.
                'first delete from setting storage file
                Dim ex() As String = Split(My.Settings.AdditionalServers, ",")
                Dim newString As String = ""
                For ja = 0 To ex.Length - 1
                    If Not Trim(ex(ja).ToString) = cmbNetWhoIsServer.SelectedItem.ToString Then
                        newString += Trim(ex(ja).ToString) + ","
                    End If
                Next ja
                My.Settings.AdditionalServers = newString
                My.Settings.Save()
                'delete from combobox
                cmbNetWhoIsServer.Items.RemoveAt(cmbNetWhoIsServer.SelectedIndex)
                'move the selected index back to the default server
                cmbNetWhoIsServer.SelectedIndex = 1
            End If
        End If
    End Sub

    Private Sub btnDeletDNS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeletDNS.Click
        ' Same removal for the DNS list in AdditionalServers22, after which Network Solutions at
        ' index 0 is reselected.
        If Not IsOriginal(cmbDNSWhoisServer.SelectedItem.ToString) Then
            If MessageBox.Show("Are you sure want to remove " + cmbDNSWhoisServer.SelectedItem.ToString + "?", "Delete WhoIs Server", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                'do code for deleting.
                'first delete from setting storage file
                Dim ex() As String = Split(My.Settings.AdditionalServers22, ",")
                Dim newString As String = ""
                For ja = 0 To ex.Length - 1
                    If Not Trim(ex(ja).ToString) = cmbDNSWhoisServer.SelectedItem.ToString Then
                        newString += Trim(ex(ja).ToString) + ","
                    End If
                Next ja
                My.Settings.AdditionalServers22 = newString
                My.Settings.Save()
                'delete from combobox
                cmbDNSWhoisServer.Items.RemoveAt(cmbDNSWhoisServer.SelectedIndex)
                'move the selected index back to netwk sol
                cmbDNSWhoisServer.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        'copy to clipboard
        Clipboard.Clear()
        ' Clipboard.SetText rejects an empty string, so nothing is copied when there are no results.
        If txtdisplayinfo.Text = "" Then Exit Sub
        Clipboard.SetText(txtdisplayinfo.Text)
        MessageBox.Show("Query results successfully copied to clipboard.", "Query Results Copied", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub txtdisplayinfo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdisplayinfo.KeyPress

    End Sub

    Private Sub optsetQuery_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optsetQuery.ValueChanged
        ' Only enabled states change here. DoWork reads CheckedIndex itself to decide which
        ' servers to query.
        Select Case optsetQuery.CheckedIndex
            Case 0 'both servers enabled
                cmbNetWhoIsServer.Enabled = True
                lblrirs.Enabled = True
                cmbDNSWhoisServer.Enabled = True
                lbldns.Enabled = True
            Case 1 'Rir server enable only, disable other. 
                cmbNetWhoIsServer.Enabled = True
                lblrirs.Enabled = True
                cmbDNSWhoisServer.Enabled = False
                lbldns.Enabled = False
            Case 2 ' DNS server enable only, disable other.
                cmbNetWhoIsServer.Enabled = False
                lblrirs.Enabled = False
                cmbDNSWhoisServer.Enabled = True
                lbldns.Enabled = True
        End Select
    End Sub

End Class
