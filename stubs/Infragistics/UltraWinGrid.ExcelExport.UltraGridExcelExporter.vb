' Stand-in for Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter: the grid-to-Excel
' exporter component. See README.md, stubs/Infragistics.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinGrid.ExcelExport

    Public Class UltraGridExcelExporter
        Inherits Component

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class

End Namespace
