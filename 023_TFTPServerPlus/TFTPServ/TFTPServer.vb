Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Namespace TFTPServ

    ''' <summary>
    ''' TFTP (RFC 1350) with the option extension (RFC 2347) and the blksize, timeout and tsize
    ''' options (RFC 2348, 2349). As a server it listens on ListenerIPAddresses(0):ListenerPortNumber
    ''' (StartListener runs the receive loop until StopListener) and serves Path under the access
    ''' flags; as a client GetFile/PutFile run one transfer each in the background. Every transfer is
    ''' a TFTPServerProcess. Events at or above SendEventLevel are raised, lines at or above
    ''' LoggingLevel are written where LoggingMethod says.
    ''' </summary>
    Public Class TFTPServer
        Public Event TFTPServerEvent(ByVal o As Object, ByVal e As TFTPServerEventArgs)
        Public Event TFTPServerTransferEvent(ByVal o As Object, ByVal e As TFTPServerTransferEventArgs)

        Private Shared ReadOnly Levels As String() = {"Debug", "Verbose", "Config", "Info", "Warning", "Exception"}
        Private Shared ReadOnly Loggers As String(,) = {
            {"Windows Event", "NSpring.Logging.Loggers.WindowsEventLogger"},
            {"Text File", "NSpring.Logging.Loggers.FileLogger"},
            {"XML File", "NSpring.Logging.Loggers.StreamLogger"},
            {"SQL", "NSpring.Logging.Loggers.DatabaseLogger"},
            {"Email", "NSpring.Logging.Loggers.EmailLogger"}}

        Public Property Path As String = Directory.GetCurrentDirectory()
        Public Property AllowRRQ As Boolean = True
        Public Property AllowWRQ As Boolean
        Public Property AllowWRQOverwrite As Boolean
        Public Property AllowOptions As Boolean = True
        Public Property RRQWRQStateCheck As Boolean = True
        Public Property SendEventLevel As String = "Info"
        Public Property LoggingLevel As String = "Info"
        Public Property ResendIntervalSeconds As Integer = 1
        Public Property TimeoutSeconds As Integer = 10
        Public Property ListenerIPAddresses As IPAddress() = {IPAddress.Any}
        Public Property ListenerPortNumber As Integer = 69
        Public Property BlockedIPs As String = ""

        Private _loggingMethod As String() = {Loggers(0, 1), "TFTPServ"}
        Private ReadOnly _sessions As New List(Of TFTPServerProcess)
        Private _listener As UdpClient
        Private _listening As Boolean

        Public Sub New()
        End Sub

        ''' <summary>accessMode is one of the settings' five captions ("No Access" ... "Read and Overwrite").</summary>
        Public Sub New(ByVal port As Integer, ByVal path As String, ByVal loggingLevel As String, ByVal displayLevel As String, ByVal accessMode As String,
                       ByVal allowOptions As Boolean, ByVal rrqwrqCheck As Boolean, ByVal resend As Integer, ByVal timeout As Integer,
                       ByVal loggingMethod As String(), ByVal blockedIPs As String, Optional ByVal listenIP As IPAddress = Nothing)
            ListenerPortNumber = port
            Me.Path = path
            Me.LoggingLevel = loggingLevel
            SendEventLevel = displayLevel
            AllowRRQ = accessMode.StartsWith("Read")
            AllowWRQ = accessMode.EndsWith("Write") OrElse accessMode = "Read and Overwrite"
            AllowWRQOverwrite = accessMode = "Read and Overwrite"
            Me.AllowOptions = allowOptions
            RRQWRQStateCheck = rrqwrqCheck
            ResendIntervalSeconds = resend
            TimeoutSeconds = timeout
            Me.LoggingMethod = loggingMethod
            Me.BlockedIPs = blockedIPs
            If listenIP IsNot Nothing Then ListenerIPAddresses = {listenIP}
        End Sub

        ''' <summary>Set with a caption ("Text File") or a logger type name, and the target; reads back the type name and the target.</summary>
        Public Property LoggingMethod As String()
            Get
                Return _loggingMethod
            End Get
            Set(ByVal value As String())
                Dim kind As String = value(0)
                For i As Integer = 0 To Loggers.GetUpperBound(0)
                    If String.Equals(Loggers(i, 0), kind, StringComparison.OrdinalIgnoreCase) Then kind = Loggers(i, 1)
                Next
                _loggingMethod = {kind, If(value.Length > 1, value(1), "")}
            End Set
        End Property

        Public ReadOnly Property IsListening As Boolean
            Get
                Return _listening
            End Get
        End Property

        ''' <summary>Transfers running now, served or started here.</summary>
        Public ReadOnly Property NumberSessions As Integer
            Get
                SyncLock _sessions
                    _sessions.RemoveAll(Function(p) Not p.IsListening)
                    Return _sessions.Count
                End SyncLock
            End Get
        End Property

        ''' <summary>Binds the listening port and answers requests until StopListener (run it on its own thread).</summary>
        Public Sub StartListener()
            Dim ep As New IPEndPoint(ListenerIPAddresses(0), ListenerPortNumber)
            Dim listener As UdpClient = Nothing
            Try
                listener = New UdpClient(ep)
                _listener = listener
                _listening = True
                Log("Config", "TFTP server listening on " & ep.ToString() & ", root " & Path)
                Do While _listening AndAlso _listener Is listener
                    Dim remote As New IPEndPoint(IPAddress.Any, 0)
                    Dim data As Byte() = listener.Receive(remote)
                    Try
                        Accept(data, remote)
                    Catch ex As Exception
                        Log("Exception", "Request from " & remote.ToString() & " failed: " & ex.Message)
                    End Try
                Loop
            Catch ex As Exception
                If _listening OrElse _listener Is Nothing Then Log("Exception", "TFTP server on " & ep.ToString() & " stopped: " & ex.Message)
            Finally
                If _listener Is listener Then _listening = False
            End Try
        End Sub

        ''' <summary>Closes the listening port and ends every running transfer.</summary>
        Public Sub StopListener()
            Dim wasListening As Boolean = _listening
            _listening = False
            If _listener IsNot Nothing Then _listener.Close()
            _listener = Nothing
            Dim running As TFTPServerProcess()
            SyncLock _sessions
                running = _sessions.ToArray()
            End SyncLock
            For Each p In running
                p.StopListener()
            Next
            If wasListening Then Log("Info", "TFTP server stopped")
        End Sub

        Private Sub Accept(ByVal data As Byte(), ByVal remote As IPEndPoint)
            Dim op As Integer = Packets.Opcode(data)
            If op <> 1 AndAlso op <> 2 Then
                Log("Debug", "Ignored opcode " & op & " from " & remote.ToString())
                Return
            End If
            If BlockedIPs.Split(";"c).Any(Function(b) b.Trim() = remote.Address.ToString()) Then
                Log("Warning", "Refused request from blocked address " & remote.Address.ToString())
                Dim refusal As Byte() = Packets.ErrorPacket(2, "Access denied")
                _listener.Send(refusal, refusal.Length, remote)
                Return
            End If
            Dim p As New TFTPServerProcess(Me)
            Track(p)
            p.Serve(data, remote, ListenerIPAddresses(0))
        End Sub

        ''' <summary>Downloads the file named by the last part of file from host:port into Path (or to file's own folder where it has one).</summary>
        Public Sub GetFile(ByVal host As String, ByVal port As Integer, ByVal file As String, ByVal fileSize As Boolean, ByVal timeout As Integer, ByVal blockSize As Integer)
            StartClient(TransferType.ReadRequest, host, port, file, fileSize, timeout, blockSize)
        End Sub

        ''' <summary>Uploads file (from Path where it has no folder) to host:port under its own name.</summary>
        Public Sub PutFile(ByVal host As String, ByVal port As Integer, ByVal file As String, ByVal fileSize As Boolean, ByVal timeout As Integer, ByVal blockSize As Integer)
            StartClient(TransferType.WriteRequest, host, port, file, fileSize, timeout, blockSize)
        End Sub

        Private Sub StartClient(ByVal kind As TransferType, ByVal host As String, ByVal port As Integer, ByVal file As String, ByVal fileSize As Boolean, ByVal timeout As Integer, ByVal blockSize As Integer)
            Dim address As IPAddress = Nothing
            If Not IPAddress.TryParse(host, address) Then
                Try
                    address = Dns.GetHostAddresses(host).First(Function(a) a.AddressFamily = AddressFamily.InterNetwork)
                Catch ex As Exception
                    Log("Warning", "Cannot find host """ & host & """: " & ex.Message)
                    Return
                End Try
            End If
            Dim remoteName As String = file.Substring(file.LastIndexOfAny({"\"c, "/"c}) + 1)
            Dim localFile As String = If(remoteName = file, IO.Path.Combine(Path, file), file)
            Dim p As New TFTPServerProcess(Me)
            Track(p)
            p.Request(kind, New IPEndPoint(address, port), remoteName, localFile, fileSize, timeout, blockSize)
        End Sub

        Private Sub Track(ByVal p As TFTPServerProcess)
            SyncLock _sessions
                _sessions.Add(p)
            End SyncLock
        End Sub

        Friend Sub RaiseTransfer(ByVal p As TFTPServerProcess)
            RaiseEvent TFTPServerTransferEvent(Me, New TFTPServerTransferEventArgs(p))
        End Sub

        Private Shared Function LevelOf(ByVal level As String) As Integer
            Dim i As Integer = Array.FindIndex(Levels, Function(l) String.Equals(l, level, StringComparison.OrdinalIgnoreCase))
            Return If(i < 0, 3, i)
        End Function

        ''' <summary>Raises the event and writes the log line, each where its level reaches.</summary>
        Friend Sub Log(ByVal level As String, ByVal text As String)
            Dim line As String = Now.ToString() & " " & text
            If LevelOf(level) >= LevelOf(SendEventLevel) Then RaiseEvent TFTPServerEvent(Me, New TFTPServerEventArgs(line))
            If LevelOf(level) >= LevelOf(LoggingLevel) Then WriteLog(level, text)
        End Sub

        Private Sub WriteLog(ByVal level As String, ByVal text As String)
            Dim target As String = _loggingMethod(1)
            Try
                Select Case _loggingMethod(0)
                    Case Loggers(1, 1)
                        IO.File.AppendAllText(target, Now.ToString() & vbTab & level & vbTab & text & Environment.NewLine)
                    Case Loggers(2, 1)
                        IO.File.AppendAllText(target, "<event time=""" & Now.ToString("s") & """ level=""" & level & """>" & System.Security.SecurityElement.Escape(text) & "</event>" & Environment.NewLine)
                    Case Loggers(3, 1)
                        Using cn As New Data.SqlClient.SqlConnection(target), cmd As New Data.SqlClient.SqlCommand("INSERT INTO TFTPLog (LogTime, LogLevel, Message) VALUES (@t, @l, @m)", cn)
                            cmd.Parameters.AddWithValue("@t", Now)
                            cmd.Parameters.AddWithValue("@l", level)
                            cmd.Parameters.AddWithValue("@m", text)
                            cn.Open()
                            cmd.ExecuteNonQuery()
                        End Using
                    Case Loggers(4, 1)
                        Dim mail As String() = target.Split(","c)
                        Using smtp As New Mail.SmtpClient(mail(0))
                            smtp.Send(mail(1), mail(2), "TFTP " & level, text)
                        End Using
                    Case Else
                        Diagnostics.EventLog.WriteEntry(If(target = "", "TFTPServ", target), text, If(LevelOf(level) >= 4, Diagnostics.EventLogEntryType.Warning, Diagnostics.EventLogEntryType.Information))
                End Select
            Catch
                ' A log target that is unreachable must not stop a transfer.
            End Try
        End Sub
    End Class

End Namespace
