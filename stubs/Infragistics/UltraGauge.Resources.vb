' Stand-in for Infragistics.UltraGauge.Resources: the gauge model (gauges, scales, axes, markers,
' needles, ranges) that UltraGauge draws. Brushes, strokes, shadows and extents only keep their value;
' axes, marker values and ranges are what UltraGauge draws (see UltraWinGauge.UltraGauge.vb).
Namespace Infragistics.UltraGauge.Resources

    Public Enum Measure
        Pixels = 0
        Percent = 1
        Percentage = 1
    End Enum

    Public Enum Gradient
        None = 0
        Horizontal = 1
        Vertical = 2
        ForwardDiagonal = 3
        BackwardDiagonal = 4
        Elliptical = 5
        LeftToRight = 6
        GammaCorrected = 7
    End Enum

    Public Enum LinearTickmarkZPosition
        Behind = 0
        BehindScale = 1
        BelowRanges = 2
        AboveTickmarks = 3
        AboveMarkers = 4
        InFront = 5
    End Enum

    Public Enum RadialLabelOrientation
        Horizontal = 0
        Radial = 1
    End Enum

    Public Class Margin
        Public Property Left As Single
        Public Property Top As Single
        Public Property Right As Single
        Public Property Bottom As Single
        Public Property Measure As Measure
        Public Sub New(ByVal left As Single, ByVal top As Single, ByVal right As Single, ByVal bottom As Single, ByVal measure As Measure)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom : Me.Measure = measure
        End Sub
    End Class

    Public Class ColorStop
        Public Property Color As Color
        Public Property [Stop] As Single
    End Class

    Public MustInherit Class BrushElement
        Public Property RelativeBounds As Rectangle
        Public Property RelativeBoundsMeasure As Measure
        Public Property RelativeClipBounds As Rectangle
        Public Property RelativeClipBoundsMeasure As Measure
        ''' <summary>The one colour this brush is drawn with here.</summary>
        Friend MustOverride ReadOnly Property MainColor As Color
    End Class

    Public Class SolidFillBrushElement
        Inherits BrushElement
        Public Property Color As Color
        Friend Overrides ReadOnly Property MainColor As Color
            Get
                Return Color
            End Get
        End Property
    End Class

    Public Class SimpleGradientBrushElement
        Inherits BrushElement
        Public Property StartColor As Color
        Public Property EndColor As Color
        Public Property GradientStyle As Gradient
        Friend Overrides ReadOnly Property MainColor As Color
            Get
                Return StartColor
            End Get
        End Property
    End Class

    Public Class MultiStopLinearGradientBrushElement
        Inherits BrushElement
        Public Property Angle As Single
        Public ReadOnly Property ColorStops As New List(Of ColorStop)
        Friend Overrides ReadOnly Property MainColor As Color
            Get
                Return If(ColorStops.Count > 0, ColorStops(ColorStops.Count \ 2).Color, Color.Empty)
            End Get
        End Property
    End Class

    Public Class MultiStopRadialGradientBrushElement
        Inherits BrushElement
        Public Property CenterPoint As PointF
        Public Property FocusScales As PointF
        Public ReadOnly Property ColorStops As New List(Of ColorStop)
        Friend Overrides ReadOnly Property MainColor As Color
            Get
                Return If(ColorStops.Count > 0, ColorStops(ColorStops.Count - 1).Color, Color.Empty)
            End Get
        End Property
    End Class

    Public Class RadialGradientBrushElement
        Inherits BrushElement
        Public Property CenterColor As Color
        Public Property SurroundColor As Color
        Public Property CenterPoint As PointF
        Public Property FocusScales As PointF
        Friend Overrides ReadOnly Property MainColor As Color
            Get
                Return CenterColor
            End Get
        End Property
    End Class

    Public Class BrushElementGroup
        Inherits BrushElement
        Public ReadOnly Property BrushElements As New List(Of BrushElement)
        Friend Overrides ReadOnly Property MainColor As Color
            Get
                Return If(BrushElements.Count > 0, BrushElements(BrushElements.Count - 1).MainColor, Color.Empty)
            End Get
        End Property
    End Class

    Public Class StrokeElement
        Public Property Color As Color
        Public Property Thickness As Single = 1
        Public ReadOnly Property BrushElements As New List(Of BrushElement)
    End Class

    ''' <summary>What every drawn element of a gauge holds: its brushes and its outline.</summary>
    Public Class GaugeElement
        Public ReadOnly Property BrushElements As New List(Of BrushElement)
        Public Property StrokeElement As New StrokeElement
        Public Property Shadow As New GaugeShadow
        ''' <summary>The colour of its first brush (or the given one where it has none).</summary>
        Friend Function FillColor(ByVal fallback As Color) As Color
            For Each b In BrushElements
                If b.MainColor.A > 0 Then Return b.MainColor
            Next
            Return fallback
        End Function
    End Class

    Public Class GaugeShadow
        Public Property Angle As Single
        Public Property Depth As Integer
        Public Property StrokeElement As New StrokeElement
        Public ReadOnly Property BrushElements As New List(Of BrushElement)
    End Class

    Public Class GaugeDial
        Inherits GaugeElement
        Public Property Bounds As Rectangle
        Public Property BoundsMeasure As Measure
        Public Property CornerExtent As Single
        Public Property InnerExtent As Single
    End Class

    Public Class GaugeTickmarks
        Inherits GaugeElement
        Public Property StartExtent As Single
        Public Property EndExtent As Single
        Public Property StartWidth As Integer
        Public Property EndWidth As Integer
        Public Property Frequency As Double
    End Class

    Public Class GaugeLabels
        Inherits GaugeElement
        Public Property Extent As Single
        Public Property Font As Font
        Public Property ZPosition As LinearTickmarkZPosition
        Public Property Orientation As RadialLabelOrientation
        Public Property SpanMaximum As Single
        ''' <summary>"&lt;DATA_VALUE:format&gt;" stands for the value; the rest is kept as written.</summary>
        Public Property FormatString As String = "<DATA_VALUE:0>"
        Friend Function Format(ByVal value As Double) As String
            Return System.Text.RegularExpressions.Regex.Replace(If(FormatString, ""), "<DATA_VALUE(?::([^>]*))?>",
                Function(m) value.ToString(If(m.Groups(1).Success, m.Groups(1).Value, "0.##")))
        End Function
    End Class

    Public Class NumericAxis
        Public Property StartValue As Double
        Public Property EndValue As Double = 100
        Public Property TickmarkInterval As Double
    End Class

    Public Class GaugeMarker
        Inherits GaugeElement
        ''' <summary>Raised (from any thread) when a marker's value changes, so the gauges showing it redraw.</summary>
        Friend Shared Event Changed()
        Private _value As Double
        Public Property Value As Double
            Get
                Return _value
            End Get
            Set(ByVal v As Double)
                _value = v
                RaiseEvent Changed()
            End Set
        End Property
        Public Property Precision As Double
        Public Property StartExtent As Single
        Public Property MidExtent As Single
        Public Property EndExtent As Single
        Public Property InnerExtent As Single
        Public Property OuterExtent As Single
        Public Property StartWidth As Single
        Public Property MidWidth As Single
        Public Property WidthMeasure As Measure
        Public Property SegmentSpan As Single
    End Class

    Public Class LinearGaugeMarker
        Inherits GaugeMarker
    End Class

    Public Class LinearGaugeNeedle
        Inherits LinearGaugeMarker
    End Class

    Public Class LinearGaugeBarMarker
        Inherits LinearGaugeMarker
    End Class

    Public Class NeedleAnchor
        Inherits GaugeElement
        Public Property Radius As Single
        Public Property RadiusMeasure As Measure
    End Class

    Public Class RadialGaugeMarker
        Inherits GaugeMarker
    End Class

    Public Class RadialGaugeNeedle
        Inherits RadialGaugeMarker
        Public Property Anchor As New NeedleAnchor
        Public Property BackAnchor As New NeedleAnchor
    End Class

    Public Class GaugeRange
        Inherits GaugeElement
        Public Property StartValue As Double
        Public Property EndValue As Double
        Public Property InnerExtent As Single
        Public Property OuterExtent As Single
        Public Property InnerExtentStart As Single
        Public Property InnerExtentEnd As Single
    End Class

    Public Class LinearGaugeRange
        Inherits GaugeRange
    End Class

    Public Class RadialGaugeRange
        Inherits GaugeRange
    End Class

    ''' <summary>A scale: its axis (the first of Axes) gives the values that markers and ranges stand at.</summary>
    Public Class GaugeScale
        Inherits GaugeElement
        Public ReadOnly Property Axes As New List(Of NumericAxis)
        Public ReadOnly Property Axis As NumericAxis
            Get
                If Axes.Count = 0 Then Axes.Add(New NumericAxis)
                Return Axes(0)
            End Get
        End Property
        Public ReadOnly Property Markers As New List(Of GaugeMarker)
        Public ReadOnly Property Ranges As New List(Of GaugeRange)
        Public Property Labels As New GaugeLabels
        Public Property MajorTickmarks As New GaugeTickmarks
        Public Property MinorTickmarks As New GaugeTickmarks
        Public Property StartExtent As Single
        Public Property EndExtent As Single
        Public Property InnerExtent As Single
        Public Property OuterExtent As Single
    End Class

    Public Class LinearGaugeScale
        Inherits GaugeScale
    End Class

    Public Class RadialGaugeScale
        Inherits GaugeScale
        Public Property StartAngle As Single = 135
        Public Property EndAngle As Single = 405
    End Class

    Public MustInherit Class Gauge
        Inherits GaugeElement
        Public Property Margin As Margin
        Public Property CornerExtent As Single
    End Class

    Public Class LinearGauge
        Inherits Gauge
        Public ReadOnly Property Scales As New List(Of LinearGaugeScale)
    End Class

    Public Class RadialGauge
        Inherits Gauge
        Public ReadOnly Property Scales As New List(Of RadialGaugeScale)
        Public Property Dial As New GaugeDial
        Public Property OverDial As New GaugeDial
    End Class

End Namespace
