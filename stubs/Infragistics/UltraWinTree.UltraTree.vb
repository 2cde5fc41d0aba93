' Stand-in for Infragistics.Win.UltraWinTree.UltraTree: a Windows Forms TreeView whose nodes are
' found by key (Nodes(key), a duplicate key throws), with the active node, the selected nodes and
' images left of a node's text. Connector style and scroll bars only keep their value.
' See README.md, stubs/Infragistics.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinTree

    Public Enum SortType
        [Default] = 0
        None = 1
        Ascending = 2
        Descending = 3
    End Enum

    Public Enum NodeConnectorStyle
        [Default] = 0
        None = 1
        Dotted = 2
        Dashed = 3
        Solid = 4
    End Enum

    Public Enum Scrollbar
        [Default] = 0
        Show = 1
        ShowIfNeeded = 2
        Hide = 3
    End Enum

    Public Class Override
        Public Property Sort As SortType
    End Class

    Public Class UltraTree
        Inherits TreeView
        Implements ISupportInitialize

        Private _nodes As TreeNodesCollection
        Private _override As New Override

        Public Shadows ReadOnly Property Nodes As TreeNodesCollection
            Get
                If _nodes Is Nothing Then _nodes = New TreeNodesCollection(MyBase.Nodes)
                Return _nodes
            End Get
        End Property

        Public Property NodeConnectorStyle As NodeConnectorStyle
        Public Property NodeConnectorColor As Color
        Public Property ImageTransparentColor As Color
        Public Shadows Property Scrollable As Scrollbar

        ''' <summary>Sort Ascending keeps the nodes in text order.</summary>
        Public Property Override As Override
            Get
                Return _override
            End Get
            Set(ByVal value As Override)
                _override = value
                Sorted = value IsNot Nothing AndAlso value.Sort = SortType.Ascending
            End Set
        End Property

        Public Property ActiveNode As UltraTreeNode
            Get
                Return TryCast(SelectedNode, UltraTreeNode)
            End Get
            Set(ByVal value As UltraTreeNode)
                SelectedNode = value
            End Set
        End Property

        ''' <summary>The tree selects one node at a time: the active one.</summary>
        Public ReadOnly Property SelectedNodes As List(Of UltraTreeNode)
            Get
                Dim l As New List(Of UltraTreeNode)
                If ActiveNode IsNot Nothing Then l.Add(ActiveNode)
                Return l
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraTreeNode
        Inherits TreeNode

        Private _nodes As TreeNodesCollection

        Public Sub New(ByVal key As String, ByVal text As String)
            MyBase.New(text)
            Name = key
        End Sub

        Public ReadOnly Property Key As String
            Get
                Return Name
            End Get
        End Property

        Public Shadows ReadOnly Property Nodes As TreeNodesCollection
            Get
                If _nodes Is Nothing Then _nodes = New TreeNodesCollection(MyBase.Nodes)
                Return _nodes
            End Get
        End Property

        Public Shadows ReadOnly Property Parent As UltraTreeNode
            Get
                Return TryCast(MyBase.Parent, UltraTreeNode)
            End Get
        End Property

        ''' <summary>Images shown left of the text: the first one that the tree's ImageList holds is the node's image.</summary>
        Public ReadOnly Property LeftImages As New LeftImagesCollection(Me)
    End Class

    Public Class LeftImagesCollection
        Inherits List(Of Image)
        Private ReadOnly _node As UltraTreeNode

        Friend Sub New(ByVal node As UltraTreeNode)
            _node = node
        End Sub

        Public Shadows Sub Add(ByVal img As Image)
            MyBase.Add(img)
            Dim il = If(_node.TreeView Is Nothing, Nothing, _node.TreeView.ImageList)
            If il Is Nothing OrElse Count > 1 Then Return
            For i = 0 To il.Images.Count - 1
                If il.Images(i) Is img Then _node.ImageIndex = i : _node.SelectedImageIndex = i
            Next
        End Sub
    End Class

    Public Class TreeNodesCollection
        Implements IEnumerable(Of UltraTreeNode)
        Private ReadOnly _inner As TreeNodeCollection

        Friend Sub New(ByVal inner As TreeNodeCollection)
            _inner = inner
        End Sub

        Public Function Add(ByVal key As String, ByVal text As String) As UltraTreeNode
            If Exists(key) Then Throw New ArgumentException("Key already exists: " & key)
            Dim n As New UltraTreeNode(key, text)
            _inner.Add(n)
            Return n
        End Function

        Public Function Exists(ByVal key As String) As Boolean
            Return _inner.ContainsKey(key)
        End Function

        Default Public ReadOnly Property Item(ByVal key As String) As UltraTreeNode
            Get
                If Not Exists(key) Then Throw New KeyNotFoundException("No node with key " & key)
                Return DirectCast(_inner(key), UltraTreeNode)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraTreeNode
            Get
                Return DirectCast(_inner(index), UltraTreeNode)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _inner.Count
            End Get
        End Property

        Public Sub Remove(ByVal node As UltraTreeNode)
            _inner.Remove(node)
        End Sub

        Public Sub Clear()
            _inner.Clear()
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of UltraTreeNode) Implements IEnumerable(Of UltraTreeNode).GetEnumerator
            Return _inner.Cast(Of UltraTreeNode)().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class
End Namespace
