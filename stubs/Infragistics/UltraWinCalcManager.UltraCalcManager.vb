' Stand-in for Infragistics.Win.UltraWinCalcManager.UltraCalcManager: a component that holds its
' containing control; no formulas are registered with it in the parts, so ValueDirtied never fires.
Namespace Infragistics.Win.UltraWinCalcManager

    Public Class ValueDirtiedEventArgs
        Inherits EventArgs
    End Class

    Public Class UltraCalcManager
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Event ValueDirtied(ByVal sender As Object, ByVal e As ValueDirtiedEventArgs)
        Public Property ContainingControl As Control

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
