' Stand-in for nsoftware.IPWorks.Dns: the DNS query component. Query sends a real query through the
' NuGet package DnsClient to DNSServer (the system's resolver when empty), fills Records with the
' answers and raises OnResponse (or OnError when no answer came) on a thread of its own, as the parts'
' handlers expect; Query returns once the handler is done, processing the caller's messages meanwhile.
' A reverse query (qtReverse) without a DNSServer asks the system's resolver (the hosts file first).
Imports System.Net
Imports System.Threading
Imports DnsClient
Imports DnsClient.Protocol

Namespace nsoftware.IPWorks

    Public Enum DnsQueryTypes
        qtAddress = 1
        qtAAAA = 28
        ''' <summary>The name of an address (PTR): Query takes the address itself.</summary>
        qtReverse = 12
    End Enum

    Public Class DnsResponseEventArgs
        Inherits EventArgs
        Public Sub New(ByVal domain As String, ByVal statusCode As Integer, ByVal description As String)
            Me.Domain = domain
            Me.StatusCode = statusCode
            Me.Description = description
        End Sub
        Public ReadOnly Property Domain As String
        ''' <summary>The DNS response code: 0 for an answer, 3 for a name that does not exist.</summary>
        Public ReadOnly Property StatusCode As Integer
        Public ReadOnly Property Description As String
    End Class

    Public Class DnsErrorEventArgs
        Inherits EventArgs
        Public Sub New(ByVal errorCode As Integer, ByVal description As String)
            Me.ErrorCode = errorCode
            Me.Description = description
        End Sub
        Public ReadOnly Property ErrorCode As Integer
        Public ReadOnly Property Description As String
    End Class

    ''' <summary>One answer record; FieldIndex selects the field that FieldName and FieldValue show.</summary>
    Public Class DNSRecord
        Private ReadOnly _names As String()
        Private ReadOnly _values As String()
        Friend Sub New(ByVal domain As String, ByVal names As String(), ByVal values As String())
            Me.Domain = domain
            _names = names
            _values = values
        End Sub
        Public ReadOnly Property Domain As String
        Public Property FieldIndex As Integer
        Public ReadOnly Property FieldCount As Integer
            Get
                Return _names.Length
            End Get
        End Property
        Public ReadOnly Property FieldName As String
            Get
                Return _names(FieldIndex)
            End Get
        End Property
        Public ReadOnly Property FieldValue As String
            Get
                Return _values(FieldIndex)
            End Get
        End Property
    End Class

    Public Class Dns
        Inherits Component

        Public Event OnResponse(ByVal sender As Object, ByVal e As DnsResponseEventArgs)
        Public Event OnError(ByVal sender As Object, ByVal e As DnsErrorEventArgs)

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property About As String = ""
        ''' <summary>The server asked (address or name, optionally with ":port"); empty uses the system's resolver.</summary>
        Public Property DNSServer As String = ""
        ''' <summary>Seconds to wait for an answer.</summary>
        Public Property Timeout As Integer = 60
        Public Property QueryType As DnsQueryTypes = DnsQueryTypes.qtAddress
        Public ReadOnly Property Records As New List(Of DNSRecord)
        ''' <summary>False while a query runs.</summary>
        Public ReadOnly Property Idle As Boolean = True
        Private _interrupted As Boolean

        ''' <summary>Ends a running query: Query returns at once and its answer raises no event.</summary>
        Public Sub Interrupt()
            _interrupted = True
        End Sub

        ''' <summary>Asks for the records of a domain; returns when OnResponse or OnError has been handled.</summary>
        Public Sub Query(ByVal domain As String)
            Dim done As New ManualResetEvent(False)
            _interrupted = False
            _Idle = False
            Dim worker As New Thread(Sub()
                                         Try
                                             Run(domain)
                                         Finally
                                             done.Set()
                                         End Try
                                     End Sub)
            worker.IsBackground = True
            worker.Start()
            Do Until done.WaitOne(5) OrElse _interrupted
                System.Windows.Forms.Application.DoEvents()
            Loop
            _Idle = True
        End Sub

        ''' <summary>Lets the caller's pending messages (and so the events' calls to it) be handled.</summary>
        Public Sub DoEvents()
            System.Windows.Forms.Application.DoEvents()
        End Sub

        Private Sub Run(ByVal domain As String)
            Dim response As IDnsQueryResponse
            If QueryType = DnsQueryTypes.qtReverse AndAlso DNSServer = "" Then
                ' The system's resolver: the hosts file, then its DNS servers.
                Dim name As String = Nothing
                Try
                    name = System.Net.Dns.GetHostEntry(IPAddress.Parse(domain)).HostName
                Catch ex As Exception
                End Try
                Records.Clear()
                If name IsNot Nothing AndAlso name <> domain Then Records.Add(New DNSRecord(domain, {"DomainName"}, {name}))
                If Not _interrupted Then RaiseEvent OnResponse(Me, New DnsResponseEventArgs(domain, If(Records.Count > 0, 0, 3), If(Records.Count > 0, "OK", "NXDomain")))
                Return
            End If
            Try
                Dim options As LookupClientOptions = If(DNSServer = "", New LookupClientOptions(), New LookupClientOptions(ServerEndPoint()))
                options.Timeout = TimeSpan.FromSeconds(Math.Max(1, Timeout))
                options.Retries = 0
                options.UseCache = False
                options.ThrowDnsErrors = False
                options.ContinueOnDnsError = False
                If QueryType = DnsQueryTypes.qtReverse Then
                    response = New LookupClient(options).QueryReverse(IPAddress.Parse(domain))
                Else
                    response = New LookupClient(options).Query(domain, CType(QueryType, DnsClient.QueryType))
                End If
            Catch ex As Exception
                Records.Clear()
                RaiseEvent OnError(Me, New DnsErrorEventArgs(301, ex.Message))
                Return
            End Try
            Records.Clear()
            For Each r As DnsResourceRecord In response.Answers
                If TypeOf r Is ARecord Then
                    Records.Add(New DNSRecord(r.DomainName.Value.TrimEnd("."c), {"Address"}, {CType(r, ARecord).Address.ToString()}))
                ElseIf TypeOf r Is AaaaRecord Then
                    Records.Add(New DNSRecord(r.DomainName.Value.TrimEnd("."c), {"Address"}, {CType(r, AaaaRecord).Address.ToString()}))
                ElseIf TypeOf r Is PtrRecord Then
                    Records.Add(New DNSRecord(r.DomainName.Value.TrimEnd("."c), {"DomainName"}, {CType(r, PtrRecord).PtrDomainName.Value.TrimEnd("."c)}))
                End If
            Next
            Dim code As Integer = CInt(response.Header.ResponseCode)
            RaiseEvent OnResponse(Me, New DnsResponseEventArgs(domain, code, If(code = 0, "OK", response.Header.ResponseCode.ToString())))
        End Sub

        Private Function ServerEndPoint() As IPEndPoint
            Dim host As String = DNSServer
            Dim port As Integer = 53
            Dim colon As Integer = host.LastIndexOf(":"c)
            If colon > 0 AndAlso host.IndexOf(":"c) = colon Then
                port = CInt(host.Substring(colon + 1))
                host = host.Substring(0, colon)
            End If
            Dim address As IPAddress = Nothing
            If Not IPAddress.TryParse(host, address) Then address = System.Net.Dns.GetHostAddresses(host)(0)
            Return New IPEndPoint(address, port)
        End Function
    End Class

End Namespace
