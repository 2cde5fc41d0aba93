' Stand-in for Infragistics.Win.UltraWinDataSource.UltraDataSource: an in-memory data source whose
' band columns and rows live in a DataTable; a grid bound to it (DataSource = it) shows that table.
' See README.md, stubs/Infragistics.
Imports System.Collections
Imports System.ComponentModel
Imports System.Data

Namespace Infragistics.Win.UltraWinDataSource

    Public Class UltraDataColumn
        Public Sub New(ByVal key As String)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As String
        Public Property DataType As Type = GetType(String)
        ''' <summary>The value a new row holds in this column.</summary>
        Public Property DefaultValue As Object
    End Class

    Public Class UltraDataColumnsCollection
        Private ReadOnly _table As DataTable
        Private ReadOnly _rows As UltraDataRowsCollection
        Friend Sub New(ByVal table As DataTable, ByVal rows As UltraDataRowsCollection)
            _table = table
            _rows = rows
        End Sub
        Public Function Add(ByVal key As String, Optional ByVal dataType As Type = Nothing) As UltraDataColumn
            Dim c As New UltraDataColumn(key)
            If dataType IsNot Nothing Then c.DataType = dataType
            _rows.OnOwnThread(Sub() _table.Columns.Add(key, c.DataType))
            Return c
        End Function
        Public Sub Clear()
            _rows.OnOwnThread(Sub() _table.Columns.Clear())
        End Sub
        Public Sub AddRange(ByVal columns As Object())
            For Each c As UltraDataColumn In columns
                _table.Columns.Add(c.Key, c.DataType).DefaultValue = If(c.DefaultValue, DBNull.Value)
            Next
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _table.Columns.Count
            End Get
        End Property
    End Class

    ''' <summary>A row the designers add, with its cell values in column order; or a row of the source (Rows(i)).</summary>
    Public Class UltraDataRow
        Public Sub New(ByVal cellValues As Object())
            Me.CellValues = cellValues
        End Sub
        Friend Sub New(ByVal rows As UltraDataRowsCollection, ByVal row As DataRow)
            _rows = rows
            _row = row
        End Sub
        Friend ReadOnly CellValues As Object()
        Private ReadOnly _rows As UltraDataRowsCollection
        Private ReadOnly _row As DataRow
        ''' <summary>Sets the value of this row's cell in the column with that key.</summary>
        Public Sub SetCellValue(ByVal key As String, ByVal value As Object)
            _rows.OnOwnThread(Sub() _row(key) = If(value, DBNull.Value))
        End Sub
    End Class

    Public Class UltraDataBand
        Friend Sub New(ByVal table As DataTable, ByVal rows As UltraDataRowsCollection)
            Columns = New UltraDataColumnsCollection(table, rows)
        End Sub
        Public ReadOnly Property Columns As UltraDataColumnsCollection
    End Class

    Public Class UltraDataRowsCollection
        Private ReadOnly _table As DataTable
        Friend Sub New(ByVal table As DataTable)
            _table = table
        End Sub
        ''' <summary>Adds a row holding these cell values, in column order.</summary>
        Public Function Add(ByVal cellValues As Object()) As DataRow
            Dim row As DataRow = Nothing
            OnOwnThread(Sub() row = _table.Rows.Add(cellValues))
            Return row
        End Function
        ''' <summary>Adds an empty row.</summary>
        Public Function Add() As DataRow
            Return Add(New Object() {})
        End Function
        Public Sub AddRange(ByVal rows As Object())
            For Each r As UltraDataRow In rows
                Add(r.CellValues)
            Next
        End Sub
        Public Sub Clear()
            OnOwnThread(Sub() _table.Rows.Clear())
        End Sub
        Public Sub RemoveAt(ByVal index As Integer)
            OnOwnThread(Sub() _table.Rows.RemoveAt(index))
        End Sub
        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraDataRow
            Get
                Return New UltraDataRow(Me, _table.Rows(index))
            End Get
        End Property
        ''' <summary>The thread that made the source (its form's): bound grids follow its rows and columns changing there.</summary>
        Friend Context As Threading.SynchronizationContext
        Friend OwnThread As Integer
        Friend Sub OnOwnThread(ByVal change As Action)
            If Context Is Nothing OrElse Threading.Thread.CurrentThread.ManagedThreadId = OwnThread Then
                SyncLock _table
                    change()
                End SyncLock
            Else
                Dim failure As Exception = Nothing
                Context.Send(Sub(o)
                                 Try
                                     OnOwnThread(change)
                                 Catch ex As Exception
                                     failure = ex
                                 End Try
                             End Sub, Nothing)
                If failure IsNot Nothing Then Throw failure
            End If
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _table.Rows.Count
            End Get
        End Property
    End Class

    Public Class UltraDataSource
        Inherits Component
        Implements IListSource, ISupportInitialize

        Private ReadOnly _table As New DataTable("Band 0")

        Public Sub New()
            Rows = New UltraDataRowsCollection(_table)
            Band = New UltraDataBand(_table, Rows)
            Rows.Context = Threading.SynchronizationContext.Current
            Rows.OwnThread = Threading.Thread.CurrentThread.ManagedThreadId
        End Sub
        Public Sub New(ByVal container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public ReadOnly Property Band As UltraDataBand
        Public ReadOnly Property Rows As UltraDataRowsCollection

        Public ReadOnly Property ContainsListCollection As Boolean Implements IListSource.ContainsListCollection
            Get
                Return False
            End Get
        End Property
        Public Function GetList() As IList Implements IListSource.GetList
            Return CType(_table, IListSource).GetList()
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
