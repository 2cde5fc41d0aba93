' Stand-in for nsoftware.IPWorks.Whois: a whois client (RFC 3912) over TCP port 43: the query and
' CRLF are sent to Server, and everything it answers until it closes is DomainInfo.
Imports System.Net.Sockets

Namespace nsoftware.IPWorks

    Public Class Whois
        Inherits Component

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property About As String = ""
        ''' <summary>The control whose thread raises the events (as the parts' forms set it); Query itself blocks.</summary>
        Public Property InvokeThrough As ISynchronizeInvoke
        ''' <summary>The whois server asked (host name or address).</summary>
        Public Property Server As String = "whois.internic.net"
        ''' <summary>The answer to the last query.</summary>
        Public ReadOnly Property DomainInfo As String = ""

        ''' <summary>Asks Server about a domain or address; blocks until the answer is read (60 s at most).</summary>
        Public Sub Query(ByVal domain As String)
            _DomainInfo = ""
            Try
                Using client As New TcpClient()
                    client.ReceiveTimeout = 60000
                    client.SendTimeout = 60000
                    client.Connect(Server, 43)
                    Dim stream As NetworkStream = client.GetStream()
                    Dim request As Byte() = System.Text.Encoding.ASCII.GetBytes(domain & vbCrLf)
                    stream.Write(request, 0, request.Length)
                    Using reader As New IO.StreamReader(stream, System.Text.Encoding.UTF8)
                        _DomainInfo = reader.ReadToEnd()
                    End Using
                End Using
            Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is IO.IOException
                Throw New IPWorksException(1, ex.Message)
            End Try
        End Sub
    End Class

End Namespace
