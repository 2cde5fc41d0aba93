Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Namespace TFTPServ

    ''' <summary>
    ''' One transfer on its own UDP port (its TID) and thread: served for a request that reached the
    ''' server, or started by GetFile/PutFile. IsListening holds while it runs; CurrState tells how far
    ''' it got and how it ended (Closed, or still Opened after a timeout).
    ''' </summary>
    Public Class TFTPServerProcess
        Public ReadOnly ident As Guid = Guid.NewGuid()
        Public CurrState As TFTPProcessState

        Private ReadOnly _owner As TFTPServer
        Private _client As Boolean
        Private _listening As Boolean
        Private _stopped As Boolean
        Private _sock As UdpClient
        Private _peer As IPEndPoint
        Private _peerKnown As Boolean
        Private _blockSize As Integer = 512
        Private _resendMs As Integer
        Private _timeoutMs As Integer
        Private _lastTenth As Integer

        Friend Sub New(ByVal owner As TFTPServer)
            _owner = owner
        End Sub

        Public ReadOnly Property IsListening As Boolean
            Get
                Return _listening
            End Get
        End Property

        ''' <summary>Ends the transfer: the peer gets an ERROR, the state is Closed with ErrorMsg (kept where the caller set one).</summary>
        Public Sub StopListener()
            If Not _listening Then Return
            _stopped = True
            If Not CurrState.ErrorOccurred Then
                CurrState.ErrorOccurred = True
                CurrState.ErrorMsg = "Transfer stopped"
            End If
            Try
                Send(Packets.ErrorPacket(0, "Transfer cancelled"))
            Catch
            End Try
            _sock.Close()
        End Sub

        Private ReadOnly Property State As TFTPTransferState
            Get
                Return CurrState.TransferState
            End Get
        End Property

        Private Sub Begin(ByVal kind As TransferType, ByVal remote As IPEndPoint, ByVal file As String, ByVal local As IPAddress, ByVal timeoutSeconds As Integer, ByVal work As Action)
            CurrState = New TFTPProcessState With {.StartTransferTicks = Now.Ticks}
            State.TransferType = kind
            State.RemoteIPAddress = remote.Address.ToString()
            State.Filename = file
            State.Opened = True
            _peer = remote
            _resendMs = Math.Max(1, _owner.ResendIntervalSeconds) * 1000
            _timeoutMs = Math.Max(1, timeoutSeconds) * 1000
            _sock = New UdpClient(New IPEndPoint(local, 0))
            _listening = True
            Dim t As New Thread(Sub() Run(work))
            t.IsBackground = True
            t.Name = "TFTP transfer " & file
            t.Start()
        End Sub

        Private Sub Run(ByVal work As Action)
            Dim failure As Exception = Nothing
            Try
                _owner.RaiseTransfer(Me)
                work()
            Catch ex As Exception
                failure = ex
            End Try
            Finish(failure)
        End Sub

        ''' <summary>Serves a request (RRQ or WRQ) that reached the server from remote.</summary>
        Friend Sub Serve(ByVal request As Byte(), ByVal remote As IPEndPoint, ByVal local As IPAddress)
            Dim parts As List(Of String) = Packets.ReadStrings(request, 2)
            _peerKnown = True
            Begin(CType(Packets.Opcode(request), TransferType), remote, parts(0), local, _owner.TimeoutSeconds, Sub() ServeFile(parts))
        End Sub

        Private Sub ServeFile(ByVal parts As List(Of String))
            Dim reading As Boolean = State.TransferType = TransferType.ReadRequest
            _owner.Log("Info", "Remote host " & State.RemoteIPAddress & If(reading, " is retrieving file ", " is sending file ") & State.Filename)
            Dim root As String = Path.GetFullPath(_owner.Path)
            Dim full As String = Path.GetFullPath(Path.Combine(root, State.Filename.Replace("\"c, Path.DirectorySeparatorChar).TrimStart(Path.DirectorySeparatorChar)))
            If Not full.StartsWith(root) Then Throw New TFTPErrorException(2, "Access violation")
            Dim opts As Dictionary(Of String, String) = If(_owner.AllowOptions, Packets.ReadOptions(parts, 2), New Dictionary(Of String, String))
            If reading Then
                If Not _owner.AllowRRQ Then Throw New TFTPErrorException(2, "Access violation: reading files is not allowed")
                If Not File.Exists(full) Then Throw New TFTPErrorException(1, "File not found")
                Using fs As New FileStream(full, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    State.FileLength = fs.Length
                    CurrState.Filesize = fs.Length
                    Dim oack As Byte() = Negotiate(opts, fs.Length)
                    If oack IsNot Nothing Then Exchange(oack, Function(d) Packets.Opcode(d) = 4 AndAlso Packets.Block(d) = 0)
                    SendData(fs)
                End Using
            Else
                If Not _owner.AllowWRQ Then Throw New TFTPErrorException(2, "Access violation: writing files is not allowed")
                If File.Exists(full) AndAlso Not _owner.AllowWRQOverwrite Then Throw New TFTPErrorException(6, "File already exists")
                Dim oack As Byte() = Negotiate(opts, 0)
                Using fs As New FileStream(full, FileMode.Create, FileAccess.Write, FileShare.Read)
                    ReceiveData(fs, If(oack, Packets.Ack(0)))
                End Using
                CurrState.Filesize = State.BytesTransfered
            End If
        End Sub

        ''' <summary>The server's answer to a request's options: an OACK with those it takes, or Nothing.</summary>
        Private Function Negotiate(ByVal opts As Dictionary(Of String, String), ByVal size As Long) As Byte()
            Dim reply As New List(Of String)
            Dim v As Long
            If opts.ContainsKey("blksize") AndAlso Long.TryParse(opts("blksize"), v) AndAlso v >= 8 Then
                _blockSize = CInt(Math.Min(v, 65464))
                reply.AddRange({"blksize", _blockSize.ToString()})
            End If
            If opts.ContainsKey("timeout") AndAlso Long.TryParse(opts("timeout"), v) AndAlso v >= 1 AndAlso v <= 255 Then
                _resendMs = CInt(v) * 1000
                reply.AddRange({"timeout", v.ToString()})
            End If
            If opts.ContainsKey("tsize") AndAlso Long.TryParse(opts("tsize"), v) Then
                If State.TransferType = TransferType.ReadRequest Then v = size
                SetSize(v)
                reply.AddRange({"tsize", v.ToString()})
            End If
            Return If(reply.Count = 0, Nothing, Packets.Strings(6, reply))
        End Function

        Private Sub SetSize(ByVal size As Long)
            State.FileLength = size
            CurrState.Filesize = size
            CurrState.TransferSizeOption = True
        End Sub

        ''' <summary>Downloads (RRQ) or uploads (WRQ) one file as a client, asking for the options given.</summary>
        Friend Sub Request(ByVal kind As TransferType, ByVal remote As IPEndPoint, ByVal remoteName As String, ByVal localFile As String, ByVal fileSize As Boolean, ByVal timeout As Integer, ByVal blockSize As Integer)
            _client = True
            Dim local As IPAddress = If(remote.AddressFamily = AddressFamily.InterNetworkV6, IPAddress.IPv6Any, IPAddress.Any)
            Begin(kind, remote, remoteName, local, timeout, Sub() RequestFile(localFile, fileSize, timeout, blockSize))
        End Sub

        Private Sub RequestFile(ByVal localFile As String, ByVal fileSize As Boolean, ByVal timeout As Integer, ByVal blockSize As Integer)
            Dim parts As New List(Of String) From {State.Filename, "octet"}
            If timeout >= 1 AndAlso timeout <= 255 Then parts.AddRange({"timeout", timeout.ToString()})
            If blockSize <> 512 AndAlso blockSize >= 8 Then parts.AddRange({"blksize", blockSize.ToString()})
            If State.TransferType = TransferType.ReadRequest Then
                _owner.Log("Info", "Requesting file " & State.Filename & " from " & _peer.ToString())
                If fileSize Then parts.AddRange({"tsize", "0"})
                Using ms As New MemoryStream()
                    ReceiveData(ms, Packets.Strings(1, parts))
                    File.WriteAllBytes(localFile, ms.ToArray())
                End Using
                CurrState.Filesize = State.BytesTransfered
            Else
                _owner.Log("Info", "Sending file " & localFile & " to " & _peer.ToString() & " as " & State.Filename)
                Using fs As New FileStream(localFile, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    State.FileLength = fs.Length
                    CurrState.Filesize = fs.Length
                    If fileSize Then parts.AddRange({"tsize", fs.Length.ToString()})
                    Dim reply As Byte() = Exchange(Packets.Strings(2, parts), Function(d) Packets.Opcode(d) = 6 OrElse (Packets.Opcode(d) = 4 AndAlso Packets.Block(d) = 0))
                    If Packets.Opcode(reply) = 6 Then TakeOAck(reply)
                    SendData(fs)
                End Using
            End If
        End Sub

        ''' <summary>A client takes the server's OACK: the block size and transfer size it granted.</summary>
        Private Sub TakeOAck(ByVal d As Byte())
            Dim opts As Dictionary(Of String, String) = Packets.ReadOptions(Packets.ReadStrings(d, 2), 0)
            If opts.ContainsKey("blksize") Then _blockSize = CInt(opts("blksize"))
            If opts.ContainsKey("tsize") AndAlso State.TransferType = TransferType.ReadRequest Then SetSize(CLng(opts("tsize")))
        End Sub

        ''' <summary>Sends the stream as DATA blocks 1, 2, ..., each once its predecessor is acknowledged; a short block ends it.</summary>
        Private Sub SendData(ByVal input As Stream)
            Dim buf(_blockSize - 1) As Byte
            Dim blockNo As Integer = 1
            Do
                Dim n As Integer = 0, r As Integer
                Do
                    r = input.Read(buf, n, _blockSize - n)
                    n += r
                Loop While r > 0 AndAlso n < _blockSize
                Dim expected As Integer = blockNo And &HFFFF
                Exchange(Packets.Data(expected, buf, n), Function(d) Packets.Opcode(d) = 4 AndAlso Packets.Block(d) = expected)
                Moved(n)
                blockNo += 1
                If n < _blockSize Then Exit Do
            Loop
        End Sub

        ''' <summary>Sends first (a request, ACK 0 or OACK) and writes DATA blocks 1, 2, ... to output, acknowledging each.</summary>
        Private Sub ReceiveData(ByVal output As Stream, ByVal first As Byte())
            Dim packet As Byte() = first
            Dim blockNo As Integer = 1
            Do
                Dim expected As Integer = blockNo And &HFFFF
                Dim d As Byte() = Exchange(packet, Function(x) (Packets.Opcode(x) = 3 AndAlso Packets.Block(x) = expected) OrElse (_client AndAlso blockNo = 1 AndAlso Packets.Opcode(x) = 6))
                If Packets.Opcode(d) = 6 Then
                    TakeOAck(d)
                    packet = Packets.Ack(0)
                    Continue Do
                End If
                output.Write(d, 4, d.Length - 4)
                Moved(d.Length - 4)
                packet = Packets.Ack(expected)
                blockNo += 1
                If d.Length - 4 < _blockSize Then
                    Send(packet)
                    Exit Do
                End If
            Loop
        End Sub

        Private Sub Moved(ByVal count As Integer)
            State.BytesTransfered += count
            If _client AndAlso CurrState.Filesize > 0 Then
                Dim tenth As Integer = CInt(State.BytesTransfered * 10 \ CurrState.Filesize)
                If tenth > _lastTenth AndAlso tenth < 10 Then
                    _lastTenth = tenth
                    _owner.Log("Info", State.Filename & ": " & State.BytesTransfered & " of " & CurrState.Filesize & " bytes (" & tenth * 10 & "%)")
                End If
            End If
        End Sub

        ''' <summary>
        ''' Sends packet and waits for a reply that accept takes: the packet is sent again after each
        ''' resend interval of silence, and after the timeout the transfer ends. An ERROR from the
        ''' peer ends it too.
        ''' </summary>
        Private Function Exchange(ByVal packet As Byte(), ByVal accept As Func(Of Byte(), Boolean)) As Byte()
            Send(packet)
            Dim deadline As Long = Environment.TickCount + _timeoutMs
            Dim resendAt As Long = Environment.TickCount + _resendMs
            Do
                Dim d As Byte() = Receive(CInt(Math.Max(1, Math.Min(resendAt, deadline) - Environment.TickCount)))
                If d Is Nothing Then
                    If Environment.TickCount >= deadline Then Throw New TimeoutException("Connection timed out for remote host " & State.RemoteIPAddress)
                    If Environment.TickCount >= resendAt Then
                        Send(packet)
                        _owner.Log("Debug", "Resent " & If(Packets.Opcode(packet) = 3, "block " & Packets.Block(packet), "opcode " & Packets.Opcode(packet)) & " to " & _peer.ToString())
                        resendAt = Environment.TickCount + _resendMs
                    End If
                ElseIf Packets.Opcode(d) = 5 Then
                    Dim text As String = String.Join(" ", Packets.ReadStrings(d, 4))
                    Throw New TFTPErrorException(Packets.Block(d), "Error from " & State.RemoteIPAddress & ": " & text) With {.FromPeer = True}
                ElseIf accept(d) Then
                    Return d
                End If
            Loop
        End Function

        ''' <summary>The next datagram from the peer, Nothing after ms of silence. The first answer to a client's request fixes the peer's port (its TID); with the TID check on, others get ERROR 5.</summary>
        Private Function Receive(ByVal ms As Integer) As Byte()
            Dim from As New IPEndPoint(IPAddress.Any, 0)
            Dim d As Byte()
            _sock.Client.ReceiveTimeout = ms
            Try
                d = _sock.Receive(from)
            Catch ex As SocketException When ex.SocketErrorCode = SocketError.TimedOut OrElse ex.SocketErrorCode = SocketError.WouldBlock
                Return Nothing
            End Try
            If Not _peerKnown AndAlso from.Address.Equals(_peer.Address) Then
                _peer = from
                _peerKnown = True
            ElseIf Not from.Equals(_peer) AndAlso _owner.RRQWRQStateCheck Then
                Dim refusal As Byte() = Packets.ErrorPacket(5, "Unknown transfer ID")
                _sock.Send(refusal, refusal.Length, from)
                Return {}
            End If
            Return d
        End Function

        Private Sub Send(ByVal packet As Byte())
            _sock.Send(packet, packet.Length, _peer)
        End Sub

        ''' <summary>Records the outcome, tells the peer of this side's refusal, and frees the port.</summary>
        Private Sub Finish(ByVal failure As Exception)
            CurrState.StopTransferTicks = Now.Ticks
            Dim refusal = TryCast(failure, TFTPErrorException)
            If failure Is Nothing Then
                Dim seconds As Double = Math.Max(0.001, (CurrState.StopTransferTicks - CurrState.StartTransferTicks) / 10000000.0)
                Dim sent As Boolean = (State.TransferType = TransferType.ReadRequest) Xor _client
                _owner.Log("Info", If(_client, If(sent, "Uploaded file ", "Downloaded file "), If(sent, "Sent file ", "Received file ")) & State.Filename & " (" & State.BytesTransfered & " bytes) " &
                           If(sent, "to ", "from ") & State.RemoteIPAddress & " in " & seconds.ToString("0.###") & " s")
            ElseIf TypeOf failure Is TimeoutException Then
                CurrState.ErrorOccurred = True
                CurrState.ErrorMsg = failure.Message
            ElseIf Not _stopped Then
                CurrState.ErrorOccurred = True
                CurrState.ErrorMsg = If(refusal IsNot Nothing AndAlso Not refusal.FromPeer, "Refused " & State.Filename & " to " & State.RemoteIPAddress & ": ", "") & failure.Message
                If refusal IsNot Nothing AndAlso Not refusal.FromPeer Then
                    Try
                        Send(Packets.ErrorPacket(refusal.Code, refusal.Message))
                    Catch
                    End Try
                End If
            End If
            If failure IsNot Nothing Then _owner.Log("Warning", CurrState.ErrorMsg)
            If Not TypeOf failure Is TimeoutException Then
                State.Opened = False
                State.Closed = True
            End If
            _listening = False
            _sock.Close()
        End Sub
    End Class

End Namespace
