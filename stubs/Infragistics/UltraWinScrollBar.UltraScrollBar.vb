' Stand-in for Infragistics.Win.UltraWinScrollBar.UltraScrollBar: a Windows Forms HScrollBar
' (Minimum, Maximum, Value, SmallChange, LargeChange and Scroll are the HScrollBar's own).
' Styling only keeps its value. See README.md, stubs/Infragistics.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinScrollBar

    Public Enum ScrollBarViewStyle
        [Default] = 0
        Standard = 1
        Office2007 = 2
        Office2003 = 3
        UltraFlat = 4
        WindowsVista = 5
    End Enum

    Public Class ScrollBarLook
        Public Property Appearance As Infragistics.Win.Appearance
    End Class

    Public Class ScrollBarInfo
        Public Property Enabled As Boolean = True
        Public Property SetFocusOnClick As Boolean
        Public Property ViewStyle As ScrollBarViewStyle
        Public Property ScrollBarLook As ScrollBarLook
    End Class

    Public Class UltraScrollBar
        Inherits HScrollBar
        Implements ISupportInitialize

        Public Property Appearance As Infragistics.Win.Appearance
        Public Property NonAutoSize As Size
        Public ReadOnly Property ScrollBarInfo As New ScrollBarInfo

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
