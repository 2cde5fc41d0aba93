' Stand-in for the Infragistics WPF carousel (Infragistics.Windows.Controls, XAML namespace
' "http://infragistics.com/Windows"): a plain WPF ListBox. Its items stand in a list rather than on a
' carousel path; ScrollInfo.SetVerticalOffset brings the item at that offset into view and
' ViewSettings.ItemsPerPage says how many items the carousel shows at once. The attached CarouselPane
' only keeps its value. See README.md, stubs/InfragisticsWpf.
Imports System.Windows
Imports System.Windows.Controls

<Assembly: System.Windows.Markup.XmlnsDefinition("http://infragistics.com/Windows", "Infragistics.Windows.Controls")>

Namespace Infragistics.Windows.Controls

    Public Class CarouselViewSettings
        Public Property ItemsPerPage As Integer = 5
    End Class

    ''' <summary>The carousel's scrolling: an offset names the item to bring to the front.</summary>
    Public Class CarouselScrollInfo
        Private ReadOnly _owner As XamCarouselListBox
        Friend Sub New(ByVal owner As XamCarouselListBox)
            _owner = owner
        End Sub
        Public Property VerticalOffset As Double
        Public Sub SetVerticalOffset(ByVal offset As Double)
            If _owner.Items.Count = 0 Then Return
            VerticalOffset = Math.Max(0, Math.Min(_owner.Items.Count - 1, offset))
            _owner.ScrollIntoView(_owner.Items(CInt(VerticalOffset)))
        End Sub
    End Class

    Public Class XamCarouselListBox
        Inherits ListBox

        Public Shared ReadOnly CarouselPaneProperty As DependencyProperty =
            DependencyProperty.RegisterAttached("CarouselPane", GetType(Object), GetType(XamCarouselListBox))
        Public Shared Function GetCarouselPane(ByVal element As DependencyObject) As Object
            Return element.GetValue(CarouselPaneProperty)
        End Function
        Public Shared Sub SetCarouselPane(ByVal element As DependencyObject, ByVal value As Object)
            element.SetValue(CarouselPaneProperty, value)
        End Sub

        Public Sub New()
            ScrollInfo = New CarouselScrollInfo(Me)
        End Sub

        Public ReadOnly Property ScrollInfo As CarouselScrollInfo
        Public Property ViewSettings As New CarouselViewSettings

        Protected Overrides Function GetContainerForItemOverride() As DependencyObject
            Return New XamCarouselListBoxItem()
        End Function
        Protected Overrides Function IsItemItsOwnContainerOverride(ByVal item As Object) As Boolean
            Return TypeOf item Is XamCarouselListBoxItem
        End Function
    End Class

    Public Class XamCarouselListBoxItem
        Inherits ListBoxItem
    End Class

    ''' <summary>A carousel item that holds one element (its content).</summary>
    Public Class CarouselPane4_Perspective
        Inherits ContentControl
    End Class

End Namespace
