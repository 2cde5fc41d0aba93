' Stand-in for Infragistics.Win.UltraWinEditors.UltraTrackBar: a Windows Forms TrackBar (Value,
' Orientation and ValueChanged are its own; MinValue/MaxValue are its Minimum/Maximum). ViewStyle only
' keeps its value.
Namespace Infragistics.Win.UltraWinEditors

    Public Enum TrackBarViewStyle
        [Default] = 0
        Standard = 1
        Office2007 = 2
    End Enum

    Public Class UltraTrackBar
        Inherits TrackBar

        Public Property ViewStyle As TrackBarViewStyle

        Public Property MinValue As Integer
            Get
                Return Minimum
            End Get
            Set(ByVal value As Integer)
                Minimum = value
            End Set
        End Property

        Public Property MaxValue As Integer
            Get
                Return Maximum
            End Get
            Set(ByVal value As Integer)
                Maximum = value
            End Set
        End Property

        Public Property ValueObject As Object
            Get
                Return Value
            End Get
            Set(ByVal v As Object)
                Value = CInt(v)
            End Set
        End Property
    End Class

End Namespace
