' Stand-in for nsoftware.IPWorks.Traceroute: traces the route to a host with real ICMP echo requests
' whose TTL grows by one per hop (a raw socket, so it needs root as the system's ping does); each
' router that drops the packet answers "time exceeded" and is reported as a hop, the destination's
' echo reply ends the trace. IPv4 only.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Namespace nsoftware.IPWorks

    Public Class TracerouteHopEventArgs
        Inherits EventArgs
        Public Sub New(ByVal hopNumber As Integer, ByVal hostAddress As String, ByVal duration As Integer)
            Me.HopNumber = hopNumber
            Me.HostAddress = hostAddress
            Me.Duration = duration
        End Sub
        Public ReadOnly Property HopNumber As Integer
        ''' <summary>The address that answered at this hop; empty when none did within the timeout.</summary>
        Public ReadOnly Property HostAddress As String
        ''' <summary>Round trip in milliseconds.</summary>
        Public ReadOnly Property Duration As Integer
    End Class

    Public Class Traceroute
        Inherits Component

        Private Const MaxHops As Integer = 30
        Private Const HopTimeoutMs As Integer = 3000
        Private Shared _sequence As Integer

        Public Event OnHop(ByVal sender As Object, ByVal e As TracerouteHopEventArgs)

        Public Sub New()
        End Sub

        ''' <summary>True when no trace is running.</summary>
        Public ReadOnly Property Idle As Boolean = True

        Private _interrupted As Boolean

        ''' <summary>Ends a running trace after the hop in flight.</summary>
        Public Sub Interrupt()
            _interrupted = True
        End Sub

        ''' <summary>Traces hop by hop to the host, raising OnHop for each; returns when the host answers, MaxHops is passed or Interrupt is called.</summary>
        Public Sub TraceTo(ByVal host As String)
            Dim target As IPAddress = Nothing
            If host.Trim() = "" OrElse Not IPAddress.TryParse(host, target) Then
                Try
                    If host.Trim() <> "" Then target = System.Net.Dns.GetHostAddresses(host).FirstOrDefault(Function(a) a.AddressFamily = AddressFamily.InterNetwork)
                Catch ex As Exception
                End Try
                If target Is Nothing Then Throw New IPWorksException(11004, "System error: The requested name is valid, but no data of the requested type was found")
            End If
            _interrupted = False
            _Idle = False
            Try
                Using s As New Socket(AddressFamily.InterNetwork, SocketType.Raw, ProtocolType.Icmp)
                    For ttl As Integer = 1 To MaxHops
                        If _interrupted Then Exit For
                        Dim reached As Boolean
                        Dim watch = Diagnostics.Stopwatch.StartNew()
                        Dim from As String = Probe(s, target, ttl, reached)
                        RaiseEvent OnHop(Me, New TracerouteHopEventArgs(ttl, from, CInt(watch.ElapsedMilliseconds)))
                        If reached Then Exit For
                    Next
                End Using
            Finally
                _Idle = True
            End Try
        End Sub

        ' Sends one echo request with this TTL and waits for its answer: the echo reply of the target
        ' (reached) or a "time exceeded"/"unreachable" from a router quoting our request. Returns the
        ' answering address, or "" after the timeout.
        Private Function Probe(ByVal s As Socket, ByVal target As IPAddress, ByVal ttl As Integer, ByRef reached As Boolean) As String
            Dim id As Integer = (Diagnostics.Process.GetCurrentProcess().Id + Thread.CurrentThread.ManagedThreadId) And &HFFFF
            Dim seq As Integer = Interlocked.Increment(_sequence) And &HFFFF
            Dim packet(39) As Byte
            packet(0) = 8
            packet(4) = CByte(id >> 8) : packet(5) = CByte(id And &HFF)
            packet(6) = CByte(seq >> 8) : packet(7) = CByte(seq And &HFF)
            Dim sum As Integer = 0
            For i As Integer = 0 To packet.Length - 1 Step 2
                sum += (CInt(packet(i)) << 8) Or packet(i + 1)
            Next
            Do While (sum >> 16) <> 0
                sum = (sum And &HFFFF) + (sum >> 16)
            Loop
            sum = (Not sum) And &HFFFF
            packet(2) = CByte(sum >> 8) : packet(3) = CByte(sum And &HFF)
            s.Ttl = CShort(ttl)
            s.SendTo(packet, New IPEndPoint(target, 0))
            Dim deadline = DateTime.UtcNow.AddMilliseconds(HopTimeoutMs)
            Dim buffer(1499) As Byte
            Do
                Dim left = CInt((deadline - DateTime.UtcNow).TotalMilliseconds)
                If left <= 0 OrElse _interrupted Then Return ""
                If Not s.Poll(Math.Min(left, 100) * 1000, SelectMode.SelectRead) Then Continue Do
                Dim sender As EndPoint = New IPEndPoint(IPAddress.Any, 0)
                Dim n = s.ReceiveFrom(buffer, sender)
                Dim ihl = (buffer(0) And &HF) * 4
                If n < ihl + 8 Then Continue Do
                Dim type = buffer(ihl)
                Dim quoted As Integer = ihl
                If type = 11 OrElse type = 3 Then
                    ' The router quotes our IP header and the first 8 bytes of our request.
                    quoted = ihl + 8 + (buffer(ihl + 8) And &HF) * 4
                    If n < quoted + 8 OrElse buffer(quoted) <> 8 Then Continue Do
                ElseIf type <> 0 Then
                    Continue Do
                End If
                If ((CInt(buffer(quoted + 4)) << 8) Or buffer(quoted + 5)) <> id OrElse ((CInt(buffer(quoted + 6)) << 8) Or buffer(quoted + 7)) <> seq Then Continue Do
                reached = (type <> 11)
                Return CType(sender, IPEndPoint).Address.ToString()
            Loop
        End Function
    End Class

End Namespace
