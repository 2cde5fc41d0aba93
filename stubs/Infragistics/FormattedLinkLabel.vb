' Stand-in for Infragistics.Win.FormattedLinkLabel: the formatted text editor shows its Value as plain text.
Namespace Infragistics.Win.FormattedLinkLabel

    Public Class UltraFormattedTextEditor
        Inherits RichTextBox

        Public Property DisplayStyle As Infragistics.Win.EmbeddableElementDisplayStyle
        Public Property Appearance As Infragistics.Win.Appearance

        ''' <summary>The text, with any formatting tags left out.</summary>
        Public Property Value As Object
            Get
                Return Me.Text
            End Get
            Set(ByVal value As Object)
                Me.Text = System.Text.RegularExpressions.Regex.Replace(If(value, "").ToString(), "<[^>]+>", "")
            End Set
        End Property
    End Class

End Namespace
