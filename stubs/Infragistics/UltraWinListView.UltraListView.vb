' Stand-in for Infragistics.Win.UltraWinListView.UltraListView: a Windows Forms ListBox showing its
' items' texts. Items are found by index and carry their key; an item moves from one list to another
' by Remove and Add. The user's selection is SelectedItems and raises ItemSelectionChanged; a
' selection the code makes raises nothing. Styling settings only keep their value. See README.md,
' stubs/Infragistics.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinListView

    Public Enum UltraListViewStyle
        Details = 0
        List = 1
    End Enum

    Public Class UltraListViewItemSettings
        Public Property AllowEdit As Infragistics.Win.DefaultableBoolean
        Public Property HideSelection As Boolean = True
    End Class

    Public Class UltraListViewSettingsList
        Public Property ImageSize As Size
        Public Property MultiColumn As Boolean = True
    End Class

    Public Class ItemSelectionChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class UltraListViewItem
        Friend Owner As UltraListView
        Public Sub New(ByVal key As String, ByVal value As Object)
            Me.Key = key
            Me.Value = value
        End Sub
        Public ReadOnly Property Key As String
        Public Property Value As Object
        ''' <summary>The position in its list (-1 when in none).</summary>
        Public ReadOnly Property Index As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.Items.IndexOf(Me))
            End Get
        End Property
        ''' <summary>Makes this the list's active (and selected) item.</summary>
        Public Sub Activate()
            If Owner IsNot Nothing Then Owner.SelectedItems.Add(Me)
        End Sub
        Public Overrides Function ToString() As String
            Return If(Value, Key).ToString()
        End Function
    End Class

    Public Class UltraListViewItemsCollection
        Private ReadOnly _owner As UltraListView
        Private ReadOnly _items As New List(Of UltraListViewItem)
        Friend Sub New(ByVal owner As UltraListView)
            _owner = owner
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraListViewItem
            Get
                Return _items(index)
            End Get
        End Property
        Public Function IndexOf(ByVal item As UltraListViewItem) As Integer
            Return _items.IndexOf(item)
        End Function
        Public Function Add(ByVal key As String, ByVal value As Object) As UltraListViewItem
            Return Add(New UltraListViewItem(key, value))
        End Function
        Public Function Add(ByVal item As UltraListViewItem) As UltraListViewItem
            item.Owner = _owner
            _items.Add(item)
            _owner.ShowItems()
            Return item
        End Function
        Public Sub Remove(ByVal item As UltraListViewItem)
            _owner.SelectedItems.Remove(item)
            _items.Remove(item)
            item.Owner = Nothing
            _owner.ShowItems()
        End Sub
        Public Sub Clear()
            _owner.SelectedItems.Clear()
            _items.Clear()
            _owner.ShowItems()
        End Sub
    End Class

    Public Class UltraListViewSelectedItemsCollection
        Private ReadOnly _owner As UltraListView
        Private ReadOnly _items As New List(Of UltraListViewItem)
        Friend Sub New(ByVal owner As UltraListView)
            _owner = owner
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraListViewItem
            Get
                Return _items(index)
            End Get
        End Property
        ''' <summary>Selects the item (the list selects one at a time).</summary>
        Public Sub Add(ByVal item As UltraListViewItem)
            _items.Clear()
            _items.Add(item)
            _owner.ShowSelection()
        End Sub
        Public Sub Clear()
            _items.Clear()
            _owner.ShowSelection()
        End Sub
        Friend Sub Remove(ByVal item As UltraListViewItem)
            _items.Remove(item)
        End Sub
        Friend Sub SetFromUser(ByVal item As UltraListViewItem)
            _items.Clear()
            If item IsNot Nothing Then _items.Add(item)
        End Sub
    End Class

    Public Class UltraListView
        Inherits ListBox
        Implements ISupportInitialize

        Private _showing As Boolean

        Public Event ItemSelectionChanged(ByVal sender As Object, ByVal e As ItemSelectionChangedEventArgs)

        Public Sub New()
            Items = New UltraListViewItemsCollection(Me)
            SelectedItems = New UltraListViewSelectedItemsCollection(Me)
            IntegralHeight = False
        End Sub

        Public Shadows ReadOnly Property Items As UltraListViewItemsCollection
        Public Shadows ReadOnly Property SelectedItems As UltraListViewSelectedItemsCollection
        Public ReadOnly Property ItemSettings As New UltraListViewItemSettings
        Public ReadOnly Property ViewSettingsList As New UltraListViewSettingsList
        Public Property View As UltraListViewStyle

        Friend Sub ShowItems()
            _showing = True
            Try
                MyBase.Items.Clear()
                For i As Integer = 0 To Items.Count - 1
                    MyBase.Items.Add(Items(i))
                Next
            Finally
                _showing = False
            End Try
            ShowSelection()
        End Sub

        Friend Sub ShowSelection()
            _showing = True
            Try
                SelectedIndex = If(SelectedItems.Count = 0, -1, SelectedItems(0).Index)
            Finally
                _showing = False
            End Try
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If _showing Then Return
            SelectedItems.SetFromUser(If(SelectedIndex < 0, Nothing, Items(SelectedIndex)))
            RaiseEvent ItemSelectionChanged(Me, New ItemSelectionChangedEventArgs())
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
