' Stand-in for Infragistics.Win.UltraWinChart.UltraChart, its series charts: line, area, spline,
' spline area and column charts, 2D and 3D, drawn plainly from the bound table (an UltraDataSource or
' DataTable): each numeric column is a series, each row a point. 3D types are drawn as series set one
' behind the other, turned by Transform3D's rotations and sized by its Scale; the legend lists the
' series. The chart redraws when the bound table changes. (The pie chart is UltraWinChart.UltraChart.vb.)
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing.Drawing2D
Imports Infragistics.UltraChart.Shared.Styles

Namespace Infragistics.Win.UltraWinChart

    Public Class LegendAppearance
        Public Property Location As LegendLocation = LegendLocation.Right
        Public Property Visible As Boolean
    End Class

    Partial Public Class UltraChart

        Public ReadOnly Property Legend As New LegendAppearance
        Public Property SplineChart3D As New Infragistics.UltraChart.Resources.Appearance.SplineChart3DAppearance

        Private _watched As DataTable

        ''' <summary>The table bound: a DataTable, or the table behind a list source such as UltraDataSource.</summary>
        Friend Function BoundTable() As DataTable
            Dim src As Object = Data.DataSource
            If TypeOf src Is DataTable Then Return DirectCast(src, DataTable)
            If TypeOf src Is IListSource Then
                Dim view = TryCast(DirectCast(src, IListSource).GetList(), DataView)
                If view IsNot Nothing Then Return view.Table
            End If
            Return Nothing
        End Function

        Private Sub Watch(ByVal table As DataTable)
            If table Is _watched Then Return
            If _watched IsNot Nothing Then
                RemoveHandler _watched.RowChanged, AddressOf TableChanged
                RemoveHandler _watched.TableCleared, AddressOf TableChanged
                RemoveHandler _watched.Columns.CollectionChanged, AddressOf TableChanged
            End If
            _watched = table
            If table Is Nothing Then Return
            AddHandler table.RowChanged, AddressOf TableChanged
            AddHandler table.TableCleared, AddressOf TableChanged
            AddHandler table.Columns.CollectionChanged, AddressOf TableChanged
        End Sub

        Private Sub TableChanged(ByVal sender As Object, ByVal e As EventArgs)
            Try
                Redraw()
            Catch ex As InvalidOperationException
            End Try
        End Sub

        Private Shared Function Is3D(ByVal t As ChartType) As Boolean
            Return t = ChartType.ColumnChart3D OrElse t = ChartType.AreaChart3D OrElse t = ChartType.LineChart3D OrElse t = ChartType.SplineChart3D OrElse t = ChartType.SplineAreaChart3D
        End Function

        Private Function SeriesColor(ByVal i As Integer, ByVal n As Integer) As Color
            Select Case ColorModel.ModelStyle
                Case ColorModels.LinearRandom, ColorModels.PureRandom, ColorModels.CustomRandom
                    Dim r As New Random(i * 7919 + 17)
                    Return Color.FromArgb(r.Next(40, 230), r.Next(40, 230), r.Next(40, 230))
                Case Else
                    Dim f As Double = If(n <= 1, 0, i / (n - 1))
                    Dim b As Color = ColorModel.ColorBegin, e As Color = ColorModel.ColorEnd
                    Return Color.FromArgb(CInt(b.R + (CInt(e.R) - b.R) * f), CInt(b.G + (CInt(e.G) - b.G) * f), CInt(b.B + (CInt(e.B) - b.B) * f))
            End Select
        End Function

        Private Shared Function FormatLabel(ByVal format As String, ByVal value As Double) As String
            If String.IsNullOrEmpty(format) Then Return value.ToString("0.##")
            Return System.Text.RegularExpressions.Regex.Replace(format, "<DATA_VALUE(?::([^>]*))?>",
                Function(m) value.ToString(If(m.Groups(1).Success, m.Groups(1).Value, "0.##")))
        End Function

        ''' <summary>Draws a series chart; False for the pie types, which the pie drawing handles.</summary>
        Private Function PaintSeries(ByVal g As Graphics) As Boolean
            If ChartType = ChartType.PieChart OrElse ChartType = ChartType.PieChart3D Then Return False
            Dim table = BoundTable()
            Watch(table)
            If table Is Nothing Then Return True
            Dim names As New List(Of String)
            Dim values As New List(Of Double?())
            Try
                SyncLock table
                    Dim cols = table.Columns.Cast(Of DataColumn)().Where(Function(c) c.DataType IsNot GetType(String)).ToList()
                    For Each c In cols
                        names.Add(c.ColumnName)
                        values.Add(table.Rows.Cast(Of DataRow)().Select(Function(r) If(IsDBNull(r(c)), CType(Nothing, Double?), CDbl(r(c)))).ToArray())
                    Next
                End SyncLock
            Catch ex As Exception
                Return True ' the table is being rebuilt: the next change redraws
            End Try
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim legendWidth As Integer = If(Legend.Visible AndAlso names.Count > 0, 140, 0)
            Dim zoom As Double = If(Transform3D.Scale > 0, 0.5 + Transform3D.Scale / 200, 1)
            Dim full As New Rectangle(60, 10, Math.Max(10, Width - 80 - legendWidth), Math.Max(10, Height - 45))
            Dim plot As New Rectangle(full.X, CInt(full.Bottom - full.Height * zoom), CInt(full.Width * zoom), CInt(full.Height * zoom))
            ' 3D: each series stands one step further back, the step turned by the X and Y rotations.
            Dim three As Boolean = Is3D(ChartType)
            Dim depth As Double = If(three, Math.Min(30, plot.Width / Math.Max(4, names.Count * 3)), 0)
            Dim stepX As Single = CSng(depth * Math.Cos(Transform3D.YRotation * Math.PI / 180))
            Dim stepY As Single = CSng(-depth * Math.Abs(Math.Sin(Transform3D.XRotation * Math.PI / 180)))
            Using back As New SolidBrush(If(Axis.BackColor.IsEmpty, Color.White, Axis.BackColor))
                g.FillRectangle(back, plot)
            End Using
            g.DrawRectangle(Pens.Gray, plot)
            Dim max As Double = 1
            For Each s In values
                For Each v In s
                    If v.HasValue AndAlso v.Value > max Then max = v.Value
                Next
            Next
            Dim yOf = Function(v As Double) CSng(plot.Bottom - (plot.Height - 10) * v / max)
            For k As Integer = 0 To 4
                Dim v = max * k / 4
                g.DrawLine(Pens.Gainsboro, plot.Left, yOf(v), plot.Right, yOf(v))
                Dim text = FormatLabel(Axis.Y.Labels.ItemFormatString, v)
                g.DrawString(text, Font, Brushes.Black, Math.Max(0, plot.Left - g.MeasureString(text, Font).Width - 2), yOf(v) - Font.Height \ 2)
            Next
            Dim points As Integer = If(values.Count = 0, 0, values.Max(Function(s) s.Length))
            For i As Integer = names.Count - 1 To 0 Step -1
                Dim shift As New SizeF(stepX * i, stepY * i)
                Dim color = SeriesColor(i, names.Count)
                If ChartType = ChartType.ColumnChart OrElse ChartType = ChartType.ColumnChart3D Then
                    DrawColumns(g, values(i), i, names.Count, plot, yOf, shift, color, three)
                Else
                    DrawLine(g, values(i), points, plot, yOf, shift, color)
                End If
            Next
            If ChartType = ChartType.ColumnChart AndAlso points = 1 Then
                For i As Integer = 0 To names.Count - 1
                    Dim w = plot.Width / Math.Max(1, names.Count)
                    g.DrawString(names(i), Font, Brushes.Black, CSng(plot.Left + w * i + 2), plot.Bottom + 2)
                Next
            Else
                For p As Integer = 0 To points - 1
                    If points > 20 AndAlso p Mod (points \ 10) <> 0 Then Continue For
                    g.DrawString((p + 1).ToString(), Font, Brushes.Black, CSng(plot.Left + If(points <= 1, 0, (plot.Width - 1) * p / (points - 1))), plot.Bottom + 2)
                Next
            End If
            If legendWidth > 0 Then
                For i As Integer = 0 To names.Count - 1
                    Using b As New SolidBrush(SeriesColor(i, names.Count))
                        g.FillRectangle(b, Width - legendWidth, 12 + i * (Font.Height + 4), 12, 12)
                    End Using
                    g.DrawString(names(i), Font, Brushes.Black, Width - legendWidth + 16, 10 + i * (Font.Height + 4))
                Next
            End If
            Return True
        End Function

        Private Sub DrawLine(ByVal g As Graphics, ByVal series As Double?(), ByVal points As Integer, ByVal plot As Rectangle, ByVal yOf As Func(Of Double, Single), ByVal shift As SizeF, ByVal color As Color)
            ' A gap (no reply) breaks the line; each unbroken run is drawn on its own.
            Dim run As New List(Of PointF)
            For p As Integer = 0 To series.Length
                If p < series.Length AndAlso series(p).HasValue Then
                    run.Add(New PointF(CSng(plot.Left + If(points <= 1, plot.Width / 2, (plot.Width - 1) * p / (points - 1))) + shift.Width, yOf(series(p).Value) + shift.Height))
                    Continue For
                End If
                If run.Count > 0 Then DrawRun(g, run, plot, shift, color)
                run.Clear()
            Next
        End Sub

        Private Sub DrawRun(ByVal g As Graphics, ByVal run As List(Of PointF), ByVal plot As Rectangle, ByVal shift As SizeF, ByVal color As Color)
            Dim spline As Boolean = ChartType = ChartType.SplineChart OrElse ChartType = ChartType.SplineChart3D OrElse ChartType = ChartType.SplineAreaChart3D
            Dim area As Boolean = ChartType = ChartType.AreaChart OrElse ChartType = ChartType.AreaChart3D OrElse ChartType = ChartType.SplineAreaChart3D
            Using path As New GraphicsPath, pen As New Pen(color, If(ColorModel.ModelStyle = ColorModels.Wireframe, 1, 2))
                If run.Count = 1 Then
                    g.FillEllipse(pen.Brush, run(0).X - 3, run(0).Y - 3, 6, 6)
                    Return
                End If
                If spline Then path.AddCurve(run.ToArray()) Else path.AddLines(run.ToArray())
                If area AndAlso ColorModel.ModelStyle <> ColorModels.Wireframe Then
                    path.AddLine(run(run.Count - 1), New PointF(run(run.Count - 1).X, plot.Bottom + shift.Height))
                    path.AddLine(New PointF(run(run.Count - 1).X, plot.Bottom + shift.Height), New PointF(run(0).X, plot.Bottom + shift.Height))
                    path.CloseFigure()
                    Using b As New SolidBrush(Color.FromArgb(ColorModel.AlphaLevel, color))
                        g.FillPath(b, path)
                    End Using
                End If
                g.DrawPath(pen, path)
            End Using
        End Sub

        Private Sub DrawColumns(ByVal g As Graphics, ByVal series As Double?(), ByVal index As Integer, ByVal count As Integer, ByVal plot As Rectangle, ByVal yOf As Func(Of Double, Single), ByVal shift As SizeF, ByVal color As Color, ByVal three As Boolean)
            ' Each point is a group of columns, one per series (side by side in 2D, one behind the other in 3D).
            Dim groupWidth As Single = CSng(plot.Width / Math.Max(1, series.Length))
            Dim barWidth As Single = If(three, groupWidth * 0.6F, groupWidth * 0.8F / count)
            For p As Integer = 0 To series.Length - 1
                If Not series(p).HasValue Then Continue For
                Dim x As Single = plot.Left + groupWidth * p + groupWidth * 0.1F + If(three, 0, barWidth * index) + shift.Width
                Dim y As Single = yOf(series(p).Value) + shift.Height
                Dim bar As New RectangleF(x, y, barWidth, plot.Bottom + shift.Height - y)
                Using b As New SolidBrush(color)
                    g.FillRectangle(b, bar)
                End Using
                g.DrawRectangle(Pens.DimGray, bar.X, bar.Y, bar.Width, bar.Height)
            Next
        End Sub

    End Class

End Namespace
