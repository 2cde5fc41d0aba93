' Stand-in for Infragistics.Win.Misc.UltraFlowLayoutManager: the designers place every control
' themselves, so this keeps the layout values it is given and moves nothing.
Namespace Infragistics.Win.Layout
    Public Enum DefaultableFlowLayoutAlignment
        [Default] = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum
End Namespace

Namespace Infragistics.Win.Misc

    Public Class UltraFlowLayoutManager
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public Property ContainerControl As Control
        Public Property HorizontalAlignment As Infragistics.Win.Layout.DefaultableFlowLayoutAlignment
        Public Property VerticalAlignment As Infragistics.Win.Layout.DefaultableFlowLayoutAlignment

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Sub SetPreferredSize(ByVal control As Control, ByVal size As Size)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
