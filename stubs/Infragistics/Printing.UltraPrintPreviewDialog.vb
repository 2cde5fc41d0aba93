' Stand-in for Infragistics.Win.Printing.UltraPrintPreviewDialog: the Windows Forms print preview
' dialog (Document, ShowDialog), whose Print button prints. Style only keeps its value. See README.md, stubs/Infragistics.
Imports System.ComponentModel
Imports System.Linq

Namespace Infragistics.Win.Printing

    Public Class UltraPrintPreviewDialog
        Inherits PrintPreviewDialog

        Public Property Style As Infragistics.Win.UltraWinToolbars.ToolbarStyle

        Public Sub New()
            ' Mono's preview toolbar leaves its Print button undone; it prints the document, as .NET's does.
            ' Mono's preview also leaves its own preview controller on the document, so it is given a printer's first.
            For Each bar As ToolBar In Controls.OfType(Of ToolBar)()
                AddHandler bar.ButtonClick, Sub(sender, e)
                                                If bar.Buttons.IndexOf(e.Button) <> 0 OrElse Document Is Nothing Then Exit Sub
                                                Document.PrintController = New System.Drawing.Printing.StandardPrintController()
                                                Document.Print()
                                            End Sub
            Next
        End Sub
        Public Sub New(ByVal container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub
    End Class

End Namespace
