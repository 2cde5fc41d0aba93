' Stand-in for Infragistics.Win.UltraWinProgressBar.UltraProgressBar: the Windows Forms ProgressBar
' (Minimum, Maximum, Value). Style and Appearance only keep their value. See README.md, stubs/Infragistics.
Namespace Infragistics.Win.UltraWinProgressBar

    Public Enum ProgressBarStyle
        [Default] = 0
        Continuous = 1
        ContinuousFastForward = 2
        Marquee = 3
        Segmented = 4
    End Enum

    Public Class UltraProgressBar
        Inherits ProgressBar

        Public Shadows Property Style As ProgressBarStyle
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property FillAppearance As Infragistics.Win.Appearance
        Public Property PercentFormat As String = ""
        Public Property SegmentWidth As Integer
        Public Property TextVisible As Boolean = True
    End Class

End Namespace
