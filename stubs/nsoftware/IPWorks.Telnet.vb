' Stand-in for nsoftware.IPWorks.Telnet: a telnet client (RFC 854) over TCP port 23. Setting
' Connected to True connects to RemoteHost; each DataToSend is written at once; what the server sends
' comes back, with the option negotiation answered (every option refused) and taken out, as OnDataIn.
Imports System.Net.Sockets

Namespace nsoftware.IPWorks

    Public Class TelnetDataInEventArgs
        Inherits EventArgs
        Public Sub New(ByVal text As String)
            Me.Text = text
        End Sub
        ''' <summary>The data that came in, as text.</summary>
        Public ReadOnly Property Text As String
    End Class

    Public Class TelnetDisconnectedEventArgs
        Inherits EventArgs
        Public Sub New(ByVal statusCode As Integer, ByVal description As String)
            Me.StatusCode = statusCode
            Me.Description = description
        End Sub
        Public ReadOnly Property StatusCode As Integer
        Public ReadOnly Property Description As String
    End Class

    Public Class TelnetErrorEventArgs
        Inherits EventArgs
        Public Sub New(ByVal errorCode As Integer, ByVal description As String)
            Me.ErrorCode = errorCode
            Me.Description = description
        End Sub
        Public ReadOnly Property ErrorCode As Integer
        Public ReadOnly Property Description As String
    End Class

    Public Class Telnet
        Inherits Component

        Private Const IAC As Byte = 255, DONT As Byte = 254, [DO] As Byte = 253, WONT As Byte = 252, WILL As Byte = 251, SB As Byte = 250, SE As Byte = 240
        Private client As TcpClient
        Private stream As NetworkStream
        Private useIPv6 As Boolean

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Event OnDataIn(ByVal sender As Object, ByVal e As TelnetDataInEventArgs)
        Public Event OnDisconnected(ByVal sender As Object, ByVal e As TelnetDisconnectedEventArgs)
        Public Event OnError(ByVal sender As Object, ByVal e As TelnetErrorEventArgs)

        Public Property About As String = ""
        ''' <summary>Seconds a connect may take.</summary>
        Public Property Timeout As Integer = 60
        Public Property RemoteHost As String = ""
        ''' <summary>The control whose thread raises the events; without one they come on the reading thread.</summary>
        Public Property InvokeThrough As ISynchronizeInvoke

        ''' <summary>"USEIPv6=True|False": connect over IPv6 or IPv4.</summary>
        Public Function Config(ByVal configurationString As String) As String
            Dim parts = configurationString.Split("="c)
            If parts.Length = 2 AndAlso parts(0).Trim().Equals("UseIPv6", StringComparison.OrdinalIgnoreCase) Then
                useIPv6 = parts(1).Trim().Equals("True", StringComparison.OrdinalIgnoreCase)
            End If
            Return ""
        End Function

        ''' <summary>True while connected; setting True connects (blocking), False disconnects.</summary>
        Public Property Connected As Boolean
            Get
                Return client IsNot Nothing AndAlso client.Connected
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso Not Connected Then
                    Connect()
                ElseIf Not value Then
                    Disconnect()
                End If
            End Set
        End Property

        ''' <summary>Sends the text at once.</summary>
        Public WriteOnly Property DataToSend As String
            Set(ByVal value As String)
                If Not Connected Then Throw New IPWorksException(107, "Not connected.")
                Dim data As Byte() = Latin1.GetBytes(value.Replace(ChrW(IAC), ChrW(IAC) & ChrW(IAC)))
                stream.Write(data, 0, data.Length)
            End Set
        End Property

        Private Sub Connect()
            Dim family = If(useIPv6, AddressFamily.InterNetworkV6, AddressFamily.InterNetwork)
            Dim address = Array.Find(System.Net.Dns.GetHostAddresses(RemoteHost), Function(a) a.AddressFamily = family)
            If address Is Nothing Then Throw New IPWorksException(301, "No address for " & RemoteHost & ".")
            Dim c As New TcpClient(family)
            If Not c.ConnectAsync(address, 23).Wait(If(Timeout > 0, Timeout, 60) * 1000) Then
                c.Close()
                Throw New IPWorksException(301, "Timeout connecting to " & RemoteHost & ".")
            End If
            client = c
            stream = c.GetStream()
            Dim reader As New Threading.Thread(AddressOf Receive)
            reader.IsBackground = True
            reader.Start(c)
        End Sub

        Public Sub Disconnect()
            Dim c = client
            client = Nothing
            If c IsNot Nothing Then c.Close()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            Disconnect()
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>Reads until the connection ends: answers negotiation, raises OnDataIn with the text, then OnDisconnected.</summary>
        Private Sub Receive(ByVal state As Object)
            Dim c = CType(state, TcpClient)
            Dim buffer(4095) As Byte
            Dim pending As New List(Of Byte)
            Try
                Dim s = c.GetStream()
                Do
                    Dim n = s.Read(buffer, 0, buffer.Length)
                    If n <= 0 Then Exit Do
                    pending.AddRange(buffer.Take(n))
                    Dim text As New Text.StringBuilder
                    Dim i = 0
                    While i < pending.Count
                        If pending(i) <> IAC Then
                            text.Append(ChrW(pending(i)))
                            i += 1
                        ElseIf i + 1 >= pending.Count Then
                            Exit While
                        ElseIf pending(i + 1) = IAC Then
                            text.Append(ChrW(IAC))
                            i += 2
                        ElseIf pending(i + 1) >= WILL AndAlso pending(i + 1) <= DONT Then
                            If i + 2 >= pending.Count Then Exit While
                            Dim answer As Byte = If(pending(i + 1) = WILL OrElse pending(i + 1) = WONT, DONT, WONT)
                            s.Write(New Byte() {IAC, answer, pending(i + 2)}, 0, 3)
                            i += 3
                        ElseIf pending(i + 1) = SB Then
                            Dim [end] = pending.IndexOf(SE, i + 2)
                            If [end] < 0 Then Exit While
                            i = [end] + 1
                        Else
                            i += 2
                        End If
                    End While
                    pending.RemoveRange(0, i)
                    If text.Length > 0 Then Raise(Sub() RaiseEvent OnDataIn(Me, New TelnetDataInEventArgs(text.ToString())))
                Loop
            Catch ex As Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is ObjectDisposedException OrElse TypeOf ex Is SocketException
                If client Is c Then Raise(Sub() RaiseEvent OnError(Me, New TelnetErrorEventArgs(1, ex.Message)))
            End Try
            If client Is c Then client = Nothing
            c.Close()
            Raise(Sub() RaiseEvent OnDisconnected(Me, New TelnetDisconnectedEventArgs(0, "")))
        End Sub

        Private Sub Raise(ByVal action As Action)
            Dim target = InvokeThrough
            If target IsNot Nothing AndAlso target.InvokeRequired Then
                Try
                    target.BeginInvoke(action, Nothing)
                Catch ex As InvalidOperationException
                End Try
            Else
                action()
            End If
        End Sub

        Private Shared ReadOnly Latin1 As Text.Encoding = Text.Encoding.GetEncoding(28591)
    End Class

End Namespace
