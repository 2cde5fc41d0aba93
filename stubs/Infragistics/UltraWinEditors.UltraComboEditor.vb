' Stand-in for Infragistics.Win.UltraWinEditors.UltraComboEditor: a Windows Forms ComboBox whose
' Items are ValueListItems (shown by their display text). ValueChanged and SelectionChanged are raised when the selection
' changes, by the user or by SelectedIndex; not by changes to Items. Styling only keeps its value.
' See README.md, stubs/Infragistics.
Imports System.ComponentModel

Namespace Infragistics.Win
    Public Enum DropDownStyle
        [Default] = 0
        DropDown = 1
        DropDownList = 2
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinEditors

    Public Class UltraComboEditor
        Inherits ComboBox
        Implements ISupportInitialize

        Private ReadOnly _items As New Infragistics.Win.ValueListItemsCollection
        Private _quiet As Boolean

        Public Event ValueChanged As EventHandler
        Public Event SelectionChanged As EventHandler

        Public Sub New()
            _items.Changed = AddressOf Sync
        End Sub

        Public Property DisplayStyle As Infragistics.Win.EmbeddableElementDisplayStyle
        Public Property ItemAppearance As Infragistics.Win.Appearance

        ''' <summary>A transparent back colour (as the designers give) shows the default one: the edit box cannot show through.</summary>
        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(ByVal value As Color)
                MyBase.BackColor = If(value.A = 255, value, Color.Empty)
            End Set
        End Property
        Public Shadows Property AutoCompleteMode As Infragistics.Win.AutoCompleteMode
        Public Property ButtonAppearance As Infragistics.Win.Appearance
        Public Property DropDownListAlignment As Infragistics.Win.DropDownListAlignment
        Public Property BorderStyle As Infragistics.Win.UIElementBorderStyle
        ''' <summary>DropDownList: pick only; DropDown: the text can be typed too.</summary>
        Public Shadows Property DropDownStyle As Infragistics.Win.DropDownStyle
            Get
                Return If(MyBase.DropDownStyle = ComboBoxStyle.DropDownList, Infragistics.Win.DropDownStyle.DropDownList, Infragistics.Win.DropDownStyle.DropDown)
            End Get
            Set(ByVal value As Infragistics.Win.DropDownStyle)
                MyBase.DropDownStyle = If(value = Infragistics.Win.DropDownStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property ShowOverflowIndicator As Boolean
        Public Property SortStyle As Infragistics.Win.ValueListSortStyle

        ''' <summary>The data value of the selected item (the text where none is selected).</summary>
        Public Property Value As Object
            Get
                Dim item = TryCast(SelectedItem, Infragistics.Win.ValueListItem)
                Return If(item Is Nothing, CObj(Text), item.DataValue)
            End Get
            Set(ByVal value As Object)
                Dim item = _items.FirstOrDefault(Function(i) Object.Equals(i.DataValue, value))
                If item IsNot Nothing Then SelectedItem = item Else Text = Convert.ToString(value)
            End Set
        End Property

        Public Shadows ReadOnly Property Items As Infragistics.Win.ValueListItemsCollection
            Get
                Return _items
            End Get
        End Property

        ' Keeps the list shown in step with Items, without raising ValueChanged.
        Private Sub Sync(ByVal index As Integer, ByVal item As Infragistics.Win.ValueListItem, ByVal added As Boolean)
            _quiet = True
            Try
                If index < 0 Then
                    MyBase.Items.Clear()
                ElseIf added Then
                    MyBase.Items.Insert(index, item)
                Else
                    MyBase.Items.RemoveAt(index)
                End If
            Finally
                _quiet = False
            End Try
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not _quiet Then
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
                RaiseEvent SelectionChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
