' Stand-in for Infragistics.Win.UltraWinEditors.UltraColorPicker: a button showing its Color, which
' opens the Windows Forms colour dialog to change it. DisplayStyle only keeps its value.
Namespace Infragistics.Win.UltraWinEditors

    Public Class UltraColorPicker
        Inherits Button
        Implements System.ComponentModel.ISupportInitialize

        Public Property DisplayStyle As Infragistics.Win.EmbeddableElementDisplayStyle

        Public Property Color As Color
            Get
                Return BackColor
            End Get
            Set(ByVal value As Color)
                BackColor = value
                Text = value.Name
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            Using dlg As New ColorDialog With {.Color = Color}
                If dlg.ShowDialog(Me) = DialogResult.OK Then Color = dlg.Color
            End Using
        End Sub
    End Class

End Namespace
