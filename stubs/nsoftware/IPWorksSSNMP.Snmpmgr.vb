' Stand-in for nsoftware.IPWorksSSNMP.Snmpmgr: an SNMP manager over UDP port 161 (IPv4 or IPv6),
' written here: SNMP v1 and v2c (community) and v3 (USM: HMAC-MD5-96 / HMAC-SHA-96 authentication,
' DES-CBC / AES-128-CFB privacy, engine discovery), with Get, GetNext and Set of its Objects.
Imports System.Net
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports nsoftware.IPWorks

Namespace nsoftware.IPWorksSSNMP

    Public Enum SnmpmgrSNMPVersions
        snmpverV1 = 1
        snmpverV2c = 2
        snmpverV3 = 3
    End Enum

    Public Enum SnmpmgrAuthenticationProtocols
        authpHMACMD596 = 1
        authpHMACSHA96 = 2
    End Enum

    Public Enum SnmpmgrEncryptionAlgorithms
        encraDES = 1
        encraAES = 2
    End Enum

    Public Class SnmpmgrResponseEventArgs
        Inherits EventArgs
        Public Sub New(ByVal errorStatus As Integer, ByVal errorDescription As String)
            Me.ErrorStatus = errorStatus
            Me.ErrorDescription = errorDescription
        End Sub
        Public ReadOnly Property ErrorStatus As Integer
        Public ReadOnly Property ErrorDescription As String
    End Class

    Public Class Snmpmgr
        Inherits Component

        Private Shared ReadOnly ErrorNames As String() = {"noError", "tooBig", "noSuchName", "badValue", "readOnly", "genErr",
            "noAccess", "wrongType", "wrongLength", "wrongEncoding", "wrongValue", "noCreation", "inconsistentValue",
            "resourceUnavailable", "commitFailed", "undoFailed", "authorizationError", "notWritable", "inconsistentName"}
        Private Shared ReadOnly ReportNames As New Dictionary(Of String, String) From {
            {"1.3.6.1.6.3.15.1.1.1.0", "usmStatsUnsupportedSecLevels"}, {"1.3.6.1.6.3.15.1.1.2.0", "usmStatsNotInTimeWindows"},
            {"1.3.6.1.6.3.15.1.1.3.0", "usmStatsUnknownUserNames"}, {"1.3.6.1.6.3.15.1.1.4.0", "usmStatsUnknownEngineIDs"},
            {"1.3.6.1.6.3.15.1.1.5.0", "usmStatsWrongDigests"}, {"1.3.6.1.6.3.15.1.1.6.0", "usmStatsDecryptionErrors"}}
        Private Shared ReadOnly Rand As New Random()

        Private _remoteHost As String = ""
        Private _version As SnmpmgrSNMPVersions = SnmpmgrSNMPVersions.snmpverV2c
        Private _useIPv6 As Boolean
        Private _socket As Socket
        Private _engineId As Byte() = New Byte() {}
        Private _engineBoots As Integer
        Private _engineTime As Integer
        Private _engineTimeAt As DateTime
        Private _salt As Long = Rand.Next()
        Private ReadOnly _keys As New Dictionary(Of String, Byte())

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Event OnResponse(ByVal sender As Object, ByVal e As SnmpmgrResponseEventArgs)

        Public Property About As String = ""
        Public ReadOnly Property Objects As New SNMPObjectList
        ''' <summary>Seconds to wait for an answer.</summary>
        Public Property Timeout As Integer = 10
        Public Property Community As String = "public"
        Public Property User As String = ""
        Public Property AuthenticationPassword As String = ""
        Public Property EncryptionPassword As String = ""
        Public Property AuthenticationProtocol As SnmpmgrAuthenticationProtocols = SnmpmgrAuthenticationProtocols.authpHMACMD596
        Public Property EncryptionAlgorithm As SnmpmgrEncryptionAlgorithms = SnmpmgrEncryptionAlgorithms.encraDES
        Public ReadOnly Property ErrorStatus As Integer
        Public ReadOnly Property ErrorDescription As String = "noError"

        Public Property SNMPVersion As SnmpmgrSNMPVersions
            Get
                Return _version
            End Get
            Set(ByVal value As SnmpmgrSNMPVersions)
                If value < SnmpmgrSNMPVersions.snmpverV1 OrElse value > SnmpmgrSNMPVersions.snmpverV3 Then
                    Throw New IPWorksException(101, "Invalid SNMP version: " & CInt(value))
                End If
                _version = value
            End Set
        End Property

        ''' <summary>The agent's address; a host name is resolved here (IPv6 or IPv4 as UseIPv6 says).</summary>
        Public Property RemoteHost As String
            Get
                Return _remoteHost
            End Get
            Set(ByVal value As String)
                value = If(value, "").Trim()
                Dim ip As IPAddress = Nothing
                If value = "" OrElse IPAddress.TryParse(value, ip) Then
                    _remoteHost = value
                    Return
                End If
                Dim family = If(_useIPv6, AddressFamily.InterNetworkV6, AddressFamily.InterNetwork)
                Dim found = System.Net.Dns.GetHostAddresses(value).FirstOrDefault(Function(a) a.AddressFamily = family)
                If found Is Nothing Then Throw New IPWorksException(102, "Cannot resolve " & value)
                _remoteHost = found.ToString()
            End Set
        End Property

        ''' <summary>Settings by "Name=Value" (UseIPv6); "Name" alone returns the value.</summary>
        Public Function Config(ByVal configurationString As String) As String
            Dim parts = configurationString.Split(New Char() {"="c}, 2)
            If Not parts(0).Trim().Equals("UseIPv6", StringComparison.OrdinalIgnoreCase) Then Return ""
            If parts.Length = 2 Then _useIPv6 = Boolean.Parse(parts(1).Trim())
            Return _useIPv6.ToString()
        End Function

        Public Sub SendGetRequest()
            Request(&HA0)
        End Sub

        Public Sub SendGetNextRequest()
            Request(&HA1)
        End Sub

        Public Sub SendSetRequest()
            Request(&HA3)
        End Sub

        ''' <summary>SNMPv3: learns the agent's engine ID, boots and time (from its report to an empty request).</summary>
        Public Sub Discover()
            If _version <> SnmpmgrSNMPVersions.snmpverV3 Then Return
            _engineId = New Byte() {}
            Exchange(BuildV3(&HA0, New List(Of SNMPObject), False, False, Rand.Next(1, Integer.MaxValue)), Nothing)
            If _engineId.Length = 0 Then Throw New IPWorksException(301, "Engine discovery failed")
        End Sub

        ''' <summary>Aborts a request in progress (from another thread).</summary>
        Public Sub Interrupt()
            Dim s = _socket
            If s IsNot Nothing Then s.Close()
        End Sub

        Public Sub Reset()
            Interrupt()
            Objects.Clear()
            _remoteHost = ""
            _version = SnmpmgrSNMPVersions.snmpverV2c
            _useIPv6 = False
            Community = "public" : User = "" : AuthenticationPassword = "" : EncryptionPassword = ""
            _engineId = New Byte() {}
            _ErrorStatus = 0 : _ErrorDescription = "noError"
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            Interrupt()
            MyBase.Dispose(disposing)
        End Sub

        ' ---- requests ----

        Private Sub Request(ByVal pduType As Byte)
            _ErrorStatus = 0
            _ErrorDescription = "noError"
            Dim pdu As Ber.Node
            If _version = SnmpmgrSNMPVersions.snmpverV3 Then
                pdu = RequestV3(pduType)
            Else
                Dim reqId = Rand.Next(1, Integer.MaxValue)
                Dim msg = Ber.Seq(Ber.Int(If(_version = SnmpmgrSNMPVersions.snmpverV1, 0, 1)), Ber.Str(Text.Encoding.ASCII.GetBytes(Community)), BuildPdu(pduType, reqId, Objects))
                pdu = Exchange(msg, Function(p) p.Children(0).AsLong = reqId)
            End If
            Dim status = CInt(pdu.Children(1).AsLong)
            Dim binds = pdu.Children(3).Children
            For i = 0 To Math.Min(binds.Count, Objects.Count) - 1
                ReadBinding(binds(i), Objects(i))
            Next
            _ErrorStatus = status
            _ErrorDescription = If(status >= 0 AndAlso status < ErrorNames.Length, ErrorNames(status), "error " & status)
            RaiseEvent OnResponse(Me, New SnmpmgrResponseEventArgs(_ErrorStatus, _ErrorDescription))
        End Sub

        Private Function RequestV3(ByVal pduType As Byte) As Ber.Node
            If _engineId.Length = 0 Then Discover()
            Dim auth = AuthenticationPassword <> ""
            Dim priv = auth AndAlso EncryptionPassword <> ""
            For attempt = 1 To 2
                Dim msgId = Rand.Next(1, Integer.MaxValue)
                Dim pdu = Exchange(BuildV3(pduType, Objects, auth, priv, msgId), Nothing)
                If pdu.Tag <> &HA8 Then Return pdu
                Dim oid = pdu.Children(3).Children(0).Children(0).AsOid
                Dim name As String = Nothing
                If Not ReportNames.TryGetValue(oid, name) Then name = oid
                ' A stale engine time or a restarted engine is learnt from the report and the request sent again.
                If attempt = 2 OrElse (name <> "usmStatsNotInTimeWindows" AndAlso name <> "usmStatsUnknownEngineIDs") Then
                    Throw New IPWorksException(302, "SNMPv3 report: " & name)
                End If
            Next
            Return Nothing
        End Function

        Private Shared Function BuildPdu(ByVal pduType As Byte, ByVal reqId As Integer, ByVal objs As List(Of SNMPObject)) As Ber.Node
            Dim binds As New List(Of Ber.Node)
            For Each o In objs
                binds.Add(Ber.Seq(Ber.Oid(o.Oid), If(pduType = &HA3, EncodeValue(o), Ber.Null())))
            Next
            Return New Ber.Node(pduType, Ber.Int(reqId), Ber.Int(0), Ber.Int(0), Ber.Seq(binds.ToArray()))
        End Function

        Private Shared Function EncodeValue(ByVal o As SNMPObject) As Ber.Node
            Dim text = o.Value.Trim()
            Select Case o.ObjectType
                Case SNMPObjectTypes.otInteger
                    Return Ber.Int(Long.Parse(text))
                Case SNMPObjectTypes.otCounter32, SNMPObjectTypes.otGauge32, SNMPObjectTypes.otTimeTicks, SNMPObjectTypes.otCounter64
                    Return Ber.Unsigned(CByte(o.ObjectType), ULong.Parse(text))
                Case SNMPObjectTypes.otIPAddress
                    Return New Ber.Node(&H40, IPAddress.Parse(text).GetAddressBytes())
                Case SNMPObjectTypes.otObjectID
                    Return Ber.Oid(text)
                Case SNMPObjectTypes.otNull
                    Return Ber.Null()
                Case Else
                    Return New Ber.Node(CByte(o.ObjectType), o.ValueB)
            End Select
        End Function

        Private Shared Sub ReadBinding(ByVal bind As Ber.Node, ByVal o As SNMPObject)
            o.Oid = bind.Children(0).AsOid
            Dim v = bind.Children(1)
            o.ObjectType = CType(v.Tag, SNMPObjectTypes)
            Select Case v.Tag
                Case &H2
                    o.Value = v.AsLong.ToString()
                Case &H41, &H42, &H43, &H46
                    o.Value = v.AsULong.ToString()
                Case &H40
                    o.Value = New IPAddress(v.Content).ToString()
                Case &H6
                    o.Value = v.AsOid
                Case &H5
                    o.Value = ""
                Case &H80
                    o.Value = "error: noSuchObject"
                Case &H81
                    o.Value = "error: noSuchInstance"
                Case &H82
                    o.Value = "error: endOfMibView"
                Case Else
                    o.ValueB = v.Content
            End Select
        End Sub

        ''' <summary>Sends one message and waits (Timeout seconds) for the answer whose PDU matches; returns that PDU.</summary>
        Private Function Exchange(ByVal msg As Ber.Node, ByVal matches As Func(Of Ber.Node, Boolean)) As Ber.Node
            If _remoteHost = "" Then Throw New IPWorksException(102, "No RemoteHost")
            Dim host = IPAddress.Parse(_remoteHost)
            Dim family = If(_useIPv6, AddressFamily.InterNetworkV6, AddressFamily.InterNetwork)
            If host.AddressFamily <> family Then Throw New IPWorksException(103, "The address " & _remoteHost & " is not " & If(_useIPv6, "IPv6", "IPv4") & " (see UseIPv6)")
            Dim sock As New Socket(family, SocketType.Dgram, ProtocolType.Udp)
            _socket = sock
            Try
                sock.Connect(New IPEndPoint(host, 161))
                Dim bytes = msg.Encode()
                Dim deadline = DateTime.UtcNow.AddSeconds(If(Timeout > 0, Timeout, 10))
                sock.Send(bytes)
                Dim buf(65535) As Byte
                Do
                    Dim left = CInt((deadline - DateTime.UtcNow).TotalMilliseconds)
                    If left <= 0 Then Throw New IPWorksException(301, "Timeout: no response from " & _remoteHost)
                    sock.ReceiveTimeout = left
                    Dim n As Integer
                    Try
                        n = sock.Receive(buf)
                    Catch ex As SocketException When ex.SocketErrorCode = SocketError.TimedOut OrElse ex.SocketErrorCode = SocketError.WouldBlock
                        Continue Do
                    End Try
                    Dim reply = New Byte(n - 1) {}
                    Array.Copy(buf, reply, n)
                    Dim pdu As Ber.Node
                    Try
                        pdu = If(_version = SnmpmgrSNMPVersions.snmpverV3, OpenV3(reply, msg), Ber.Decode(reply, 0).Children(2))
                    Catch ex As FormatException
                        Continue Do
                    End Try
                    If pdu IsNot Nothing AndAlso (matches Is Nothing OrElse matches(pdu)) Then Return pdu
                Loop
            Catch ex As SocketException
                Throw New IPWorksException(301, "No response from " & _remoteHost & ": " & ex.Message)
            Catch ex As ObjectDisposedException
                Throw New IPWorksException(302, "Interrupted")
            Finally
                _socket = Nothing
                sock.Close()
            End Try
        End Function

        ' ---- SNMPv3 / USM (RFC 3414, 3826) ----

        Private Function BuildV3(ByVal pduType As Byte, ByVal objs As List(Of SNMPObject), ByVal auth As Boolean, ByVal priv As Boolean, ByVal msgId As Integer) As Ber.Node
            Dim scoped = Ber.Seq(Ber.Str(_engineId), Ber.Str(New Byte() {}), BuildPdu(pduType, msgId, objs))
            Dim privParams = New Byte() {}
            Dim data As Ber.Node = scoped
            Dim boots = _engineBoots
            Dim time = EngineTime()
            If priv Then
                _salt += 1
                Dim key = LocalKey(EncryptionPassword)
                Dim plain = scoped.Encode()
                If EncryptionAlgorithm = SnmpmgrEncryptionAlgorithms.encraAES Then
                    privParams = BitConverter.GetBytes(_salt) : Array.Reverse(privParams)
                    data = Ber.Str(AesCfb(key, AesIv(boots, time, privParams), plain, True))
                Else
                    privParams = Concat(BigEndian(boots), BigEndian(CInt(_salt And &H7FFFFFFF)))
                    data = Ber.Str(DesCbc(key, privParams, plain, True))
                End If
            End If
            Dim flags = CByte(&H4 Or If(auth, 1, 0) Or If(priv, 2, 0))
            Dim secParams = Ber.Seq(Ber.Str(_engineId), Ber.Int(boots), Ber.Int(time), Ber.Str(Text.Encoding.UTF8.GetBytes(If(auth, User, If(_engineId.Length = 0, "", User)))),
                                    Ber.Str(New Byte(If(auth, 11, -1)) {}), Ber.Str(privParams))
            Dim msg = Ber.Seq(Ber.Int(3), Ber.Seq(Ber.Int(msgId), Ber.Int(65507), Ber.Str(New Byte() {flags}), Ber.Int(3)),
                              New Ber.Node(4, secParams.Encode()), data)
            msg.AuthKey = If(auth, LocalKey(AuthenticationPassword), Nothing)
            msg.MsgId = msgId
            Return msg
        End Function

        ''' <summary>Checks and opens an SNMPv3 answer; learns the engine's ID, boots and time; returns its PDU.</summary>
        Private Function OpenV3(ByVal reply As Byte(), ByVal sent As Ber.Node) As Ber.Node
            Dim msg = Ber.Decode(reply, 0)
            If msg.Children(1).Children(0).AsLong <> sent.MsgId Then Return Nothing
            Dim flags = msg.Children(1).Children(2).Content(0)
            Dim sec = Ber.Decode(reply, msg.Children(2).Start)
            Dim engineId = sec.Children(0).Content
            Dim authParams = sec.Children(4)
            If (flags And 1) <> 0 Then
                If sent.AuthKey Is Nothing Then Return Nothing
                Dim copy = CType(reply.Clone(), Byte())
                Array.Clear(copy, authParams.Start, authParams.Content.Length)
                If Not Hmac(sent.AuthKey, copy).SequenceEqual(authParams.Content) Then Throw New IPWorksException(303, "Authentication of the response failed")
            End If
            If _engineId.Length = 0 OrElse (flags And 1) <> 0 OrElse msg.Children(3).Tag <> 4 Then
                _engineId = engineId
                _engineBoots = CInt(sec.Children(1).AsLong)
                _engineTime = CInt(sec.Children(2).AsLong)
                _engineTimeAt = DateTime.UtcNow
            End If
            Dim scoped = msg.Children(3)
            If (flags And 2) <> 0 Then
                Dim key = LocalKey(EncryptionPassword)
                Dim salt = sec.Children(5).Content
                Dim plain = If(EncryptionAlgorithm = SnmpmgrEncryptionAlgorithms.encraAES,
                    AesCfb(key, AesIv(CInt(sec.Children(1).AsLong), CInt(sec.Children(2).AsLong), salt), scoped.Content, False),
                    DesCbc(key, salt, scoped.Content, False))
                scoped = Ber.Decode(plain, 0)
            End If
            Return scoped.Children(2)
        End Function

        Private Function EngineTime() As Integer
            If _engineId.Length = 0 Then Return 0
            Return _engineTime + CInt((DateTime.UtcNow - _engineTimeAt).TotalSeconds)
        End Function

        Private Function HashAlg() As HashAlgorithm
            Return If(AuthenticationProtocol = SnmpmgrAuthenticationProtocols.authpHMACSHA96, CType(SHA1.Create(), HashAlgorithm), MD5.Create())
        End Function

        ''' <summary>HMAC-MD5-96 or HMAC-SHA-96, as the localized key's length (16 or 20) says.</summary>
        Private Shared Function Hmac(ByVal key As Byte(), ByVal data As Byte()) As Byte()
            Using h As HMAC = If(key.Length = 20, CType(New HMACSHA1(key), HMAC), New HMACMD5(key))
                Return h.ComputeHash(data).Take(12).ToArray()
            End Using
        End Function

        ''' <summary>The password-to-key and key localization of RFC 3414 (A.2) with the authentication hash.</summary>
        Private Function LocalKey(ByVal password As String) As Byte()
            Dim cacheKey = AuthenticationProtocol & ":" & password & ":" & BitConverter.ToString(_engineId)
            Dim found As Byte() = Nothing
            If _keys.TryGetValue(cacheKey, found) Then Return found
            Dim pw = Text.Encoding.UTF8.GetBytes(password)
            If pw.Length = 0 Then Throw New IPWorksException(304, "Empty SNMPv3 password")
            Dim ku As Byte()
            Using h = HashAlg()
                Dim block(1048575) As Byte
                For i = 0 To block.Length - 1
                    block(i) = pw(i Mod pw.Length)
                Next
                ku = h.ComputeHash(block)
            End Using
            Using h = HashAlg()
                found = h.ComputeHash(Concat(ku, _engineId, ku))
            End Using
            _keys(cacheKey) = found
            Return found
        End Function

        Private Shared Function DesCbc(ByVal key As Byte(), ByVal salt As Byte(), ByVal data As Byte(), ByVal encrypt As Boolean) As Byte()
            Dim iv(7) As Byte
            For i = 0 To 7
                iv(i) = key(8 + i) Xor salt(i)
            Next
            If encrypt AndAlso data.Length Mod 8 <> 0 Then Array.Resize(data, data.Length + 8 - data.Length Mod 8)
            Using des As New DESCryptoServiceProvider With {.Mode = CipherMode.CBC, .Padding = PaddingMode.None}
                Using t = If(encrypt, des.CreateEncryptor(key.Take(8).ToArray(), iv), des.CreateDecryptor(key.Take(8).ToArray(), iv))
                    Return t.TransformFinalBlock(data, 0, data.Length - data.Length Mod 8)
                End Using
            End Using
        End Function

        Private Shared Function AesIv(ByVal boots As Integer, ByVal time As Integer, ByVal salt As Byte()) As Byte()
            Return Concat(BigEndian(boots), BigEndian(time), salt)
        End Function

        ''' <summary>AES-128 in CFB-128 mode, built on single-block encryption.</summary>
        Private Shared Function AesCfb(ByVal key As Byte(), ByVal iv As Byte(), ByVal data As Byte(), ByVal encrypt As Boolean) As Byte()
            Dim result(data.Length - 1) As Byte
            Using aes As New RijndaelManaged With {.Mode = CipherMode.ECB, .Padding = PaddingMode.None, .KeySize = 128, .BlockSize = 128}
                Using t = aes.CreateEncryptor(key.Take(16).ToArray(), New Byte(15) {})
                    Dim feedback = CType(iv.Clone(), Byte())
                    Dim stream(15) As Byte
                    For pos = 0 To data.Length - 1 Step 16
                        t.TransformBlock(feedback, 0, 16, stream, 0)
                        For i = 0 To Math.Min(16, data.Length - pos) - 1
                            result(pos + i) = data(pos + i) Xor stream(i)
                            feedback(i) = If(encrypt, result(pos + i), data(pos + i))
                        Next
                    Next
                End Using
            End Using
            Return result
        End Function

        Private Shared Function BigEndian(ByVal v As Integer) As Byte()
            Return New Byte() {CByte((v >> 24) And 255), CByte((v >> 16) And 255), CByte((v >> 8) And 255), CByte(v And 255)}
        End Function

        Private Shared Function Concat(ParamArray parts As Byte()()) As Byte()
            Return parts.SelectMany(Function(p) p).ToArray()
        End Function

        ''' <summary>BER encoding and decoding of the SNMP message parts.</summary>
        Friend NotInheritable Class Ber
            Friend Class Node
                Public Tag As Byte
                Public Content As Byte() = New Byte() {}
                Public Children As New List(Of Node)
                ''' <summary>Offset of the content in the decoded buffer.</summary>
                Public Start As Integer
                Public AuthKey As Byte()
                Public MsgId As Integer

                Public Sub New(ByVal tag As Byte, ByVal content As Byte())
                    Me.Tag = tag
                    Me.Content = content
                End Sub

                Public Sub New(ByVal tag As Byte, ParamArray children As Node())
                    Me.Tag = tag
                    Me.Children.AddRange(children)
                End Sub

                Public ReadOnly Property IsConstructed As Boolean
                    Get
                        Return (Tag And &H20) <> 0
                    End Get
                End Property

                Public Function Encode() As Byte()
                    Dim body = If(IsConstructed, Children.SelectMany(Function(c) c.Encode()).ToArray(), Content)
                    Dim header As New List(Of Byte) From {Tag}
                    If body.Length < 128 Then
                        header.Add(CByte(body.Length))
                    Else
                        Dim len = BigEndian(body.Length).SkipWhile(Function(b) b = 0).ToArray()
                        header.Add(CByte(&H80 Or len.Length))
                        header.AddRange(len)
                    End If
                    Dim bytes = Concat(header.ToArray(), body)
                    ' SNMPv3 authentication: the HMAC of the whole message goes into the 12 bytes kept for it.
                    If AuthKey IsNot Nothing Then
                        Dim sec = Decode(bytes, Decode(bytes, 0).Children(2).Start)
                        Array.Copy(Hmac(AuthKey, bytes), 0, bytes, sec.Children(4).Start, 12)
                    End If
                    Return bytes
                End Function

                Public ReadOnly Property AsLong As Long
                    Get
                        Dim v As Long = If(Content.Length > 0 AndAlso Content(0) >= 128, -1, 0)
                        For Each b In Content
                            v = (v << 8) Or b
                        Next
                        Return v
                    End Get
                End Property

                Public ReadOnly Property AsULong As ULong
                    Get
                        Dim v As ULong = 0
                        For Each b In Content
                            v = (v << 8) Or b
                        Next
                        Return v
                    End Get
                End Property

                Public ReadOnly Property AsOid As String
                    Get
                        Dim arcs As New List(Of ULong)
                        Dim v As ULong = 0
                        For Each b In Content
                            v = (v << 7) Or CULng(b And &H7F)
                            If b < 128 Then arcs.Add(v) : v = 0
                        Next
                        If arcs.Count = 0 Then Return ""
                        Dim first = Math.Min(arcs(0) \ 40UL, 2UL)
                        arcs.Insert(1, arcs(0) - first * 40UL)
                        arcs(0) = first
                        Return String.Join(".", arcs)
                    End Get
                End Property
            End Class

            Public Shared Function Seq(ParamArray children As Node()) As Node
                Return New Node(&H30, children)
            End Function

            Public Shared Function Int(ByVal v As Long) As Node
                Dim bytes = BitConverter.GetBytes(v).Reverse().ToList()
                While bytes.Count > 1 AndAlso ((bytes(0) = 0 AndAlso bytes(1) < 128) OrElse (bytes(0) = 255 AndAlso bytes(1) >= 128))
                    bytes.RemoveAt(0)
                End While
                Return New Node(2, bytes.ToArray())
            End Function

            Public Shared Function Unsigned(ByVal tag As Byte, ByVal v As ULong) As Node
                Dim bytes = BitConverter.GetBytes(v).Reverse().SkipWhile(Function(b) b = 0).ToList()
                If bytes.Count = 0 OrElse bytes(0) >= 128 Then bytes.Insert(0, 0)
                Return New Node(tag, bytes.ToArray())
            End Function

            Public Shared Function Str(ByVal v As Byte()) As Node
                Return New Node(4, v)
            End Function

            Public Shared Function Null() As Node
                Return New Node(5, New Byte() {})
            End Function

            Public Shared Function Oid(ByVal dotted As String) As Node
                Dim arcs = dotted.Trim().TrimStart("."c).Split("."c).Select(Function(a) ULong.Parse(a)).ToList()
                If arcs.Count < 2 Then Throw New IPWorksException(104, "Invalid OID: " & dotted)
                arcs(1) += arcs(0) * 40UL
                arcs.RemoveAt(0)
                Dim bytes As New List(Of Byte)
                For Each a In arcs
                    Dim part As New List(Of Byte) From {CByte(a And &H7FUL)}
                    a >>= 7
                    While a > 0
                        part.Insert(0, CByte((a And &H7FUL) Or &H80UL))
                        a >>= 7
                    End While
                    bytes.AddRange(part)
                Next
                Return New Node(6, bytes.ToArray())
            End Function

            ''' <summary>Decodes the element at pos (FormatException if the bytes are not BER).</summary>
            Public Shared Function Decode(ByVal buf As Byte(), ByVal pos As Integer) As Node
                Try
                    Dim tag = buf(pos)
                    Dim len As Integer = buf(pos + 1)
                    pos += 2
                    If len >= 128 Then
                        Dim n = len And &H7F
                        len = 0
                        For i = 1 To n
                            len = (len << 8) Or buf(pos) : pos += 1
                        Next
                    End If
                    If pos + len > buf.Length Then Throw New FormatException("BER length")
                    Dim content(len - 1) As Byte
                    Array.Copy(buf, pos, content, 0, len)
                    Dim node As New Node(tag, content) With {.Start = pos}
                    If node.IsConstructed Then
                        Dim p = pos
                        While p < pos + len
                            Dim child = Decode(buf, p)
                            node.Children.Add(child)
                            p = child.Start + child.Content.Length
                        End While
                    End If
                    Return node
                Catch ex As IndexOutOfRangeException
                    Throw New FormatException("BER", ex)
                End Try
            End Function
        End Class
    End Class

End Namespace
