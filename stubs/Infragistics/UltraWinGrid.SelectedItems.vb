' Part of the stand-in for Infragistics.Win.UltraWinGrid.UltraGrid: the grid's Selected (its selected
' rows, taken when it is read). See README.md, stubs/Infragistics.
Namespace Infragistics.Win.UltraWinGrid

    Public Class SelectedItems
        Friend Sub New(ByVal rows As List(Of UltraGridRow))
            Me.Rows = rows.AsReadOnly()
        End Sub
        Public ReadOnly Property Rows As IList(Of UltraGridRow)
    End Class

End Namespace
