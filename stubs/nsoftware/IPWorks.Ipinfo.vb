' Stand-in for nsoftware.IPWorks.Ipinfo: host name and address lookups through the system resolver
' (System.Net.Dns), MAC addresses from the machine's ARP table (/proc/net/arp), and the local
' adapters from System.Net.NetworkInformation, with Linux's /proc and dhclient lease files for what
' that leaves empty. Windows-only values (WINS) have no Linux source and stay empty.
Imports System.IO
Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.Text.RegularExpressions

Namespace nsoftware.IPWorks

    Public Class IpinfoRequestCompleteEventArgs
        Inherits EventArgs
    End Class

    Public Class IpinfoErrorEventArgs
        Inherits EventArgs
    End Class

    Public Class Ipinfo
        Inherits Component

        Public Delegate Sub OnRequestCompleteHandler(ByVal sender As Object, ByVal e As IpinfoRequestCompleteEventArgs)
        Public Delegate Sub OnErrorHandler(ByVal sender As Object, ByVal e As IpinfoErrorEventArgs)
        ''' <summary>Raised when a lookup started by setting HostName or HostAddress has its answer.</summary>
        Public Event OnRequestComplete As OnRequestCompleteHandler
        ''' <summary>Raised when such a lookup fails.</summary>
        Public Event OnError As OnErrorHandler

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property About As String = ""
        ''' <summary>The control whose thread raises the events (as the parts' forms set it).</summary>
        Public Property InvokeThrough As ISynchronizeInvoke

        Private _hostAddress As String = ""
        Private _hostName As String = ""

        ''' <summary>Setting it starts a reverse lookup: HostName is filled, then OnRequestComplete is raised.</summary>
        Public Property HostAddress As String
            Get
                Return _hostAddress
            End Get
            Set(ByVal value As String)
                _hostAddress = value
                Lookup(value, True)
            End Set
        End Property

        ''' <summary>Setting it starts a forward lookup: HostAddress is filled, then OnRequestComplete is raised.</summary>
        Public Property HostName As String
            Get
                Return _hostName
            End Get
            Set(ByVal value As String)
                _hostName = value
                Lookup(value, False)
            End Set
        End Property

        Private Sub Lookup(ByVal query As String, ByVal reverse As Boolean)
            Dim t As New Threading.Thread(
                Sub()
                    Dim ok As Boolean = True
                    Try
                        If reverse Then
                            _hostName = System.Net.Dns.GetHostEntry(IPAddress.Parse(query)).HostName
                        Else
                            _hostAddress = ResolveName(query)
                        End If
                    Catch
                        ok = False
                    End Try
                    Raise(ok)
                End Sub)
            t.IsBackground = True
            t.Start()
        End Sub

        Private Sub Raise(ByVal ok As Boolean)
            Dim fire As Action = Sub()
                                     If ok Then
                                         RaiseEvent OnRequestComplete(Me, New IpinfoRequestCompleteEventArgs())
                                     Else
                                         RaiseEvent OnError(Me, New IpinfoErrorEventArgs())
                                     End If
                                 End Sub
            Dim target As ISynchronizeInvoke = InvokeThrough
            Try
                If target IsNot Nothing AndAlso target.InvokeRequired Then
                    target.BeginInvoke(fire, Nothing)
                Else
                    fire()
                End If
            Catch ex As InvalidOperationException
                ' The control's window is gone: nobody is left to tell.
            End Try
        End Sub

        ''' <summary>The first address of a host name (IPv4 preferred), looked up at once.</summary>
        Public Function ResolveName(ByVal name As String) As String
            Dim addresses As IPAddress() = System.Net.Dns.GetHostAddresses(name)
            Dim v4 = addresses.FirstOrDefault(Function(a) a.AddressFamily = AddressFamily.InterNetwork)
            Return If(v4, addresses(0)).ToString()
        End Function

        ''' <summary>The hardware address of a host on the local link, from the ARP table (or a local adapter's own).</summary>
        Public Function GetMAC(ByVal address As String) As String
            If File.Exists("/proc/net/arp") Then
                For Each line In File.ReadAllLines("/proc/net/arp").Skip(1)
                    Dim f = line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                    If f.Length >= 4 AndAlso f(0) = address AndAlso f(3) <> "00:00:00:00:00:00" Then Return f(3).Replace(":", "-").ToUpperInvariant()
                Next
            End If
            For Each nic In NetworkInterface.GetAllNetworkInterfaces()
                If nic.GetIPProperties().UnicastAddresses.Any(Function(u) u.Address.ToString() = address) Then
                    Dim mac = FormatMac(nic)
                    If mac.Trim("0"c, "-"c) <> "" Then Return mac
                End If
            Next
            Throw New IPWorksException(1, "No hardware address known for " & address & ".")
        End Function

        ''' <summary>Clears the lookup values and reads the adapters afresh.</summary>
        Public Sub Reset()
            _hostAddress = ""
            _hostName = ""
            _adapters = Nothing
            AdapterIndex = 0
        End Sub

        ' ---- Adapters: the machine's network interfaces, in the order the system lists them. ----
        Private _adapters As NetworkInterface()
        Private ReadOnly Property Adapters As NetworkInterface()
            Get
                If _adapters Is Nothing Then _adapters = NetworkInterface.GetAllNetworkInterfaces()
                Return _adapters
            End Get
        End Property

        Public ReadOnly Property AdapterCount As Integer
            Get
                Return Adapters.Length
            End Get
        End Property

        Public Property AdapterIndex As Integer

        Private ReadOnly Property Adapter As NetworkInterface
            Get
                Return Adapters(AdapterIndex)
            End Get
        End Property

        Private ReadOnly Property Props As IPInterfaceProperties
            Get
                Return Adapter.GetIPProperties()
            End Get
        End Property

        Private ReadOnly Property IPv4 As UnicastIPAddressInformation
            Get
                Return Props.UnicastAddresses.FirstOrDefault(Function(u) u.Address.AddressFamily = AddressFamily.InterNetwork)
            End Get
        End Property

        Public ReadOnly Property AdapterDescription As String
            Get
                Return Adapter.Description
            End Get
        End Property

        Public ReadOnly Property AdapterIPAddress As String
            Get
                Return If(IPv4 Is Nothing, "", IPv4.Address.ToString())
            End Get
        End Property

        Public ReadOnly Property AdapterSubnetMask As String
            Get
                If IPv4 Is Nothing Then Return ""
                If IPv4.IPv4Mask IsNot Nothing AndAlso IPv4.IPv4Mask.ToString() <> "0.0.0.0" Then Return IPv4.IPv4Mask.ToString()
                ' Mono leaves the mask empty: it comes from the prefix length that `ip` reports.
                Dim m = Regex.Match(Run("ip", "-4 -o addr show dev " & Adapter.Name), "inet [\d.]+/(\d+)")
                If Not m.Success Then Return ""
                Dim bits As Integer = CInt(m.Groups(1).Value)
                Dim mask As UInteger = If(bits = 0, 0UI, UInteger.MaxValue << (32 - bits))
                Return New IPAddress(BitConverter.GetBytes(mask).Reverse().ToArray()).ToString()
            End Get
        End Property

        Public ReadOnly Property AdapterGateway As String
            Get
                Dim g = Props.GatewayAddresses.FirstOrDefault(Function(a) a.Address.AddressFamily = AddressFamily.InterNetwork)
                Return If(g Is Nothing, "", g.Address.ToString())
            End Get
        End Property

        Public ReadOnly Property AdapterPhysicalAddress As String
            Get
                Return FormatMac(Adapter)
            End Get
        End Property

        Private Shared Function FormatMac(ByVal nic As NetworkInterface) As String
            Return String.Join("-", nic.GetPhysicalAddress().GetAddressBytes().Select(Function(b) b.ToString("X2")))
        End Function

        ''' <summary>The DNS servers, separated by spaces.</summary>
        Public ReadOnly Property AdapterDNSServers As String
            Get
                Return String.Join(" ", Props.DnsAddresses.Select(Function(a) a.ToString()))
            End Get
        End Property

        Public ReadOnly Property AdapterDHCPServer As String
            Get
                Dim s = Props.DhcpServerAddresses.FirstOrDefault()
                Return If(s IsNot Nothing, s.ToString(), LeaseValue("option dhcp-server-identifier"))
            End Get
        End Property

        Public ReadOnly Property AdapterPrimaryWINSServer As String
            Get
                Return ""
            End Get
        End Property

        Public ReadOnly Property AdapterSecondaryWINSServer As String
            Get
                Return ""
            End Get
        End Property

        ''' <summary>When the current lease began: its renew time less half its lease time ("" without a lease).</summary>
        Public ReadOnly Property AdapterLeaseObtained As String
            Get
                Dim expires = LeaseDate("expire")
                Dim seconds = LeaseValue("option dhcp-lease-time")
                If expires Is Nothing OrElse seconds = "" Then Return ""
                Return expires.Value.AddSeconds(-CDbl(seconds)).ToLocalTime().ToString()
            End Get
        End Property

        Public ReadOnly Property AdapterLeaseExpires As String
            Get
                Dim expires = LeaseDate("expire")
                Return If(expires Is Nothing, "", expires.Value.ToLocalTime().ToString())
            End Get
        End Property

        ''' <summary>IP forwarding, as the kernel has it.</summary>
        Public ReadOnly Property RoutingEnabled As Boolean
            Get
                Return ProcFlag("/proc/sys/net/ipv4/ip_forward")
            End Get
        End Property

        Public ReadOnly Property DNSEnabled As Boolean
            Get
                Return Props.IsDnsEnabled
            End Get
        End Property

        Public ReadOnly Property ARPProxy As Boolean
            Get
                Return ProcFlag("/proc/sys/net/ipv4/conf/" & Adapter.Name & "/proxy_arp")
            End Get
        End Property

        Private Shared Function ProcFlag(ByVal path As String) As Boolean
            Return File.Exists(path) AndAlso File.ReadAllText(path).Trim() = "1"
        End Function

        ' The last lease dhclient holds for the adapter (dhclient's default lease file for it).
        Private Function LeaseValue(ByVal key As String) As String
            Dim path = "/var/lib/dhcp/dhclient." & Adapter.Name & ".leases"
            If Not File.Exists(path) Then Return ""
            Dim text = File.ReadAllText(path)
            Dim last = text.LastIndexOf("lease {", StringComparison.Ordinal)
            If last < 0 Then Return ""
            Dim m = Regex.Match(text.Substring(last), Regex.Escape(key) & " ([^;]+);")
            Return If(m.Success, m.Groups(1).Value.Trim(), "")
        End Function

        Private Function LeaseDate(ByVal key As String) As DateTime?
            ' dhclient writes "expire 4 2026/12/15 03:00:00;" in UTC.
            Dim m = Regex.Match(LeaseValue(key), "(\d{4}/\d{2}/\d{2} \d{2}:\d{2}:\d{2})")
            If Not m.Success Then Return Nothing
            Return DateTime.SpecifyKind(DateTime.ParseExact(m.Groups(1).Value, "yyyy/MM/dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture), DateTimeKind.Utc)
        End Function

        Private Shared Function Run(ByVal file As String, ByVal args As String) As String
            Try
                Dim p = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo(file, args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim output = p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                Return output
            Catch
                Return ""
            End Try
        End Function
    End Class

End Namespace
