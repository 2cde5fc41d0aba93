' Stand-in for Infragistics.Win.UltraWinGrid.UltraGrid: a Windows Forms DataGridView bound to the grid's
' data source (a BindingSource, DataSet with DataMember, DataTable, UltraDataSource or any list). Rows,
' cells and columns are found by index or key (keys ignore case); a row is its data item, so cell values
' are read and written in the data source; a column inserted by the code gets a column in the
' underlying DataTable (or, for other lists, an unbound grid column). Row and cell appearances (fore
' and back colour, bold) are drawn; other styling only keeps its value. Writes from other threads are passed to
' the grid's thread. See README.md, stubs/Infragistics.
Imports System.Collections
Imports System.ComponentModel
Imports System.Data

Namespace Infragistics.Win.UltraWinGrid

    Public Enum SortIndicator
        None = 0
        Ascending = 1
        Descending = 2
        Disabled = 3
    End Enum

    Public Enum Activation
        AllowEdit = 0
        ActivateOnly = 1
        NoEdit = 2
        Disabled = 3
        ActivateNoEdit = 4
    End Enum

    Public Enum ViewStyle
        MultiBand = 0
        SingleBand = 1
    End Enum

    Public Enum ShowBandLabels
        All = 0
        None = 1
    End Enum

    Public Class RowLayoutColumnInfo
        Public Property PreferredCellSize As Size
    End Class

    Public Enum RowLayoutSizing
        None = 0
        Horizontal = 1
        Vertical = 2
        Both = 3
    End Enum

    Public Enum RowSizing
        [Default] = 0
        Fixed = 1
        Free = 2
        AutoFixed = 3
        AutoFree = 4
        Sychronized = 5
    End Enum

    Public Enum SelectType
        [Default] = 0
        None = 1
        [Single] = 2
        Extended = 3
        SingleAutoDrag = 4
        ExtendedAutoDrag = 5
    End Enum

    ''' <summary>Settings of a band that only keep their value.</summary>
    Public Class BandOverride
        Public Property AllowRowLayoutCellSizing As RowLayoutSizing
    End Class

    Public Class BandHeader
        Public Property Caption As String = ""
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property Enabled As Boolean = True
    End Class

    Public Class EmptyRowSettings
        Public Property CellAppearance As Infragistics.Win.Appearance
        Public Property RowAppearance As Infragistics.Win.Appearance
    End Class

    ''' <summary>The band's sorted columns: Clear takes the sort glyph off them.</summary>
    Public Class SortedColumnsCollection
        Private ReadOnly _band As UltraGridBand
        Friend Sub New(ByVal band As UltraGridBand)
            _band = band
        End Sub
        Public Sub Clear()
            For Each c As UltraGridColumn In _band.Columns
                If c.SortIndicator = SortIndicator.Ascending OrElse c.SortIndicator = SortIndicator.Descending Then c.SortIndicator = SortIndicator.None
            Next
        End Sub
    End Class

    Public Enum AutoFitStyle
        None = 0
        ResizeAllColumns = 1
        ExtendLastColumn = 2
    End Enum

    Public Enum AllowAddNew
        [Default] = 0
        No = 1
        Yes = 2
        TemplateOnBottom = 3
        TemplateOnTop = 4
        TemplateOnTopWithTabRepeat = 5
        FixedAddRowOnTop = 6
        FixedAddRowOnBottom = 7
    End Enum

    Public Enum CellClickAction
        [Default] = 0
        Edit = 1
        RowSelect = 2
        CellSelect = 3
        EditAndSelectText = 4
    End Enum

    Public Enum HeaderClickAction
        [Default] = 0
        [Select] = 1
        SortSingle = 2
        SortMulti = 3
        ExternalSortSingle = 4
        ExternalSortMulti = 5
    End Enum

    Public Enum ScrollBounds
        ScrollToLastItem = 0
        ScrollToFill = 1
    End Enum

    Public Enum ScrollStyle
        Deferred = 0
        Immediate = 1
    End Enum

    Public Class ColumnHeader
        Private ReadOnly _column As UltraGridColumn
        Friend Sub New(ByVal column As UltraGridColumn)
            _column = column
        End Sub
        Public Property Caption As String
            Get
                Return _column.GridColumn.HeaderText
            End Get
            Set(ByVal value As String)
                _column.GridColumn.HeaderText = value
            End Set
        End Property
        Public Property VisiblePosition As Integer = -1
        Public Property Appearance As Infragistics.Win.Appearance
    End Class

    Public Class UltraGridColumn
        Private _hidden As Boolean
        Private _activation As Activation
        Private _dataType As Type = GetType(String)
        Private _sort As SortIndicator
        Friend GridColumn As DataGridViewColumn = New DataGridViewTextBoxColumn()
        Friend Band As UltraGridBand

        Public Sub New(ByVal key As String)
            Me.Key = key
            GridColumn.Name = key
            GridColumn.DataPropertyName = key
            GridColumn.HeaderText = key
            Header = New ColumnHeader(Me)
        End Sub
        Public Sub New(ByVal key As String, ByVal index As Integer)
            Me.New(key)
        End Sub
        Public Sub New(ByVal key As String, ByVal index As Integer, ByVal valueList As Object, ByVal sortIndex As Integer, ByVal sortIndicator As SortIndicator, ByVal hidden As Boolean)
            Me.New(key)
            Me.SortIndicator = sortIndicator
            Me.Hidden = hidden
        End Sub

        Public ReadOnly Property Key As String
        Public ReadOnly Property Header As ColumnHeader
        Public ReadOnly Property RowLayoutColumnInfo As New RowLayoutColumnInfo
        Public Property AutoCompleteMode As Infragistics.Win.AutoCompleteMode
        Public Property CellAppearance As Infragistics.Win.Appearance
        Public Property CellButtonAppearance As Infragistics.Win.Appearance
        Public Property FilterCellAppearance As Infragistics.Win.Appearance
        Public Property FilterOperatorAppearance As Infragistics.Win.Appearance
        Public Property MergedCellAppearance As Infragistics.Win.Appearance
        Private _editor As Control
        ''' <summary>The control that edits the cells; a check box (set before the band is shown) makes them check boxes.</summary>
        Public Property EditorControl As Control
            Get
                Return _editor
            End Get
            Set(ByVal value As Control)
                _editor = value
                If TypeOf value Is CheckBox AndAlso Band Is Nothing AndAlso Not TypeOf GridColumn Is DataGridViewCheckBoxColumn Then
                    GridColumn = New DataGridViewCheckBoxColumn() With {.Name = GridColumn.Name, .DataPropertyName = GridColumn.DataPropertyName,
                        .HeaderText = GridColumn.HeaderText, .Visible = GridColumn.Visible, .ReadOnly = GridColumn.ReadOnly, .Width = GridColumn.Width}
                End If
            End Set
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return If(Band Is Nothing, -1, Band.Columns.IndexOf(Me))
            End Get
        End Property
        Public Property Hidden As Boolean
            Get
                Return _hidden
            End Get
            Set(ByVal value As Boolean)
                _hidden = value
                GridColumn.Visible = Not value
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return GridColumn.Width
            End Get
            Set(ByVal value As Integer)
                GridColumn.Width = Math.Max(value, 2)
            End Set
        End Property
        Public Property CellActivation As Activation
            Get
                Return _activation
            End Get
            Set(ByVal value As Activation)
                _activation = value
                GridColumn.ReadOnly = value <> Activation.AllowEdit
            End Set
        End Property
        ''' <summary>Shows the sort glyph; the rows keep the data source's order (the code addresses them by index).</summary>
        Public Property SortIndicator As SortIndicator
            Get
                Return _sort
            End Get
            Set(ByVal value As SortIndicator)
                _sort = value
                Try
                    GridColumn.HeaderCell.SortGlyphDirection = If(value = SortIndicator.Ascending, SortOrder.Ascending, If(value = SortIndicator.Descending, SortOrder.Descending, SortOrder.None))
                Catch
                End Try
            End Set
        End Property
        ''' <summary>The type of the cells' values; Boolean columns show check boxes.</summary>
        Public Property DataType As Type
            Get
                Return _dataType
            End Get
            Set(ByVal value As Type)
                _dataType = value
                If Band IsNot Nothing AndAlso Band.Grid IsNot Nothing Then Band.Grid.SetColumnType(Me)
            End Set
        End Property
    End Class

    Public Class ColumnsCollection
        Implements IEnumerable(Of UltraGridColumn)
        Private ReadOnly _band As UltraGridBand
        Private ReadOnly _list As New List(Of UltraGridColumn)
        Friend Sub New(ByVal band As UltraGridBand)
            _band = band
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridColumn
            Get
                Return _list(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal key As String) As UltraGridColumn
            Get
                Dim c As UltraGridColumn = Find(key)
                If c Is Nothing Then Throw New ArgumentException("Key not found: " & key, "key")
                Return c
            End Get
        End Property
        Public Function Exists(ByVal key As String) As Boolean
            Return Find(key) IsNot Nothing
        End Function
        Friend Function Find(ByVal key As String) As UltraGridColumn
            Return _list.Find(Function(c) String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function
        Public Function IndexOf(ByVal column As UltraGridColumn) As Integer
            Return _list.IndexOf(column)
        End Function
        Friend Sub Remove(ByVal column As UltraGridColumn)
            _list.Remove(column)
        End Sub
        Public Sub AddRange(ByVal columns As Object())
            For Each c As UltraGridColumn In columns
                Insert(_list.Count, c)
            Next
        End Sub
        Public Function Add(ByVal key As String) As UltraGridColumn
            Return Insert(_list.Count, key)
        End Function
        ''' <summary>Adds a column the data source lacks (an unbound column) at this position.</summary>
        Public Function Insert(ByVal index As Integer, ByVal key As String) As UltraGridColumn
            Dim c As New UltraGridColumn(key)
            Insert(index, c)
            If _band.Grid IsNot Nothing Then _band.Grid.AddDataColumn(c)
            Return c
        End Function
        Private Sub Insert(ByVal index As Integer, ByVal c As UltraGridColumn)
            c.Band = _band
            _list.Insert(Math.Min(index, _list.Count), c)
            If _band.Grid IsNot Nothing Then _band.Grid.ShowColumn(c, index)
        End Sub
        Public Function GetEnumerator() As IEnumerator(Of UltraGridColumn) Implements IEnumerable(Of UltraGridColumn).GetEnumerator
            Return _list.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class UltraGridBand
        Friend Grid As UltraGrid
        Public Sub New(ByVal key As String, ByVal parentIndex As Integer)
            Me.Key = key
            Columns = New ColumnsCollection(Me)
            SortedColumns = New SortedColumnsCollection(Me)
        End Sub
        Public ReadOnly Property Key As String
        Public ReadOnly Property Columns As ColumnsCollection
        Public ReadOnly Property SortedColumns As SortedColumnsCollection
        Public ReadOnly Property Header As New BandHeader
        Public Property UseRowLayout As Boolean
        Public ReadOnly Property Override As New BandOverride
        ''' <summary>Adds a row to the data source and returns it.</summary>
        Public Function AddNew() As UltraGridRow
            Return Grid.AddRow()
        End Function
    End Class

    Public Class BandsCollection
        Private ReadOnly _grid As UltraGrid
        Friend ReadOnly Items As New List(Of UltraGridBand)
        Friend Sub New(ByVal grid As UltraGrid)
            _grid = grid
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return Math.Max(Items.Count, 1)
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridBand
            Get
                If Items.Count = 0 Then _grid.Attach(New UltraGridBand("Band 0", -1))
                Return Items(index)
            End Get
        End Property
        ''' <summary>The designer hands the layout's bands over here.</summary>
        Public Sub Add(ByVal band As UltraGridBand)
            _grid.Attach(band)
        End Sub
    End Class

    Public Class GroupByBox
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property BandLabelAppearance As Infragistics.Win.Appearance
        Public Property PromptAppearance As Infragistics.Win.Appearance
        Public Property BorderStyle As Infragistics.Win.UIElementBorderStyle
        Public Property Hidden As Boolean
        Public Property ShowBandLabels As ShowBandLabels
    End Class

    Public Class UltraGridOverride
        Private ReadOnly _grid As UltraGrid
        Public Property RowSizing As RowSizing
        Public Property SelectTypeRow As SelectType
        Private _addNew As AllowAddNew
        Private _update As Infragistics.Win.DefaultableBoolean
        Private _delete As Infragistics.Win.DefaultableBoolean
        Private _selectors As Infragistics.Win.DefaultableBoolean
        Friend Sub New(ByVal grid As UltraGrid)
            _grid = grid
        End Sub
        Public Property ActiveCellAppearance As Infragistics.Win.Appearance
        Public Property ActiveCardCaptionAppearance As Infragistics.Win.Appearance
        Public Property CardCaptionAppearance As Infragistics.Win.Appearance
        Public Property FixedHeaderAppearance As Infragistics.Win.Appearance
        Public Property RowSelectorHeaderAppearance As Infragistics.Win.Appearance
        Public Property SelectedCardCaptionAppearance As Infragistics.Win.Appearance
        Public Property ActiveRowAppearance As Infragistics.Win.Appearance
        Public Property CardAreaAppearance As Infragistics.Win.Appearance
        Public Property CellAppearance As Infragistics.Win.Appearance
        Public Property GroupByRowAppearance As Infragistics.Win.Appearance
        Public Property HeaderAppearance As Infragistics.Win.Appearance
        Public Property RowAppearance As Infragistics.Win.Appearance
        Public Property TemplateAddRowAppearance As Infragistics.Win.Appearance
        Public Property BorderStyleCell As Infragistics.Win.UIElementBorderStyle
        Public Property BorderStyleRow As Infragistics.Win.UIElementBorderStyle
        Public Property CellClickAction As CellClickAction
        Public Property CellPadding As Integer
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As Infragistics.Win.HeaderStyle

        Public Property AllowAddNew As AllowAddNew
            Get
                Return _addNew
            End Get
            Set(ByVal value As AllowAddNew)
                _addNew = value
                Apply()
            End Set
        End Property
        Public Property AllowUpdate As Infragistics.Win.DefaultableBoolean
            Get
                Return _update
            End Get
            Set(ByVal value As Infragistics.Win.DefaultableBoolean)
                _update = value
                Apply()
            End Set
        End Property
        Public Property AllowDelete As Infragistics.Win.DefaultableBoolean
            Get
                Return _delete
            End Get
            Set(ByVal value As Infragistics.Win.DefaultableBoolean)
                _delete = value
                Apply()
            End Set
        End Property
        Public Property RowSelectors As Infragistics.Win.DefaultableBoolean
            Get
                Return _selectors
            End Get
            Set(ByVal value As Infragistics.Win.DefaultableBoolean)
                _selectors = value
                _grid.RowHeadersVisible = value <> Infragistics.Win.DefaultableBoolean.False
            End Set
        End Property
        Private Sub Apply()
            _grid.ReadOnly = _update = Infragistics.Win.DefaultableBoolean.False
            _grid.AllowUserToAddRows = _addNew <> AllowAddNew.Default AndAlso _addNew <> AllowAddNew.No AndAlso Not _grid.ReadOnly
            _grid.AllowUserToDeleteRows = _delete = Infragistics.Win.DefaultableBoolean.True
        End Sub
    End Class

    Public Class UltraGridLayout
        Friend Sub New(ByVal grid As UltraGrid)
            Bands = New BandsCollection(grid)
            Override = New UltraGridOverride(grid)
        End Sub
        Public ReadOnly Property Bands As BandsCollection
        Public ReadOnly Property BandsSerializer As BandsCollection
            Get
                Return Bands
            End Get
        End Property
        Public ReadOnly Property Override As UltraGridOverride
        Public ReadOnly Property GroupByBox As New GroupByBox
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property AutoFitStyle As AutoFitStyle
        Public Property BorderStyle As Infragistics.Win.UIElementBorderStyle
        Public Property CaptionVisible As Infragistics.Win.DefaultableBoolean
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property ViewStyleBand As ViewStyleBand
        Public Property ViewStyle As ViewStyle
        Public Property CaptionAppearance As Infragistics.Win.Appearance
        Public ReadOnly Property EmptyRowSettings As New EmptyRowSettings
    End Class

    Public Enum ViewStyleBand
        Vertical = 0
        Horizontal = 1
        OutlookGroupBy = 2
    End Enum

    Public Class UltraGridCell
        Friend Sub New(ByVal row As UltraGridRow, ByVal column As UltraGridColumn)
            Me.Row = row
            Me.Column = column
        End Sub
        Public ReadOnly Property Row As UltraGridRow
        Public ReadOnly Property Column As UltraGridColumn
        Public Property Value As Object
            Get
                Return Row.Grid.GetValue(Row, Column)
            End Get
            Set(ByVal value As Object)
                Row.Grid.SetValue(Row, Column, value)
            End Set
        End Property
        ''' <summary>The value as the cell shows it ("" for none).</summary>
        Public ReadOnly Property Text As String
            Get
                Dim v As Object = Value
                Return If(v Is Nothing OrElse TypeOf v Is DBNull, "", v.ToString())
            End Get
        End Property
        Public ReadOnly Property Appearance As Infragistics.Win.Appearance
            Get
                Return Row.Grid.LookOf(Row.Key, Column.Key)
            End Get
        End Property
    End Class

    Public Class CellsCollection
        Private ReadOnly _row As UltraGridRow
        Friend Sub New(ByVal row As UltraGridRow)
            _row = row
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _row.Grid.Band.Columns.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal key As String) As UltraGridCell
            Get
                Return New UltraGridCell(_row, _row.Grid.Band.Columns(key))
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridCell
            Get
                Return New UltraGridCell(_row, _row.Grid.Band.Columns(index))
            End Get
        End Property
    End Class

    Public Class UltraGridRow
        Friend ReadOnly Grid As UltraGrid
        Private ReadOnly _index As Integer
        Friend Sub New(ByVal grid As UltraGrid, ByVal item As Object, ByVal index As Integer)
            Me.Grid = grid
            ListObject = item
            _index = index
            Cells = New CellsCollection(Me)
        End Sub
        ''' <summary>The data item this row shows.</summary>
        Public ReadOnly Property ListObject As Object
        Public ReadOnly Property Cells As CellsCollection
        ''' <summary>Makes this the grid's active row (AfterRowActivate follows).</summary>
        Public Sub Activate()
            Grid.ActiveRow = Me
        End Sub
        ''' <summary>The row's position in the data list.</summary>
        Public ReadOnly Property ListIndex As Integer
            Get
                Return Index
            End Get
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Dim list As IList = Grid.DataList
                Dim i As Integer = If(list Is Nothing OrElse ListObject Is Nothing, -1, list.IndexOf(ListObject))
                Return If(i >= 0, i, _index)
            End Get
        End Property
        Public ReadOnly Property Appearance As Infragistics.Win.Appearance
            Get
                Return Grid.LookOf(Key, "")
            End Get
        End Property
        ''' <summary>Whether the row is selected (as a click on its row selector does).</summary>
        Public Property Selected As Boolean
            Get
                Dim r = Grid.BaseRowOf(Me)
                Return r IsNot Nothing AndAlso r.Selected
            End Get
            Set(ByVal value As Boolean)
                Dim r = Grid.BaseRowOf(Me)
                If r IsNot Nothing Then r.Selected = value
            End Set
        End Property
        ''' <summary>Whether this is the active row; False leaves the grid without one.</summary>
        Public Property Activated As Boolean
            Get
                Dim a = Grid.ActiveRow
                Return a IsNot Nothing AndAlso a.Index = Index
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    Grid.ActiveRow = Me
                ElseIf Activated Then
                    Grid.ActiveRow = Nothing
                End If
            End Set
        End Property
        ''' <summary>Ends the row's edit: its values are in the data source as soon as they are set.</summary>
        Public Sub Update()
        End Sub
        ''' <summary>Removes the row from the data source.</summary>
        Public Sub Delete()
            Grid.DeleteRow(Me)
        End Sub
        Friend ReadOnly Property Key As Object
            Get
                If TypeOf ListObject Is DataRowView Then Return CType(ListObject, DataRowView).Row
                Return If(ListObject, CObj(_index))
            End Get
        End Property
    End Class

    Public Class RowsCollection
        Implements IEnumerable(Of UltraGridRow), IDisposable
        Private ReadOnly _grid As UltraGrid
        Friend Sub New(ByVal grid As UltraGrid)
            _grid = grid
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Dim list As IList = _grid.DataList
                ' A row the grid's own add-row has begun (not yet committed, kept last) is not one of the rows.
                If list IsNot Nothing Then Return list.Cast(Of Object)().Count(Function(o) Not (TypeOf o Is DataRowView AndAlso CType(o, DataRowView).IsNew))
                Return _grid.BaseRows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow)
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridRow
            Get
                If index < 0 OrElse index >= Count Then Throw New ArgumentOutOfRangeException("index")
                Dim list As IList = _grid.DataList
                Return New UltraGridRow(_grid, If(list Is Nothing, Nothing, list(index)), index)
            End Get
        End Property
        ''' <summary>Releases the row objects; the rows stay in the data source.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
        Public Function GetEnumerator() As IEnumerator(Of UltraGridRow) Implements IEnumerable(Of UltraGridRow).GetEnumerator
            Dim rows As New List(Of UltraGridRow)
            For i As Integer = 0 To Count - 1
                rows.Add(Item(i))
            Next
            Return rows.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class BeforeRowsDeletedEventArgs
        Inherits System.ComponentModel.CancelEventArgs
    End Class

    Public Class ClickCellEventArgs
        Inherits EventArgs
        Public Sub New(ByVal cell As UltraGridCell)
            Me.Cell = cell
        End Sub
        Public ReadOnly Property Cell As UltraGridCell
    End Class

    Public Class UltraGrid
        Inherits DataGridView

        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _list As IList
        Private _watched As IBindingList
        ''' <summary>The band's bound columns are the list's fields (AddListColumns made them).</summary>
        Private _listBand As Boolean
        Private ReadOnly _looks As New Dictionary(Of Object, Dictionary(Of String, Infragistics.Win.Appearance))
        Private _bold As Font

        Public Event ClickCell(ByVal sender As Object, ByVal e As ClickCellEventArgs)
        Public Event AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
        ''' <summary>Raised before a row is deleted; Cancel keeps it.</summary>
        Public Event BeforeRowsDeleted(ByVal sender As Object, ByVal e As BeforeRowsDeletedEventArgs)
        Private _activeIndex As Integer = -1

        Public Sub New()
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            DisplayLayout = New UltraGridLayout(Me)
            Rows = New RowsCollection(Me)
            BackgroundColor = SystemColors.Window
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout
        Public Shadows ReadOnly Property Rows As RowsCollection
        Public Property UseAppStyling As Boolean = True
        Public Property UseFlatMode As Infragistics.Win.DefaultableBoolean
        Public Property UseOsThemes As Infragistics.Win.DefaultableBoolean

        Friend ReadOnly Property BaseRows As DataGridViewRowCollection
            Get
                Return MyBase.Rows
            End Get
        End Property

        Friend ReadOnly Property Band As UltraGridBand
            Get
                Return DisplayLayout.Bands(0)
            End Get
        End Property

        Public Shadows Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                _dataSource = value
                Rebind()
            End Set
        End Property

        Public Shadows Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(ByVal value As String)
                _dataMember = If(value, "")
                Rebind()
            End Set
        End Property

        ''' <summary>The list the rows come from (Nothing while the grid has no data source).</summary>
        Friend ReadOnly Property DataList As IList
            Get
                Return _list
            End Get
        End Property

        Private Sub Rebind()
            _list = Nothing
            If _dataSource IsNot Nothing Then
                If TypeOf _dataSource Is BindingSource Then
                    _list = CType(_dataSource, BindingSource)
                Else
                    Try
                        _list = TryCast(ListBindingHelper.GetList(_dataSource, _dataMember), IList)
                    Catch ex As ArgumentException
                        ' A member the source does not hold (e.g. an UltraDataSource's band name) means its own list.
                        _list = TryCast(ListBindingHelper.GetList(_dataSource), IList)
                    End Try
                End If
            End If
            MyBase.DataSource = Nothing
            MyBase.DataSource = _list
            If _watched IsNot Nothing Then RemoveHandler _watched.ListChanged, AddressOf ListSchemaChanged
            _watched = TryCast(_list, IBindingList)
            If _watched IsNot Nothing Then AddHandler _watched.ListChanged, AddressOf ListSchemaChanged
            If _list IsNot Nothing Then AddListColumns(Band)
        End Sub

        ''' <summary>The DataTable under the rows, if they come from one.</summary>
        Private Function Table() As DataTable
            Dim l As Object = _list
            If TypeOf l Is BindingSource Then l = CType(l, BindingSource).List
            If TypeOf l Is DataView Then Return CType(l, DataView).Table
            Return Nothing
        End Function

        Friend Sub Attach(ByVal band As UltraGridBand)
            band.Grid = Me
            DisplayLayout.Bands.Items.Clear()
            DisplayLayout.Bands.Items.Add(band)
            MyBase.Columns.Clear()
            _listBand = False
            Dim order = band.Columns.OrderBy(Function(c) If(c.Header.VisiblePosition < 0, Integer.MaxValue, c.Header.VisiblePosition)).ToList()
            For Each c As UltraGridColumn In order
                MyBase.Columns.Add(c.GridColumn)
            Next
            If _list IsNot Nothing Then AddListColumns(band)
        End Sub

        ''' <summary>A band the designer did not describe shows every field of the list.</summary>
        Private Sub AddListColumns(ByVal band As UltraGridBand)
            ' A band with bound columns keeps them; columns inserted before binding (unbound) get the list's beside them.
            If band.Columns.Cast(Of UltraGridColumn)().Any(Function(c) c.GridColumn.DataPropertyName <> "") Then Return
            _listBand = True
            For Each p As PropertyDescriptor In ListBindingHelper.GetListItemProperties(_list)
                If Not band.Columns.Exists(p.Name) Then band.Columns.Add(p.Name)
            Next
        End Sub

        ''' <summary>Fields added to or removed from the bound source after binding (from any thread) show in such a band.</summary>
        Private Sub ListSchemaChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            If e.ListChangedType < ListChangedType.PropertyDescriptorAdded OrElse e.ListChangedType > ListChangedType.PropertyDescriptorChanged Then Return
            If Not InvokeRequired Then
                FollowListColumns()
            ElseIf IsHandleCreated Then
                Try
                    BeginInvoke(New Action(AddressOf FollowListColumns))
                Catch ex As InvalidOperationException
                End Try
            End If
        End Sub

        Private Sub FollowListColumns()
            If Not _listBand OrElse _list Is Nothing OrElse DisplayLayout.Bands.Items.Count = 0 Then Return
            Dim fields = ListBindingHelper.GetListItemProperties(_list).Cast(Of PropertyDescriptor)().Select(Function(p) p.Name).ToList()
            For Each c In Band.Columns.Where(Function(x) x.GridColumn.DataPropertyName <> "" AndAlso Not fields.Contains(x.Key, StringComparer.OrdinalIgnoreCase)).ToList()
                Band.Columns.Remove(c)
                MyBase.Columns.Remove(c.GridColumn)
            Next
            For Each f In fields.Where(Function(x) Not Band.Columns.Exists(x)).ToList()
                Band.Columns.Add(f)
            Next
        End Sub

        Friend Sub ShowColumn(ByVal c As UltraGridColumn, ByVal index As Integer)
            If MyBase.Columns.Contains(c.GridColumn) Then Return
            MyBase.Columns.Insert(Math.Min(index, MyBase.Columns.Count), c.GridColumn)
        End Sub

        ''' <summary>An inserted column gets a column of the underlying DataTable, so its values stay with the rows.</summary>
        Friend Sub AddDataColumn(ByVal c As UltraGridColumn)
            Dim t As DataTable = Table()
            If t Is Nothing Then
                c.GridColumn.DataPropertyName = ""
                Return
            End If
            If Not t.Columns.Contains(c.Key) Then t.Columns.Add(c.Key, c.DataType)
            Rebind()
        End Sub

        Friend Sub SetColumnType(ByVal c As UltraGridColumn)
            Dim t As DataTable = Table()
            If t IsNot Nothing AndAlso t.Columns.Contains(c.Key) AndAlso t.Rows.Count = 0 AndAlso Not t.Columns(c.Key).DataType Is c.DataType Then
                t.Columns(c.Key).DataType = c.DataType
            End If
            If c.DataType Is GetType(Boolean) AndAlso Not TypeOf c.GridColumn Is DataGridViewCheckBoxColumn Then
                Dim box As New DataGridViewCheckBoxColumn()
                box.Name = c.GridColumn.Name
                box.DataPropertyName = c.GridColumn.DataPropertyName
                box.HeaderText = c.GridColumn.HeaderText
                box.Visible = c.GridColumn.Visible
                box.ReadOnly = c.GridColumn.ReadOnly
                Dim at As Integer = MyBase.Columns.IndexOf(c.GridColumn)
                If at >= 0 Then MyBase.Columns.RemoveAt(at)
                c.GridColumn = box
                If at >= 0 Then MyBase.Columns.Insert(at, box)
            End If
            Rebind()
        End Sub

        Friend Function AddRow() As UltraGridRow
            If _list Is Nothing Then Throw New InvalidOperationException("The grid has no data source.")
            Dim t As DataTable = Table()
            If t IsNot Nothing Then
                ' A DataTable row is added to the table itself: the list's AddNew would move the grid's
                ' current row, which Mono's DataGridView fails on while its own add-row is current.
                Dim r As DataRow = t.NewRow()
                t.Rows.Add(r)
                For i As Integer = 0 To _list.Count - 1
                    If TypeOf _list(i) Is DataRowView AndAlso CType(_list(i), DataRowView).Row Is r Then Return New UltraGridRow(Me, _list(i), i)
                Next
            End If
            Dim item As Object = CType(_list, IBindingList).AddNew()
            If TypeOf _list Is BindingSource Then CType(_list, BindingSource).EndEdit()
            If TypeOf item Is IEditableObject Then CType(item, IEditableObject).EndEdit()
            ' Mono's DataGridView shows a committed new row twice (the pending one stays, blank): show the list again.
            If MyBase.Rows.Count > _list.Count Then CType(BindingContext(_list), CurrencyManager).Refresh()
            Return New UltraGridRow(Me, item, _list.IndexOf(item))
        End Function

        Friend Function GetValue(ByVal row As UltraGridRow, ByVal c As UltraGridColumn) As Object
            Dim item As Object = row.ListObject
            If TypeOf item Is DataRowView Then
                Dim r As DataRow = CType(item, DataRowView).Row
                If r.Table.Columns.Contains(c.Key) Then Return If(r.RowState = DataRowState.Detached OrElse r.RowState = DataRowState.Deleted, DBNull.Value, r(c.Key))
            ElseIf item IsNot Nothing Then
                Dim p As PropertyDescriptor = TypeDescriptor.GetProperties(item).Find(c.Key, True)
                If p IsNot Nothing Then Return p.GetValue(item)
            End If
            Dim gridRow As DataGridViewRow = BaseRow(row.Index)
            Return If(gridRow Is Nothing, Nothing, gridRow.Cells(c.GridColumn.Index).Value)
        End Function

        Friend Sub SetValue(ByVal row As UltraGridRow, ByVal c As UltraGridColumn, ByVal value As Object)
            If InvokeRequired Then
                Invoke(New Action(Sub() SetValue(row, c, value)))
                Return
            End If
            Dim item As Object = row.ListObject
            If TypeOf item Is DataRowView Then
                Dim r As DataRow = CType(item, DataRowView).Row
                If r.Table.Columns.Contains(c.Key) Then
                    r(c.Key) = If(value Is Nothing, DBNull.Value, value)
                    Return
                End If
            ElseIf item IsNot Nothing Then
                Dim p As PropertyDescriptor = TypeDescriptor.GetProperties(item).Find(c.Key, True)
                If p IsNot Nothing Then
                    p.SetValue(item, value)
                    Invalidate()
                    Return
                End If
            End If
            Dim gridRow As DataGridViewRow = BaseRow(row.Index)
            If gridRow IsNot Nothing Then gridRow.Cells(c.GridColumn.Index).Value = value
        End Sub

        ''' <summary>The rows selected, in their order.</summary>
        Public ReadOnly Property Selected As SelectedItems
            Get
                Return New SelectedItems(MyBase.SelectedRows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Index).OrderBy(Function(i) i).Where(Function(i) i < Rows.Count).Select(Function(i) Rows(i)).ToList())
            End Get
        End Property

        Friend Function BaseRowOf(ByVal row As UltraGridRow) As DataGridViewRow
            Return BaseRow(row.Index)
        End Function

        Friend Sub DeleteRow(ByVal row As UltraGridRow)
            If InvokeRequired Then
                Invoke(New Action(Sub() DeleteRow(row)))
                Return
            End If
            Dim e As New BeforeRowsDeletedEventArgs()
            RaiseEvent BeforeRowsDeleted(Me, e)
            If e.Cancel Then Return
            If TypeOf row.ListObject Is DataRowView Then
                Dim r As DataRow = CType(row.ListObject, DataRowView).Row
                SyncLock r.Table
                    r.Table.Rows.Remove(r)
                End SyncLock
            ElseIf _list IsNot Nothing Then
                _list.RemoveAt(row.Index)
            End If
        End Sub

        Private Function BaseRow(ByVal index As Integer) As DataGridViewRow
            If index < 0 OrElse index >= MyBase.Rows.Count OrElse MyBase.Rows(index).IsNewRow Then Return Nothing
            Return MyBase.Rows(index)
        End Function

        ''' <summary>The appearance of a row (column key "") or of one of its cells; the grid repaints after a change.</summary>
        Friend Function LookOf(ByVal rowKey As Object, ByVal columnKey As String) As Infragistics.Win.Appearance
            Dim looks As Dictionary(Of String, Infragistics.Win.Appearance) = Nothing
            Dim look As Infragistics.Win.Appearance = Nothing
            SyncLock _looks
                If Not _looks.TryGetValue(rowKey, looks) Then
                    looks = New Dictionary(Of String, Infragistics.Win.Appearance)(StringComparer.OrdinalIgnoreCase)
                    _looks(rowKey) = looks
                End If
                If Not looks.TryGetValue(columnKey, look) Then
                    look = New Infragistics.Win.Appearance()
                    looks(columnKey) = look
                End If
            End SyncLock
            If IsHandleCreated Then BeginInvoke(New Action(AddressOf Invalidate))
            Return look
        End Function

        Protected Overrides Sub OnCellFormatting(ByVal e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            If e.RowIndex < 0 OrElse e.RowIndex >= MyBase.Rows.Count Then Return
            Dim item As Object = MyBase.Rows(e.RowIndex).DataBoundItem
            Dim key As Object = If(TypeOf item Is DataRowView, CType(item, DataRowView).Row, If(item, CObj(e.RowIndex)))
            Dim looks As Dictionary(Of String, Infragistics.Win.Appearance) = Nothing
            SyncLock _looks
                If Not _looks.TryGetValue(key, looks) Then Return
            End SyncLock
            Dim rowLook As Infragistics.Win.Appearance = Nothing
            Dim cellLook As Infragistics.Win.Appearance = Nothing
            looks.TryGetValue("", rowLook)
            looks.TryGetValue(MyBase.Columns(e.ColumnIndex).Name, cellLook)
            For Each look As Infragistics.Win.Appearance In {rowLook, cellLook}
                If look Is Nothing Then Continue For
                If look.ForeColor <> Color.Empty Then e.CellStyle.ForeColor = look.ForeColor
                If look.BackColor <> Color.Empty Then e.CellStyle.BackColor = look.BackColor
                If look.FontData.Bold = Infragistics.Win.DefaultableBoolean.True Then
                    If _bold Is Nothing Then _bold = New Font(Font, FontStyle.Bold)
                    e.CellStyle.Font = _bold
                End If
            Next
        End Sub

        Protected Overrides Sub OnCellClick(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellClick(e)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse e.RowIndex >= Rows.Count Then Return
            Dim c As UltraGridColumn = Band.Columns.Find(MyBase.Columns(e.ColumnIndex).Name)
            If c IsNot Nothing Then RaiseEvent ClickCell(Me, New ClickCellEventArgs(New UltraGridCell(Rows(e.RowIndex), c)))
        End Sub

        ''' <summary>A check box edit is kept at once, as the grid's own check boxes do.</summary>
        Protected Overrides Sub OnCurrentCellDirtyStateChanged(ByVal e As EventArgs)
            MyBase.OnCurrentCellDirtyStateChanged(e)
            If IsCurrentCellDirty AndAlso TypeOf CurrentCell Is DataGridViewCheckBoxCell Then CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        Protected Overrides Sub OnCurrentCellChanged(ByVal e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            If CurrentCell IsNot Nothing AndAlso ActiveRow IsNot Nothing AndAlso Not _settingCell Then
                _activeCell = ActiveRow.Cells(CurrentCell.OwningColumn.Name)
                RaiseEvent AfterCellActivate(Me, EventArgs.Empty)
            End If
            Dim i As Integer = If(CurrentRow Is Nothing, -1, CurrentRow.Index)
            If i = _activeIndex Then Return
            _activeIndex = i
            If i >= 0 Then RaiseEvent AfterRowActivate(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The row the user is on (Nothing when none).</summary>
        Public Property ActiveRow As UltraGridRow
            Get
                If CurrentRow Is Nothing OrElse CurrentRow.IsNewRow OrElse CurrentRow.Index >= Rows.Count Then Return Nothing
                Return Rows(CurrentRow.Index)
            End Get
            Set(ByVal value As UltraGridRow)
                If value Is Nothing Then
                    CurrentCell = Nothing
                    Return
                End If
                Dim r As DataGridViewRow = BaseRow(value.Index)
                If r Is Nothing Then Return
                For Each cell As DataGridViewCell In r.Cells
                    If cell.Visible Then
                        CurrentCell = cell
                        Exit For
                    End If
                Next
            End Set
        End Property

        ''' <summary>The cell the user is on (AfterCellActivate tells of a change); setting it makes its row the active one.</summary>
        Private _activeCell As UltraGridCell
        Private _settingCell As Boolean
        Public Event AfterCellActivate(ByVal sender As Object, ByVal e As EventArgs)
        Public Property ActiveCell As UltraGridCell
            Get
                Return _activeCell
            End Get
            Set(ByVal value As UltraGridCell)
                _activeCell = value
                _settingCell = True
                If value IsNot Nothing Then ActiveRow = value.Row
                _settingCell = False
            End Set
        End Property

        Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As DataGridViewDataErrorEventArgs)
            ' A value the cell cannot show is left as it is, without the grid's own error box.
            e.ThrowException = False
        End Sub
    End Class

End Namespace
