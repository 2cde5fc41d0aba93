''' <summary>
''' The IPv4 results the main grid shows: table dnsbl, one row per enabled blacklist server.
''' </summary>
Public Class NR4DataSet
    Inherits DataSet

    Public Sub New()
        DataSetName = "NR4DataSet"
        dnsbl = New BlacklistResultTable("dnsbl")
        Tables.Add(dnsbl)
    End Sub

    Public ReadOnly Property dnsbl As BlacklistResultTable
End Class

''' <summary>
''' The IPv6 results: table dnsbl_Ipv6, with the same columns as NR4DataSet.dnsbl.
''' </summary>
Public Class NR4Blacklist_IPV6
    Inherits DataSet

    Public Sub New()
        DataSetName = "NR4Blacklist_IPV6"
        dnsbl_Ipv6 = New BlacklistResultTable("dnsbl_Ipv6")
        Tables.Add(dnsbl_Ipv6)
    End Sub

    Public ReadOnly Property dnsbl_Ipv6 As BlacklistResultTable
End Class

''' <summary>
''' A results table: server, listed YES/NO, the answer's return value, its description, the
''' removal URL, and the More and Printer columns of the grid band.
''' </summary>
Public Class BlacklistResultTable
    Inherits DataTable

    Public Sub New()
        For Each name As String In {"Black List Server", "Black Listed", "Return Value", "Description", "URL", "More", "Printer"}
            Columns.Add(name, GetType(String))
        Next
    End Sub

    Public Sub New(ByVal tableName As String)
        Me.New()
        Me.TableName = tableName
    End Sub

    Public ReadOnly Property Black_List_ServerColumn As DataColumn
        Get
            Return Columns("Black List Server")
        End Get
    End Property

    Public ReadOnly Property Black_ListedColumn As DataColumn
        Get
            Return Columns("Black Listed")
        End Get
    End Property

    Public ReadOnly Property URLColumn As DataColumn
        Get
            Return Columns("URL")
        End Get
    End Property
End Class
