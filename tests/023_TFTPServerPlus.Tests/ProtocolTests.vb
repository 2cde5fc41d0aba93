Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports TFTPServ

''' <summary>The TFTP rules the transfers rest on: options, resend and timeout, error packets, the TID check.</summary>
Public Class ProtocolTests
    Implements IDisposable

    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "tftpserv-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Port As Integer = FreePort()
    Private ReadOnly Server As TFTPServer
    Private ReadOnly Transfers As New List(Of TFTPServerProcess)

    Public Sub New()
        Directory.CreateDirectory(Root)
        File.WriteAllBytes(Path.Combine(Root, "big.bin"), Enumerable.Range(0, 2000).Select(Function(i) CByte(i Mod 251)).ToArray())
        Server = New TFTPServer(Port, Root, "Info", "Info", "Read Only", True, True, 1, 3, {"Text File", Path.Combine(Root, "log.txt")}, "", IPAddress.Loopback)
        AddHandler Server.TFTPServerTransferEvent, Sub(o, e) Transfers.Add(e.NewProcess)
        Dim t As New Thread(AddressOf Server.StartListener) With {.IsBackground = True}
        t.Start()
        WaitFor(Function() Server.IsListening)
    End Sub

    <Fact>
    Public Sub OptionsAreAcknowledgedAndUsed()
        Using p As New Peer("127.0.0.1", Port)
            p.Send(1, "big.bin", "octet", "blksize", "1024", "tsize", "0", "timeout", "2")
            Dim oack = p.Receive()
            Assert.Equal(6, Peer.Op(oack))
            Assert.Equal("blksize|1024|timeout|2|tsize|2000", Peer.Text(oack, 2))
            p.Send(4, 0)
            Dim d = p.Receive()
            Assert.Equal(4 + 1024, d.Length)
            p.Send(4, 1)
            Assert.Equal(4 + 976, p.Receive().Length)
            p.Send(4, 2)
        End Using
        WaitFor(Function() Transfers.Count = 1 AndAlso Transfers(0).CurrState.TransferState.Closed)
        Assert.True(Transfers(0).CurrState.TransferSizeOption)
        Assert.Equal(2000, Transfers(0).CurrState.TransferState.BytesTransfered)
    End Sub

    <Fact>
    Public Sub WithOptionsOffTheRequestGetsPlainBlocks()
        Server.AllowOptions = False
        Using p As New Peer("127.0.0.1", Port)
            p.Send(1, "big.bin", "octet", "blksize", "1024")
            Dim d = p.Receive()
            Assert.Equal(3, Peer.Op(d))
            Assert.Equal(516, d.Length)
        End Using
    End Sub

    <Fact>
    Public Sub LostBlockIsResentThenTheTransferTimesOut()
        Using p As New Peer("127.0.0.1", Port)
            p.Send(1, "big.bin", "octet")
            Dim first = p.Receive()
            Dim again = p.Receive(2500)
            Assert.Equal(first, again)
            WaitFor(Function() Transfers.Count = 1 AndAlso Not Transfers(0).IsListening, 5000)
        End Using
        Dim state = Transfers(0).CurrState
        Assert.True(state.TransferState.Opened)
        Assert.Equal("Connection timed out for remote host 127.0.0.1", state.ErrorMsg)
    End Sub

    <Fact>
    Public Sub RefusalsAndPeerErrorsTravelAsErrorPackets()
        Using p As New Peer("127.0.0.1", Port)
            p.Send(1, "missing.txt", "octet")
            Dim d = p.Receive()
            Assert.Equal({0, 5, 0, 1}, d.Take(4).Select(Function(b) CInt(b)))
            Assert.Equal("File not found", Peer.Text(d, 4))
            p.Target = New IPEndPoint(IPAddress.Loopback, Port)
            p.Send(2, "big.bin", "octet")
            d = p.Receive()
            Assert.Equal({0, 5, 0, 2}, d.Take(4).Select(Function(b) CInt(b)))
            Server.AllowWRQ = True
            p.Target = New IPEndPoint(IPAddress.Loopback, Port)
            p.Send(2, "big.bin", "octet")
            Assert.Equal(6, p.Receive()(3))
            p.Target = New IPEndPoint(IPAddress.Loopback, Port)
            p.Send(1, "big.bin", "octet")
            p.Receive()
            p.Send(5, 0, "disk full")
            WaitFor(Function() Transfers.Count = 4 AndAlso Transfers(3).CurrState.TransferState.Closed)
        End Using
        Assert.Equal("Error from 127.0.0.1: disk full", Transfers(3).CurrState.ErrorMsg)
        Assert.Contains("Refused missing.txt to 127.0.0.1: File not found", File.ReadAllText(Path.Combine(Root, "log.txt")))
    End Sub

    <Fact>
    Public Sub AnotherPortInTheTransferGetsUnknownTransferID()
        Using p As New Peer("127.0.0.1", Port), stranger As New Peer("127.0.0.1", Port)
            p.Send(1, "big.bin", "octet")
            p.Receive()
            stranger.Target = p.Target
            stranger.Send(4, 1)
            Dim d = stranger.Receive()
            Assert.Equal({0, 5, 0, 5}, d.Take(4).Select(Function(b) CInt(b)))
            p.Send(4, 1)
            Assert.Equal(2, p.Receive()(3))
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.StopListener()
        Try
            Directory.Delete(Root, True)
        Catch
        End Try
    End Sub
End Class
