' Stand-in for Infragistics.Win.UltraWinGauge.UltraGauge: a control holding radial and linear gauges
' (Infragistics.UltraGauge.Resources) and drawing them plainly: each scale's axis with its ticks and
' labels, its ranges, and each marker or needle at its value. Clicks arrive as the control's own
' MouseDown/Click, with X and Y in its client area.
Imports System.Drawing.Drawing2D
Imports System.Linq
Imports System.Xml.Linq
Imports Infragistics.UltraGauge.Resources

Namespace Infragistics.Win.UltraWinGauge

    Public Class UltraGauge
        Inherits Control

        Public ReadOnly Property Gauges As New List(Of Gauge)
        Private _dirty As Boolean

        Public Sub New()
            DoubleBuffered = True
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw, True)
            AddHandler GaugeMarker.Changed, AddressOf MarkerChanged
        End Sub

        ' A marker may be set from any thread: the redraw is asked for on the control's own thread.
        Private Sub MarkerChanged()
            If _dirty OrElse Not IsHandleCreated OrElse IsDisposed Then Return
            _dirty = True
            Try
                BeginInvoke(New MethodInvoker(Sub()
                                                  _dirty = False
                                                  Invalidate()
                                              End Sub))
            Catch ex As InvalidOperationException
                _dirty = False
            End Try
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            RemoveHandler GaugeMarker.Changed, AddressOf MarkerChanged
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>
        ''' Loads gauges from a preset file: &lt;Preset&gt; holding &lt;RadialGauge&gt; or &lt;LinearGauge&gt;
        ''' elements, each with &lt;Scale StartAngle EndAngle&gt; holding &lt;Axis StartValue EndValue
        ''' TickmarkInterval/&gt;, &lt;Needle Value Color/&gt;, &lt;Marker Value Color/&gt; and &lt;Range StartValue
        ''' EndValue Color/&gt;. With clear True the gauges loaded replace those held.
        ''' </summary>
        Public Sub LoadPreset(ByVal fileName As String, ByVal clear As Boolean)
            Dim doc = XDocument.Load(fileName.Replace("\", IO.Path.DirectorySeparatorChar))
            If clear Then Gauges.Clear()
            For Each g In doc.Root.Elements()
                Dim radial As Boolean = g.Name.LocalName = "RadialGauge"
                Dim gauge As Gauge = If(radial, CType(New RadialGauge, Gauge), New LinearGauge)
                For Each s In g.Elements("Scale")
                    Dim sc As GaugeScale = If(radial, CType(New RadialGaugeScale With {
                        .StartAngle = Num(s, "StartAngle", 135), .EndAngle = Num(s, "EndAngle", 405)}, GaugeScale), New LinearGaugeScale)
                    Dim a = s.Element("Axis")
                    If a IsNot Nothing Then sc.Axes.Add(New NumericAxis With {.StartValue = Num(a, "StartValue", 0),
                        .EndValue = Num(a, "EndValue", 100), .TickmarkInterval = Num(a, "TickmarkInterval", 10)})
                    For Each m In s.Elements().Where(Function(x) x.Name.LocalName = "Needle" OrElse x.Name.LocalName = "Marker")
                        Dim marker As GaugeMarker = If(radial, If(m.Name.LocalName = "Needle", New RadialGaugeNeedle, New RadialGaugeMarker),
                            If(m.Name.LocalName = "Needle", CType(New LinearGaugeNeedle, GaugeMarker), New LinearGaugeMarker))
                        marker.Value = Num(m, "Value", 0)
                        marker.BrushElements.Add(New SolidFillBrushElement With {.Color = ColorOf(m, Color.Red)})
                        sc.Markers.Add(marker)
                    Next
                    For Each r In s.Elements("Range")
                        Dim range As GaugeRange = If(radial, CType(New RadialGaugeRange, GaugeRange), New LinearGaugeRange)
                        range.StartValue = Num(r, "StartValue", 0)
                        range.EndValue = Num(r, "EndValue", 0)
                        range.BrushElements.Add(New SolidFillBrushElement With {.Color = ColorOf(r, Color.Orange)})
                        sc.Ranges.Add(range)
                    Next
                    If radial Then DirectCast(gauge, RadialGauge).Scales.Add(sc) Else DirectCast(gauge, LinearGauge).Scales.Add(sc)
                Next
                Gauges.Add(gauge)
            Next
            Invalidate()
        End Sub

        Private Shared Function Num(ByVal e As XElement, ByVal name As String, ByVal def As Double) As Double
            Dim a = e.Attribute(name)
            Return If(a Is Nothing, def, Double.Parse(a.Value, Globalization.CultureInfo.InvariantCulture))
        End Function

        Private Shared Function ColorOf(ByVal e As XElement, ByVal def As Color) As Color
            Dim a = e.Attribute("Color")
            Return If(a Is Nothing, def, Color.FromName(a.Value))
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            ' Dials and backgrounds first, then the scales over them.
            For Each dials In {True, False}
                For Each gauge In Gauges.ToList()
                    Try
                        If TypeOf gauge Is RadialGauge Then
                            DrawRadial(g, DirectCast(gauge, RadialGauge), dials)
                        Else
                            DrawLinear(g, DirectCast(gauge, LinearGauge), dials)
                        End If
                    Catch ex As Exception
                        ' A half-built gauge (designer still adding parts) draws next time.
                    End Try
                Next
            Next
        End Sub

        Private Shared Function Fraction(ByVal axis As NumericAxis, ByVal value As Double) As Double
            Dim span = axis.EndValue - axis.StartValue
            If span = 0 Then Return 0
            Return Math.Max(0, Math.Min(1, (value - axis.StartValue) / span))
        End Function

        Private Sub DrawLinear(ByVal g As Graphics, ByVal gauge As LinearGauge, ByVal dials As Boolean)
            Dim r = ClientRectangle
            If dials Then
                Using back As New SolidBrush(gauge.FillColor(Color.Gainsboro))
                    g.FillRectangle(back, r.X, r.Y, r.Width - 1, r.Height - 1)
                End Using
                Return
            End If
            For Each sc In gauge.Scales
                If sc.Axes.Count = 0 Then Continue For
                Dim axis = sc.Axis
                Dim x0 As Single = r.Width * If(sc.StartExtent > 0, sc.StartExtent, 10) / 100
                Dim x1 As Single = r.Width * If(sc.EndExtent > 0, sc.EndExtent, 90) / 100
                Dim y As Single = r.Height * 0.55F
                Dim xOf = Function(v As Double) CSng(x0 + (x1 - x0) * Fraction(axis, v))
                For Each range In sc.Ranges
                    Using b As New SolidBrush(range.FillColor(Color.LightGray))
                        g.FillRectangle(b, xOf(range.StartValue), y - 3, xOf(range.EndValue) - xOf(range.StartValue), 6)
                    End Using
                Next
                If sc.Markers.Count = 0 Then Continue For
                g.DrawLine(Pens.DimGray, x0, y, x1, y)
                If axis.TickmarkInterval > 0 AndAlso (axis.EndValue - axis.StartValue) / axis.TickmarkInterval <= 100 Then
                    Dim v = axis.StartValue
                    Do While v <= axis.EndValue + 0.000001
                        g.DrawLine(Pens.Black, xOf(v), y - 4, xOf(v), y + 4)
                        g.DrawString(sc.Labels.Format(v), Font, Brushes.Black, xOf(v) - 8, y + 5)
                        v += axis.TickmarkInterval
                    Loop
                End If
                For Each marker In sc.Markers
                    Dim x = xOf(marker.Value)
                    Using b As New SolidBrush(marker.FillColor(Color.SteelBlue))
                        g.FillPolygon(b, {New PointF(x, y), New PointF(x - 6, y - 12), New PointF(x + 6, y - 12)})
                    End Using
                Next
            Next
        End Sub

        Private Sub DrawRadial(ByVal g As Graphics, ByVal gauge As RadialGauge, ByVal dials As Boolean)
            Dim r As RectangleF = ClientRectangle
            Dim d = gauge.Dial.Bounds
            If d.Width > 0 AndAlso gauge.Dial.BoundsMeasure = Measure.Percent Then
                r = New RectangleF(r.Width * d.X / 100, r.Height * d.Y / 100, r.Width * d.Width / 100, r.Height * d.Height / 100)
            ElseIf d.Width > 0 Then
                r = d
            End If
            Dim size = Math.Min(r.Width, r.Height) - 2
            If size <= 4 Then Return
            Dim c As New PointF(r.X + r.Width / 2, r.Y + r.Height / 2)
            Dim radius = size / 2
            If dials Then
                Dim fill = gauge.Dial.FillColor(gauge.FillColor(Color.Empty))
                If fill.A = 0 AndAlso gauge.Scales.Count > 0 Then fill = Color.DimGray
                Using back As New SolidBrush(fill)
                    If fill.A > 0 Then g.FillEllipse(back, c.X - radius, c.Y - radius, size, size)
                End Using
                Return
            End If
            Dim pointAt = Function(angle As Double, k As Double) New PointF(CSng(c.X + radius * k * Math.Cos(angle * Math.PI / 180)), CSng(c.Y + radius * k * Math.Sin(angle * Math.PI / 180)))
            For Each sc In gauge.Scales
                If sc.Axes.Count = 0 Then Continue For
                Dim axis = sc.Axis
                Dim angleOf = Function(v As Double) sc.StartAngle + (sc.EndAngle - sc.StartAngle) * Fraction(axis, v)
                For Each range In sc.Ranges
                    Using p As New Pen(range.FillColor(Color.Gray), Math.Max(2, radius * 0.06F))
                        Dim a0 = angleOf(range.StartValue)
                        g.DrawArc(p, c.X - radius * 0.75F, c.Y - radius * 0.75F, radius * 1.5F, radius * 1.5F, CSng(a0), CSng(angleOf(range.EndValue) - a0))
                    End Using
                Next
                Dim labelColor = sc.Labels.FillColor(Color.White)
                If axis.TickmarkInterval > 0 AndAlso (axis.EndValue - axis.StartValue) / axis.TickmarkInterval <= 100 Then
                    Dim v = axis.StartValue
                    Using tick As New Pen(sc.MajorTickmarks.FillColor(labelColor)), lb As New SolidBrush(labelColor)
                        Do While v <= axis.EndValue + 0.000001
                            g.DrawLine(tick, pointAt(angleOf(v), 0.7), pointAt(angleOf(v), 0.8))
                            Dim text = sc.Labels.Format(v)
                            Dim sz = g.MeasureString(text, Font)
                            Dim lp = pointAt(angleOf(v), 0.55)
                            g.DrawString(text, Font, lb, lp.X - sz.Width / 2, lp.Y - sz.Height / 2)
                            v += axis.TickmarkInterval
                        Loop
                    End Using
                End If
                For Each marker In sc.Markers
                    Using p As New Pen(marker.FillColor(Color.Red), Math.Max(2, radius * 0.04F))
                        g.DrawLine(p, c, pointAt(angleOf(marker.Value), 0.78))
                    End Using
                Next
            Next
        End Sub

    End Class

End Namespace
