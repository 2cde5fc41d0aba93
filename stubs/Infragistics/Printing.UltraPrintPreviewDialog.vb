' Stand-in for Infragistics.Win.Printing.UltraPrintPreviewDialog: the Windows Forms print preview
' dialog (Document, ShowDialog). Style only keeps its value. See README.md, stubs/Infragistics.
Imports System.ComponentModel

Namespace Infragistics.Win.Printing

    Public Class UltraPrintPreviewDialog
        Inherits PrintPreviewDialog

        Public Property Style As Infragistics.Win.UltraWinToolbars.ToolbarStyle

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class

End Namespace
