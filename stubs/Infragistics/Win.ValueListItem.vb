' Stand-in for Infragistics.Win.ValueListItem and ValueListItemsCollection: the items of the
' combo and option-set editors (a data value shown by its display text). See README.md, stubs/Infragistics.
Namespace Infragistics.Win

    Public Enum ValueListSortStyle
        None = 0
        Ascending = 1
        Descending = 2
        AscendingByValue = 3
        DescendingByValue = 4
    End Enum

    Public Class ValueListItem
        Private _display As String

        Public Sub New()
        End Sub
        Public Sub New(ByVal dataValue As Object, Optional ByVal displayText As String = Nothing)
            Me.DataValue = dataValue
            _display = displayText
        End Sub

        Public Property DataValue As Object
        Public Property Appearance As Infragistics.Win.Appearance
        ''' <summary>The text shown; the data value's text when none is set.</summary>
        Public Property DisplayText As String
            Get
                If _display IsNot Nothing Then Return _display
                Return If(DataValue Is Nothing, "", DataValue.ToString())
            End Get
            Set(ByVal value As String)
                _display = value
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return DisplayText
        End Function
    End Class

    ''' <summary>The items of an editor; the owner hears of each change (index, item; -1 for a clear).</summary>
    Public Class ValueListItemsCollection
        Inherits System.Collections.ObjectModel.Collection(Of ValueListItem)

        Friend Changed As Action(Of Integer, ValueListItem, Boolean)

        ''' <summary>Adds an item for a data value (shown by its text), as Items.Add("text") does.</summary>
        Public Overloads Function Add(ByVal dataValue As Object, Optional ByVal displayText As String = Nothing) As ValueListItem
            Dim item As ValueListItem = TryCast(dataValue, ValueListItem)
            If item Is Nothing Then item = New ValueListItem(dataValue, displayText)
            MyBase.Add(item)
            Return item
        End Function

        ''' <summary>Removes the item at an index.</summary>
        Public Overloads Sub Remove(ByVal index As Integer)
            RemoveAt(index)
        End Sub

        Public Sub AddRange(ByVal items As ValueListItem())
            For Each i As ValueListItem In items
                MyBase.Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As ValueListItem)
            MyBase.InsertItem(index, item)
            If Changed IsNot Nothing Then Changed(index, item, True)
        End Sub
        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Dim item As ValueListItem = Me(index)
            MyBase.RemoveItem(index)
            If Changed IsNot Nothing Then Changed(index, item, False)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If Changed IsNot Nothing Then Changed(-1, Nothing, False)
        End Sub
        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As ValueListItem)
            RemoveItem(index)
            InsertItem(index, item)
        End Sub
    End Class

End Namespace
