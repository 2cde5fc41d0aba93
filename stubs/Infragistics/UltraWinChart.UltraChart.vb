' Stand-in for Infragistics.Win.UltraWinChart.UltraChart (with its Infragistics.UltraChart.Shared.Styles
' enums and Infragistics.UltraChart.Resources.Appearance settings): a Windows Forms control that binds
' Data.DataSource (a DataTable or list of numbers) on Data.DataBind and draws a pie chart of the first
' numeric column, one slice per row, in ColorModel.CustomPalette's colours (else ColorBegin..ColorEnd).
' Transform3D.YRotation turns the pie; axis, effect, tooltip and other 3D settings only keep their values.
' The line, area, spline and column types are drawn by UltraWinChart.UltraChart.Series.vb. See README.md, stubs/Infragistics.
Imports System.Collections
Imports System.ComponentModel
Imports System.Data

Namespace Infragistics.UltraChart.Shared.Styles

    Public Enum ChartType
        ColumnChart = 0
        BarChart = 1
        AreaChart = 2
        LineChart = 3
        PieChart = 7
        ColumnChart3D = 9
        AreaChart3D = 10
        LineChart3D = 11
        PieChart3D = 14
        SplineChart = 21
        SplineChart3D = 49
        SplineAreaChart3D = 50
    End Enum

    Public Enum LegendLocation
        Left = 0
        Right = 1
        Top = 2
        Bottom = 3
    End Enum

    Public Enum TextOrientation
        Horizontal = 0
        VerticalLeftFacing = 1
        VerticalRightFacing = 2
        Custom = 3
    End Enum

    Public Enum LineDrawStyle
        Solid = 0
        Dash = 1
        Dot = 2
        DashDot = 3
        DashDotDot = 4
    End Enum

    Public Enum AxisLabelLayoutBehaviors
        None = 0
        Auto = 1
        UseCollection = 2
    End Enum

    Public Enum AxisTickStyle
        Percentage = 0
        DataInterval = 1
        Smart = 2
    End Enum

    Public Enum PaintElementType
        None = 0
        SolidFill = 1
        Gradient = 2
        Hatch = 3
        Texture = 4
        Image = 5
        CustomBrush = 6
    End Enum

    Public Enum ColorModels
        LinearRange = 0
        CustomLinear = 1
        CustomRandom = 2
        CustomSkin = 3
        PureRandom = 4
        Office2007Style = 5
        Grayscale = 6
        LinearRandom = 7
        Wireframe = 8
    End Enum

End Namespace

Namespace Infragistics.UltraChart.Resources.Appearance

    Public Class PaintElement
        Public Property ElementType As Infragistics.UltraChart.Shared.Styles.PaintElementType
        Public Property Fill As Color
        Public Property FillStopColor As Color
        Public Property Stroke As Color
        Public Property StrokeWidth As Integer
    End Class

    Public Class GradientEffect
        Public Property Enabled As Boolean = True
    End Class

    Public Class PieLabelAppearance
        Public Property Visible As Boolean = True
        Public Property LeaderLineThickness As Integer
    End Class

    Public Class PieChartAppearance
        Public ReadOnly Property Labels As New PieLabelAppearance
    End Class

    Public Class View3DAppearance
        Public Property Scale As Single
        Public Property XRotation As Single
        Public Property YRotation As Single
        Public Property ZRotation As Single
        Public Property Perspective As Single
    End Class

    Public Class SplineChart3DAppearance
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinChart

    Public Class LabelLayout
        Public Property Behavior As Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors
    End Class

    Public Class SeriesLabelsAppearance
        Public Property Font As Font
        Public Property FontColor As Color
        Public Property FormatString As String = ""
        Public Property HorizontalAlign As StringAlignment
        Public Property VerticalAlign As StringAlignment
        Public Property Orientation As Infragistics.UltraChart.Shared.Styles.TextOrientation
        Public ReadOnly Property Layout As New LabelLayout
    End Class

    Public Class AxisLabelsAppearance
        Public Property Font As Font
        Public Property FontColor As Color
        Public Property ItemFormatString As String = ""
        Public Property HorizontalAlign As StringAlignment
        Public Property VerticalAlign As StringAlignment
        Public Property Orientation As Infragistics.UltraChart.Shared.Styles.TextOrientation
        Public Property Visible As Boolean = True
        Public ReadOnly Property Layout As New LabelLayout
        Public ReadOnly Property SeriesLabels As New SeriesLabelsAppearance
    End Class

    Public Class GridLinesAppearance
        Public Property AlphaLevel As Byte
        Public Property Color As Color
        Public Property DrawStyle As Infragistics.UltraChart.Shared.Styles.LineDrawStyle
        Public Property Visible As Boolean
    End Class

    Public Class AxisItem
        Public ReadOnly Property Labels As New AxisLabelsAppearance
        Public ReadOnly Property MajorGridLines As New GridLinesAppearance
        Public ReadOnly Property MinorGridLines As New GridLinesAppearance
        Public Property LineThickness As Integer
        Public Property TickmarkInterval As Double
        Public Property TickmarkStyle As Infragistics.UltraChart.Shared.Styles.AxisTickStyle
        Public Property Visible As Boolean = True
    End Class

    Public Class AxisAppearance
        Public Property BackColor As Color
        Public Property PE As Infragistics.UltraChart.Resources.Appearance.PaintElement
        Public ReadOnly Property X As New AxisItem
        Public ReadOnly Property X2 As New AxisItem
        Public ReadOnly Property Y As New AxisItem
        Public ReadOnly Property Y2 As New AxisItem
        Public ReadOnly Property Z As New AxisItem
        Public ReadOnly Property Z2 As New AxisItem
    End Class

    Public Class ColorAppearance
        Public Property AlphaLevel As Byte = 255
        Public Property ColorBegin As Color = Color.SteelBlue
        Public Property ColorEnd As Color = Color.LightSteelBlue
        Public Property ModelStyle As Infragistics.UltraChart.Shared.Styles.ColorModels
        Public Property CustomPalette As Color()
    End Class

    Public Class EffectsCollection
        Public ReadOnly Property Effects As New ArrayList
    End Class

    Public Class TooltipsAppearance
        Public Property HighlightFillColor As Color
        Public Property HighlightOutlineColor As Color
    End Class

    ''' <summary>The chart's data: DataBind reads DataSource's numbers and redraws the chart.</summary>
    Public Class ChartData
        Private ReadOnly _chart As UltraChart
        Friend Sub New(ByVal chart As UltraChart)
            _chart = chart
        End Sub
        Public Property DataSource As Object
        Public Property SwapRowsAndColumns As Boolean
        ''' <summary>The numbers bound last, one per row of the source.</summary>
        Public ReadOnly Property Values As New List(Of Double)
        Public Sub DataBind()
            Dim read As New List(Of Double)
            Dim table As DataTable = TryCast(DataSource, DataTable)
            If table IsNot Nothing Then
                Dim col As DataColumn = table.Columns.Cast(Of DataColumn)().FirstOrDefault(Function(c) IsNumeric(c))
                If col IsNot Nothing Then
                    For Each r As DataRow In table.Rows
                        read.Add(If(TypeOf r(col) Is DBNull, 0, CDbl(r(col))))
                    Next
                End If
            ElseIf TypeOf DataSource Is IEnumerable Then
                For Each v As Object In CType(DataSource, IEnumerable)
                    read.Add(CDbl(v))
                Next
            End If
            SyncLock Values
                Values.Clear()
                Values.AddRange(read)
            End SyncLock
            _chart.Redraw()
        End Sub
        Private Shared Function IsNumeric(ByVal c As DataColumn) As Boolean
            Return {GetType(Double), GetType(Single), GetType(Decimal), GetType(Integer), GetType(Long), GetType(Short), GetType(Byte)}.Contains(c.DataType)
        End Function
    End Class

    Public Class UltraChart
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            Data = New ChartData(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        End Sub

        Public Property ChartType As Infragistics.UltraChart.Shared.Styles.ChartType
        Public ReadOnly Property Axis As New AxisAppearance
        Public ReadOnly Property ColorModel As New ColorAppearance
        Public ReadOnly Property Effects As New EffectsCollection
        Public ReadOnly Property Tooltips As New TooltipsAppearance
        Public Property PieChart3D As New Infragistics.UltraChart.Resources.Appearance.PieChartAppearance
        Public Property Transform3D As New Infragistics.UltraChart.Resources.Appearance.View3DAppearance
        Public ReadOnly Property Data As ChartData
        ''' <summary>The chart's own shortcuts to Data.DataSource and Data.DataBind.</summary>
        Public Property DataSource As Object
            Get
                Return Data.DataSource
            End Get
            Set(ByVal value As Object)
                Data.DataSource = value
            End Set
        End Property
        Public Sub DataBind()
            Data.DataBind()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Friend Sub Redraw()
            If IsHandleCreated AndAlso InvokeRequired Then
                BeginInvoke(New Action(AddressOf Invalidate))
            Else
                Invalidate()
            End If
        End Sub

        Private Function SliceColor(ByVal i As Integer, ByVal n As Integer) As Color
            Dim palette As Color() = ColorModel.CustomPalette
            If palette IsNot Nothing AndAlso palette.Length > 0 Then Return palette(i Mod palette.Length)
            Dim f As Double = If(n <= 1, 0, i / (n - 1))
            Dim b As Color = ColorModel.ColorBegin, e As Color = ColorModel.ColorEnd
            Return Color.FromArgb(CInt(b.R + (CInt(e.R) - b.R) * f), CInt(b.G + (CInt(e.G) - b.G) * f), CInt(b.B + (CInt(e.B) - b.B) * f))
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If PaintSeries(e.Graphics) Then Return
            Dim values As Double()
            SyncLock Data.Values
                values = Data.Values.ToArray()
            End SyncLock
            Dim total As Double = values.Where(Function(v) v > 0).Sum()
            If total <= 0 Then Return
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim depth As Integer = Math.Max(4, Height \ 12)
            Dim box As New Rectangle(8, 8, Math.Max(1, Width - 16), Math.Max(1, Height - 16 - depth))
            For layer As Integer = depth To 0 Step -1
                Dim start As Single = -90 + Transform3D.YRotation
                For i As Integer = 0 To values.Length - 1
                    If values(i) <= 0 Then Continue For
                    Dim sweep As Single = CSng(360 * values(i) / total)
                    Dim c As Color = SliceColor(i, values.Length)
                    If layer > 0 Then c = ControlPaint.Dark(c)
                    Using b As New SolidBrush(c)
                        g.FillPie(b, box.X, box.Y + layer, box.Width, box.Height, start, sweep)
                    End Using
                    If layer = 0 AndAlso PieChart3D.Labels.Visible Then
                        Dim mid As Double = (start + sweep / 2) * Math.PI / 180
                        Dim p As New PointF(CSng(box.X + box.Width / 2 + Math.Cos(mid) * box.Width / 3), CSng(box.Y + box.Height / 2 + Math.Sin(mid) * box.Height / 3))
                        g.DrawString(values(i).ToString(), Font, Brushes.Black, p)
                    End If
                    start += sweep
                Next
            Next
        End Sub
    End Class

End Namespace
