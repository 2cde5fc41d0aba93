Imports System.Data.SQLite

''' <summary>
''' What the typed table adapters share: Fill reads the whole table of the same name from the
''' database that My.Settings.ConnectionString names; Adapter holds the commands that write a
''' filled table's changes back.
''' </summary>
Public MustInherit Class SQLiteTableAdapter
    Inherits System.ComponentModel.Component

    Private ReadOnly _table As String
    Private _adapter As SQLiteDataAdapter

    Protected Sub New(ByVal table As String)
        _table = table
    End Sub

    Public Property ClearBeforeFill As Boolean = True

    Public ReadOnly Property Adapter As SQLiteDataAdapter
        Get
            If _adapter Is Nothing Then
                _adapter = New SQLiteDataAdapter("SELECT * FROM [" & _table & "]", New SQLiteConnection(My.Settings.ConnectionString))
                Dim builder As New SQLiteCommandBuilder(_adapter)
                _adapter.InsertCommand = builder.GetInsertCommand()
            End If
            Return _adapter
        End Get
    End Property

    Public Function Fill(ByVal dataTable As DataTable) As Integer
        If ClearBeforeFill Then dataTable.Clear()
        Using connection As New SQLiteConnection(My.Settings.ConnectionString)
            Using da As New SQLiteDataAdapter("SELECT * FROM [" & _table & "]", connection)
                Return da.Fill(dataTable)
            End Using
        End Using
    End Function
End Class

Namespace DNSBLFileDataSetTableAdapters
    Public Class dnsblfileTableAdapter
        Inherits SQLiteTableAdapter
        Public Sub New()
            MyBase.New("dnsblfile")
        End Sub
    End Class
End Namespace

Namespace DNSblFileIPV6DataSetTableAdapters
    Public Class dnsblfileIPV6TableAdapter
        Inherits SQLiteTableAdapter
        Public Sub New()
            MyBase.New("dnsblfileIPV6")
        End Sub
    End Class
End Namespace

Namespace NR4DataSetTableAdapters
    Public Class dnsblTableAdapter
        Inherits SQLiteTableAdapter
        Public Sub New()
            MyBase.New("dnsbl")
        End Sub
    End Class
End Namespace

Namespace NR4Blacklist_IPV6TableAdapters
    Public Class dnsbl_Ipv6TableAdapter
        Inherits SQLiteTableAdapter
        Public Sub New()
            MyBase.New("dnsbl_Ipv6")
        End Sub
    End Class
End Namespace

Namespace NR4DataSet1TableAdapters
    Public Class BlackListSettingsTableAdapter
        Inherits SQLiteTableAdapter
        Public Sub New()
            MyBase.New("BlackListSettings")
        End Sub
    End Class
End Namespace

Namespace BlackListAddDataSetTableAdapters
    Public Class DNSblacklistaddTableAdapter
        Inherits SQLiteTableAdapter
        Public Sub New()
            MyBase.New("DNSblacklistadd")
        End Sub
    End Class
End Namespace
