' Stand-in for Infragistics.Win.UltraWinEditors.UltraOptionSet: a panel with one radio button per
' ValueListItem. CheckedIndex selects one; ValueChanged is raised when it changes (not while the
' designer initialises the control). Styling only keeps its value. See README.md, stubs/Infragistics.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinEditors

    Public Class UltraOptionSet
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _items As New Infragistics.Win.ValueListItemsCollection
        Private _checked As Integer = -1
        Private _init As Boolean

        Public Event ValueChanged As EventHandler

        Public Sub New()
            _items.Changed = Sub(i, item, added) Rebuild()
        End Sub

        Public Property Appearance As Infragistics.Win.Appearance
        Public Property BackColorInternal As Color
        Public Property ItemSpacingHorizontal As Integer
        Public Property ItemSpacingVertical As Integer

        ''' <summary>The checked item's data value; setting it checks the item holding that value.</summary>
        Public Property Value As Object
            Get
                Return If(_checked >= 0 AndAlso _checked < _items.Count, _items(_checked).DataValue, Nothing)
            End Get
            Set(ByVal v As Object)
                CheckedIndex = _items.ToList().FindIndex(Function(i) Object.Equals(i.DataValue, v) OrElse (v IsNot Nothing AndAlso i.DataValue IsNot Nothing AndAlso i.DataValue.ToString() = v.ToString()))
            End Set
        End Property
        Public Shadows Property BorderStyle As Infragistics.Win.UIElementBorderStyle

        Public ReadOnly Property Items As Infragistics.Win.ValueListItemsCollection
            Get
                Return _items
            End Get
        End Property

        ''' <summary>The index of the checked item, or -1.</summary>
        Public Property CheckedIndex As Integer
            Get
                Return _checked
            End Get
            Set(ByVal value As Integer)
                If value = _checked Then Exit Property
                _checked = value
                For i As Integer = 0 To Controls.Count - 1
                    DirectCast(Controls(i), RadioButton).Checked = (i = value)
                Next
                If Not _init Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub Rebuild()
            Controls.Clear()
            Dim h As Integer = Font.Height + 2
            For i As Integer = 0 To _items.Count - 1
                Dim index As Integer = i
                Dim rb As New RadioButton With {.Text = _items(i).DisplayText, .Location = New Point(0, i * h), .Height = h, .AutoSize = True, .Checked = (i = _checked)}
                AddHandler rb.CheckedChanged, Sub() If rb.Checked Then CheckedIndex = index
                Controls.Add(rb)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init = False
        End Sub
    End Class

End Namespace
