' Stand-in for nsoftware.IPWorksSSNMP.SNMPObject and the Objects list of Snmpmgr: one variable
' binding (OID, type, value). The value is kept as bytes (ValueB): the raw octets of a string, and
' the text form (decimal, dotted) of any other type, which Value shows as text.
Namespace nsoftware.IPWorksSSNMP

    ''' <summary>Types of a variable binding (their BER tags). The parts name both "ot" and "sot" forms.</summary>
    Public Enum SNMPObjectTypes
        otInteger = 2
        otOctetString = 4
        otNull = 5
        otObjectID = 6
        otIPAddress = &H40
        otCounter32 = &H41
        otGauge32 = &H42
        otTimeTicks = &H43
        otOpaque = &H44
        otCounter64 = &H46
        otNoSuchObject = &H80
        otNoSuchInstance = &H81
        otEndOfMibView = &H82
        sotInteger = 2
        sotOctetString = 4
        sotGauge32 = &H42
    End Enum

    Public Class SNMPObject
        Private _value As Byte() = New Byte() {}

        Public Sub New(ByVal oid As String)
            Me.New(oid, Nothing, SNMPObjectTypes.otNull)
        End Sub

        Public Sub New(ByVal oid As String, ByVal value As Byte())
            Me.New(oid, value, If(value Is Nothing, SNMPObjectTypes.otNull, SNMPObjectTypes.otOctetString))
        End Sub

        Public Sub New(ByVal oid As String, ByVal value As Byte(), ByVal objectType As SNMPObjectTypes)
            Me.Oid = oid
            Me.ObjectType = objectType
            If value IsNot Nothing Then ValueB = value
        End Sub

        Public Property Oid As String
        Public Property ObjectType As SNMPObjectTypes

        ''' <summary>The value as text: a string's octets one character each, else its decimal or dotted form.</summary>
        Public Property Value As String
            Get
                Return Latin1.GetString(_value)
            End Get
            Set(ByVal v As String)
                _value = Latin1.GetBytes(If(v, ""))
            End Set
        End Property

        Public Property ValueB As Byte()
            Get
                Return CType(_value.Clone(), Byte())
            End Get
            Set(ByVal v As Byte())
                _value = If(v Is Nothing, New Byte() {}, CType(v.Clone(), Byte()))
            End Set
        End Property

        ''' <summary>Takes length bytes from offset (as many as the array holds).</summary>
        Public Sub SetValue(ByVal value As Byte(), ByVal offset As Integer, ByVal length As Integer)
            If value Is Nothing Then value = New Byte() {}
            offset = Math.Max(0, Math.Min(offset, value.Length))
            length = Math.Max(0, Math.Min(length, value.Length - offset))
            _value = New Byte(length - 1) {}
            Array.Copy(value, offset, _value, 0, length)
        End Sub

        Friend Shared ReadOnly Latin1 As Text.Encoding = Text.Encoding.GetEncoding(28591)
    End Class

    ''' <summary>The Objects of an Snmpmgr: the bindings of the next request, replaced by those of the response.</summary>
    Public Class SNMPObjectList
        Inherits List(Of SNMPObject)
    End Class

End Namespace
