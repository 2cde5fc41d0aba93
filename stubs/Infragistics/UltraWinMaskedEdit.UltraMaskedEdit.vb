' Stand-in for Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit: a Windows Forms TextBox that keeps
' its InputMask and EditAs and splits the mask into Sections (a run of "n" or "#" is a NumberSection
' with MinValue/MaxValue; other characters are literals). The mask is not enforced on the text.
' ValueChanged is raised when the text changes. See README.md, stubs/Infragistics.
Namespace Infragistics.Win.UltraWinMaskedEdit

    Public Enum EditAsType
        UseSpecifiedMask = 0
        [String] = 1
        [Integer] = 2
        [Double] = 3
        [Date] = 4
        Currency = 5
        IPAddress = 6
        EmailAddress = 7
        None = 8
        Number = 9
        HexNumber = 10
        IPv4 = 11
        Custom = 12
        [Text] = 13
        FormattedText = 14
    End Enum

    Public Class MaskChangedEventArgs
        Inherits EventArgs
    End Class

    Public MustInherit Class SectionBase
        Public Property Text As String = ""
    End Class

    Public Class LiteralSection
        Inherits SectionBase
    End Class

    Public Class NumberSection
        Inherits SectionBase
        Public Property MinValue As Integer
        Public Property MaxValue As Integer
    End Class

    Public Class UltraMaskedEdit
        Inherits TextBox

        Private _mask As String = ""
        Private ReadOnly _sections As New List(Of SectionBase)

        Public Event ValueChanged As EventHandler
        Public Event MaskChanged(ByVal sender As Object, ByVal e As MaskChangedEventArgs)

        Public Property EditAs As EditAsType
        Public Property PromptChar As Char = "_"c
        Public Property DisplayStyle As Infragistics.Win.EmbeddableElementDisplayStyle
        Public Property FormatString As String
        Public Property SelectedTextBackColor As Color
        Public Property Appearance As Infragistics.Win.Appearance

        Public Property InputMask As String
            Get
                Return _mask
            End Get
            Set(ByVal value As String)
                Dim old As String = _mask
                _mask = If(value, "")
                If old <> _mask Then RaiseEvent MaskChanged(Me, New MaskChangedEventArgs)
                _sections.Clear()
                Dim i As Integer = 0
                Do While i < _mask.Length
                    Dim c As Char = _mask(i)
                    If c = "n"c OrElse c = "#"c Then
                        Dim s As New NumberSection
                        Do While i < _mask.Length AndAlso (_mask(i) = "n"c OrElse _mask(i) = "#"c)
                            i += 1
                            s.MaxValue = s.MaxValue * 10 + 9
                        Loop
                        _sections.Add(s)
                        Continue Do
                    End If
                    If c = "\"c AndAlso i + 1 < _mask.Length Then i += 1
                    If c <> ">"c AndAlso c <> "<"c Then _sections.Add(New LiteralSection With {.Text = _mask(i).ToString()})
                    i += 1
                Loop
            End Set
        End Property

        Public ReadOnly Property Sections As List(Of SectionBase)
            Get
                Return _sections
            End Get
        End Property

        ''' <summary>Blanks are the control's empty prompt positions, not text: a text of blanks alone is empty.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = If(value IsNot Nothing AndAlso value.Trim() = "", "", value)
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
