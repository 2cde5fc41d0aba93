Namespace TFTPServ

    ''' <summary>The request that opened a transfer, by its TFTP opcode (RRQ 1, WRQ 2).</summary>
    Public Enum TransferType
        ReadRequest = 1
        WriteRequest = 2
    End Enum

    ''' <summary>The same two kinds as the alert window names them: ttTrPUT, the file goes out (RRQ); ttTrGET, it comes in (WRQ).</summary>
    Public Enum ttType
        ttTrPUT = 1
        ttTrGET = 2
    End Enum

    ''' <summary>One line for the event list and the log.</summary>
    Public Class TFTPServerEventArgs
        Inherits EventArgs
        Public Sub New(ByVal text As String)
            EventString = text
        End Sub
        Public ReadOnly Property EventString As String
    End Class

    ''' <summary>A transfer has opened.</summary>
    Public Class TFTPServerTransferEventArgs
        Inherits EventArgs
        Public Sub New(ByVal process As TFTPServerProcess)
            NewProcess = process
        End Sub
        Public ReadOnly Property NewProcess As TFTPServerProcess
    End Class

    ''' <summary>What moves in one transfer: its kind, peer, file and bytes.</summary>
    Public Class TFTPTransferState
        Public TransferType As TransferType
        Public RemoteIPAddress As String
        Public Filename As String
        Public Opened As Boolean
        Public Closed As Boolean
        Public BytesTransfered As Long
        Public FileLength As Long
    End Class

    ''' <summary>A transfer's state with its outcome, times (ticks) and negotiated size.</summary>
    Public Class TFTPProcessState
        Public ReadOnly TransferState As New TFTPTransferState
        Public ErrorOccurred As Boolean
        Public ErrorMsg As String = ""
        Public StartTransferTicks As Long
        Public StopTransferTicks As Long
        Public Filesize As Long
        Public TransferSizeOption As Boolean
    End Class

    ''' <summary>An ERROR packet, received from the peer or to be sent to it.</summary>
    Friend Class TFTPErrorException
        Inherits Exception
        Public ReadOnly Code As Integer
        ''' <summary>True where the peer sent it, False where this side refuses and sends it.</summary>
        Public FromPeer As Boolean
        Public Sub New(ByVal code As Integer, ByVal message As String)
            MyBase.New(message)
            Me.Code = code
        End Sub
    End Class

End Namespace
