' Part of the stand-in for Infragistics.Win.UltraWinGrid: the text of a grid as the exporters and the
' print document write it (the visible columns in their order, captions first, then each row).
Namespace Infragistics.Win.UltraWinGrid

    Friend Module GridText

        ''' <summary>The captions of the grid's visible columns, then one line per row with each cell's text.</summary>
        Friend Function Lines(ByVal grid As UltraGrid) As List(Of String())
            Dim shown = CType(grid, DataGridView).Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
            Dim columns As New List(Of UltraGridColumn)
            For Each shownColumn In shown
                Dim c = grid.DisplayLayout.Bands(0).Columns.Find(shownColumn.Name)
                If c IsNot Nothing Then columns.Add(c)
            Next
            Dim result As New List(Of String()) From {columns.Select(Function(c) If(String.IsNullOrEmpty(c.Header.Caption), c.Key, c.Header.Caption)).ToArray()}
            For Each row As UltraGridRow In grid.Rows
                result.Add(columns.Select(Function(c) row.Cells(c.Key).Text).ToArray())
            Next
            Return result
        End Function

    End Module

End Namespace
