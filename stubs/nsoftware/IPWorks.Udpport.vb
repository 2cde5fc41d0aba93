' Stand-in for nsoftware.IPWorks.Udpport: a UDP endpoint (System.Net.Sockets.UdpClient). Active binds
' LocalPort and raises OnDataIn for each datagram received; setting DataToSend sends one datagram to
' RemoteHost:RemotePort.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Namespace nsoftware.IPWorks

    Public Class UdpportDataInEventArgs
        Inherits EventArgs
        Public Sub New(ByVal datagram As String)
            Me.Datagram = datagram
        End Sub
        Public ReadOnly Property Datagram As String
    End Class

    Public Class Udpport
        Inherits Component

        Public Delegate Sub OnDataInHandler(ByVal sender As Object, ByVal e As UdpportDataInEventArgs)
        Public Event OnDataIn As OnDataInHandler

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property About As String = ""
        Public Property LocalPort As Integer
        Public Property RemoteHost As String = ""
        Public Property RemotePort As Integer
        ''' <summary>The control whose thread raises OnDataIn.</summary>
        Public Property InvokeThrough As ISynchronizeInvoke

        Private _socket As UdpClient

        ''' <summary>True binds LocalPort (0: any free port) and starts receiving; False closes it.</summary>
        Public Property Active As Boolean
            Get
                Return _socket IsNot Nothing
            End Get
            Set(ByVal value As Boolean)
                If value = Active Then Return
                If value Then
                    Try
                        _socket = New UdpClient(LocalPort)
                    Catch ex As SocketException
                        Throw New IPWorksException(ex.ErrorCode, ex.Message)
                    End Try
                    Dim t As New Thread(AddressOf ReceiveLoop) With {.IsBackground = True, .Name = "Udpport " & LocalPort}
                    t.Start(_socket)
                Else
                    _socket.Close()
                    _socket = Nothing
                End If
            End Set
        End Property

        ''' <summary>Sends the text as one datagram to RemoteHost:RemotePort.</summary>
        Public WriteOnly Property DataToSend As String
            Set(ByVal value As String)
                Dim data As Byte() = Encoding.UTF8.GetBytes(value)
                Using sender As New UdpClient()
                    sender.Send(data, data.Length, RemoteHost, RemotePort)
                End Using
            End Set
        End Property

        ''' <summary>Sends the bytes as one datagram to RemoteHost:RemotePort (a broadcast address too).</summary>
        Public Sub Send(ByVal data As Byte())
            Try
                Using sender As New UdpClient()
                    sender.EnableBroadcast = True
                    sender.Send(data, data.Length, RemoteHost, RemotePort)
                End Using
            Catch ex As SocketException
                Throw New IPWorksException(ex.ErrorCode, ex.Message)
            End Try
        End Sub

        Private Sub ReceiveLoop(ByVal state As Object)
            Dim sock = DirectCast(state, UdpClient)
            Try
                Do
                    Dim from As New IPEndPoint(IPAddress.Any, 0)
                    Dim e As New UdpportDataInEventArgs(Encoding.UTF8.GetString(sock.Receive(from)))
                    If InvokeThrough IsNot Nothing AndAlso InvokeThrough.InvokeRequired Then
                        InvokeThrough.BeginInvoke(New OnDataInHandler(AddressOf RaiseDataIn), {Me, e})
                    Else
                        RaiseDataIn(Me, e)
                    End If
                Loop
            Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException
                ' Closed by Active = False.
            End Try
        End Sub

        Private Sub RaiseDataIn(ByVal sender As Object, ByVal e As UdpportDataInEventArgs)
            RaiseEvent OnDataIn(sender, e)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso _socket IsNot Nothing Then Active = False
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
