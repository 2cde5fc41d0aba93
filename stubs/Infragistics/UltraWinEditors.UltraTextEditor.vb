' Stand-in for Infragistics.Win.UltraWinEditors.UltraTextEditor: a Windows Forms TextBox.
' Appearance and BorderStyle only keep their value. See README.md, stubs/Infragistics.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinEditors

    Public Class UltraTextEditor
        Inherits TextBox
        Implements ISupportInitialize

        Public Property Appearance As Infragistics.Win.Appearance
        Public Shadows Property BorderStyle As Infragistics.Win.UIElementBorderStyle

        ' The designers give these editors a transparent background, as the real control allows.
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub
        Public Property DisplayStyle As Infragistics.Win.EmbeddableElementDisplayStyle
        Public Property NullTextAppearance As Infragistics.Win.Appearance

        ''' <summary>Raised whenever the text changes, as TextChanged.</summary>
        Public Event ValueChanged As EventHandler
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent ValueChanged(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
