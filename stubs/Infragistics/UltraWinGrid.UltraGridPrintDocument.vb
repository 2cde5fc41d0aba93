' Stand-in for Infragistics.Win.UltraWinGrid.UltraGridPrintDocument: a Windows Forms PrintDocument
' that keeps the grid it prints. See README.md, stubs/Infragistics.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinGrid

    Public Class UltraGridPrintDocument
        Inherits System.Drawing.Printing.PrintDocument

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Grid As UltraGrid
    End Class

End Namespace
