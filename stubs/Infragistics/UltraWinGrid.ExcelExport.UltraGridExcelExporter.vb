' Stand-in for Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter: the grid-to-Excel
' exporter component (writes .xls through NPOI). See README.md, stubs/Infragistics.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinGrid.ExcelExport

    Public Class UltraGridExcelExporter
        Inherits Component

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>Writes the grid (captions, then rows) to one sheet of an Excel 97-2003 (.xls) workbook, through NPOI.</summary>
        Public Sub Export(ByVal grid As UltraGrid, ByVal fileName As String)
            Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook()
            Dim sheet = book.CreateSheet("Sheet1")
            Dim lines = GridText.Lines(grid)
            For r As Integer = 0 To lines.Count - 1
                Dim row = sheet.CreateRow(r)
                For c As Integer = 0 To lines(r).Length - 1
                    row.CreateCell(c).SetCellValue(lines(r)(c))
                Next
            Next
            Using file As New IO.FileStream(fileName, IO.FileMode.Create, IO.FileAccess.Write)
                book.Write(file)
            End Using
        End Sub
    End Class

End Namespace
