' Stand-in for the Chart control of System.Windows.Forms.DataVisualization.Charting (Mono's assembly is an empty
' shell whose Chart.BeginInit throws). Keeps the series and points as the program gives them and paints them
' plainly with GDI+: Line and Spline as lines, Column and Bar as bars, Pie as slices, with the titles, legend
' texts, axis titles and value labels the program sets.
Imports System.Drawing.Drawing2D

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        ''' <summary>
        ''' Series and slices without a color of their own take these in turn, not the library's
        ''' default BrightPastel palette.
        ''' </summary>
        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.DarkOrange, Color.SeaGreen, Color.Goldenrod,
            Color.MediumPurple, Color.Sienna, Color.CadetBlue, Color.OliveDrab, Color.IndianRed, Color.SlateGray}
        ' Texts the program gives no font are drawn in this one, whatever font the chart takes from its parent.
        Private Shared ReadOnly PlainFont As New Font("Microsoft Sans Serif", 8)

        Public ReadOnly Property ChartAreas As New ChartCollection(Of ChartArea)
        Public ReadOnly Property Legends As New ChartCollection(Of Legend)
        Public ReadOnly Property Series As New ChartCollection(Of Series)
        Public ReadOnly Property Titles As New ChartCollection(Of Title)
        ''' <summary>
        ''' BorderSkin and the back gradient and wrap mode are kept but never read by OnPaint, so no
        ''' skin or gradient is drawn as in the library.
        ''' </summary>
        Public ReadOnly Property BorderSkin As New BorderSkin
        Public Property BackGradientStyle As GradientStyle
        Public Property BackImageWrapMode As ChartImageWrapMode
        Public Property BorderlineColor As Color
        Public Property BorderlineDashStyle As ChartDashStyle

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
            ChartAreas.Chart = Me : Legends.Chart = Me : Series.Chart = Me : Titles.Chart = Me
        End Sub

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            ' A border is drawn whenever BorderlineColor is set, whatever BorderlineDashStyle
            ' holds; the library draws none while the dash style is NotSet.
            If Not BorderlineColor.IsEmpty Then g.DrawRectangle(New Pen(BorderlineColor), 0, 0, Width - 1, Height - 1)
            Dim r As RectangleF = New RectangleF(6, 4, Width - 12, Height - 10)
            Dim center As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            For Each t As Title In Titles
                Dim f As Font = If(t.Font, PlainFont)
                Dim h As Single = g.MeasureString(t.Text, f, CInt(r.Width)).Height
                g.DrawString(t.Text, f, Brushes.Black, New RectangleF(r.X, r.Y, r.Width, h), center)
                r = New RectangleF(r.X, r.Y + h, r.Width, r.Height - h)
            Next
            Dim drawn = Series.Where(Function(s) s.Points.Count > 0).ToList()
            If drawn.Count = 0 OrElse ChartAreas.Count = 0 Then Return

            ' Pie points are collected into one slice when under the "CollectedThreshold" percent.
            Dim slices As New List(Of DataPoint)
            ' Only the first pie series is drawn, and when one exists every other series is left
            ' out, where the library draws each series in its own chart area.
            Dim pie As Series = drawn.FirstOrDefault(Function(s) s.ChartType = SeriesChartType.Pie)
            If pie IsNot Nothing Then
                Dim total As Double = pie.Points.Sum(Function(p) p.YValue)
                Dim limit As Double = Val(pie("CollectedThreshold"))
                Dim other As New DataPoint With {.LegendText = pie("CollectedLegendText")}
                For i = 0 To pie.Points.Count - 1
                    Dim p = pie.Points(i)
                    If p.YValue * 100 / total < limit Then
                        other.YValue += p.YValue
                    Else
                        slices.Add(New DataPoint With {.YValue = p.YValue, .LegendText = If(p.LegendText <> "", p.LegendText, p.AxisLabel),
                                   .Color = If(p.Color.IsEmpty, Palette(i Mod Palette.Length), p.Color)})
                    End If
                Next
                If other.YValue > 0 Then other.Color = Palette(slices.Count Mod Palette.Length) : slices.Add(other)
            End If

            ' Legend: one row of texts at the top, for the pie's slices or for the series.
            If Legends.Count > 0 AndAlso Legends(0).Enabled Then
                ' Only the first legend is used and it always runs in rows above the plot, while
                ' the library docks a legend on the right by default.
                Dim items As New List(Of KeyValuePair(Of String, Color))
                For Each p As DataPoint In slices
                    items.Add(New KeyValuePair(Of String, Color)(p.LegendText, p.Color))
                Next
                For i = 0 To drawn.Count - 1
                    If drawn(i).ChartType <> SeriesChartType.Pie Then items.Add(New KeyValuePair(Of String, Color)(If(drawn(i).LegendText <> "", drawn(i).LegendText, drawn(i).Name), SeriesColor(drawn(i), i)))
                Next
                Dim lh As Single = PlainFont.Height + 4
                Dim widths = items.Select(Function(it) g.MeasureString(it.Key, PlainFont).Width + 18).ToList()
                Dim x As Single = r.X + Math.Max(0, (r.Width - widths.Sum()) / 2)
                For i = 0 To items.Count - 1
                    If x + widths(i) > r.Right AndAlso x > r.X Then x = r.X : r = New RectangleF(r.X, r.Y + lh, r.Width, r.Height - lh)
                    g.FillRectangle(New SolidBrush(items(i).Value), x, r.Y + 3, 12, lh - 8)
                    g.DrawString(items(i).Key, PlainFont, Brushes.Black, x + 14, r.Y + 1)
                    x += widths(i)
                Next
                r = New RectangleF(r.X, r.Y + lh, r.Width, r.Height - lh)
            End If

            If pie IsNot Nothing Then
                Dim d As Single = Math.Min(r.Width, r.Height) - 4
                Dim box As New RectangleF(r.X + (r.Width - d) / 2, r.Y + (r.Height - d) / 2, d, d)
                Dim sum As Double = slices.Sum(Function(p) p.YValue)
                Dim angle As Single = -90
                Dim lf As Font = If(pie.Font, PlainFont)
                For Each p As DataPoint In slices
                    Dim sweep As Single = CSng(p.YValue / sum * 360)
                    g.FillPie(New SolidBrush(p.Color), box.X, box.Y, box.Width, box.Height, angle, sweep)
                    g.DrawPie(Pens.White, box.X, box.Y, box.Width, box.Height, angle, sweep)
                    If pie.IsValueShownAsLabel Then
                        Dim mid As Double = (angle + sweep / 2) * Math.PI / 180
                        Dim c As New PointF(CSng(box.X + d / 2 + Math.Cos(mid) * d * 0.32), CSng(box.Y + d / 2 + Math.Sin(mid) * d * 0.32))
                        g.DrawString(PointLabel(pie, p.YValue, sum), lf, Brushes.White, c, center)
                    End If
                    angle += sweep
                Next
                Return
            End If

            ' Axes: the categories of Column and Bar sit at 1, 2, ...; Bar lays the X axis upright.
            Dim area = ChartAreas(0)
            ' Every series goes into the first chart area whatever its ChartArea names, and 3D
            ' settings are ignored, unlike the library.
            Dim upright As Boolean = drawn.Any(Function(s) s.ChartType = SeriesChartType.Bar)
            Dim isCat As Boolean = upright OrElse drawn.Any(Function(s) s.ChartType = SeriesChartType.Column)
            Dim pts = drawn.SelectMany(Function(s) s.Points.Select(Function(p, i) New PointF(If(isCat, i + 1, CSng(p.XValue)), CSng(p.YValue)))).ToList()
            Dim x0, x1, xStep, y0, y1, yStep As Double
            If isCat Then
                x0 = 0.5 : x1 = drawn.Max(Function(s) s.Points.Count) + 0.5 : xStep = 1
            Else
                AxisRange(area.AxisX, pts.Min(Function(p) p.X), pts.Max(Function(p) p.X), x0, x1, xStep)
            End If
            AxisRange(area.AxisY, If(isCat, Math.Min(0, pts.Min(Function(p) p.Y)), pts.Min(Function(p) p.Y)), If(isCat, Math.Max(0, pts.Max(Function(p) p.Y)), pts.Max(Function(p) p.Y)), y0, y1, yStep)
            Dim hAxis As Axis = If(upright, area.AxisY, area.AxisX), vAxis As Axis = If(upright, area.AxisX, area.AxisY)
            Dim hf As Font = If(hAxis.LabelStyle.Font, PlainFont), vf As Font = If(vAxis.LabelStyle.Font, PlainFont)
            Dim cats = drawn(0).Points.Select(Function(p) p.AxisLabel).ToList()
            Dim yTexts As New List(Of String), yTicks As New List(Of Double)
            Dim v As Double = Math.Ceiling(y0 / yStep - 0.000001) * yStep
            While v <= y1 + yStep * 0.000001
                yTicks.Add(v) : yTexts.Add(v.ToString(area.AxisY.LabelStyle.Format)) : v += yStep
            End While
            Dim vTexts As List(Of String) = If(upright, cats, yTexts)
            Dim left As Single = vTexts.Select(Function(t) g.MeasureString(t, vf).Width).DefaultIfEmpty(0).Max() + 6
            If vAxis.Title <> "" Then left += If(vAxis.TitleFont, PlainFont).Height + 4
            Dim bottom As Single = hf.Height + 6
            If hAxis.Title <> "" Then bottom += If(hAxis.TitleFont, PlainFont).Height + 4
            Dim plot As New RectangleF(r.X + left, r.Y + 4, r.Width - left - 14, r.Height - bottom - 4)
            If plot.Width < 10 OrElse plot.Height < 10 Then Return
            If Not area.BackColor.IsEmpty Then g.FillRectangle(New SolidBrush(area.BackColor), plot)

            ' Maps an (X, Y) value to the screen.
            Dim map = Function(xv As Double, yv As Double) As PointF
                          Dim fx As Double = (xv - x0) / (x1 - x0), fy As Double = (yv - y0) / (y1 - y0)
                          If area.AxisX.IsReversed Then fx = 1 - fx
                          If upright Then Return New PointF(CSng(plot.X + fy * plot.Width), CSng(plot.Bottom - fx * plot.Height))
                          Return New PointF(CSng(plot.X + fx * plot.Width), CSng(plot.Bottom - fy * plot.Height))
                      End Function

            ' Axis lines, ticks and labels.
            Dim rightAligned As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}
            Dim baseV As Double = Math.Min(Math.Max(If(Double.IsNaN(area.AxisX.Crossing), y0, area.AxisX.Crossing), y0), y1)
            g.DrawLine(Pens.Black, map(x0, If(isCat, baseV, y0)), map(x1, If(isCat, baseV, y0)))
            If upright Then g.DrawLine(Pens.Black, plot.X, plot.Bottom, plot.Right, plot.Bottom) Else g.DrawLine(Pens.Black, map(x0, y0), map(x0, y1))
            For i = 0 To yTicks.Count - 1
                Dim p = map(If(area.AxisX.IsReversed, x1, x0), yTicks(i))
                If upright Then
                    g.DrawString(yTexts(i), hf, Brushes.Black, p.X, plot.Bottom + 2 + hf.Height / 2, center)
                Else
                    g.DrawLine(Pens.Black, p.X - 4, p.Y, p.X, p.Y)
                    g.DrawString(yTexts(i), vf, Brushes.Black, p.X - 4, p.Y, rightAligned)
                End If
            Next
            If isCat Then
                For i = 0 To cats.Count - 1
                    Dim p = map(i + 1, y0)
                    If upright Then g.DrawString(cats(i), vf, Brushes.Black, plot.X - 4, p.Y, rightAligned) Else g.DrawString(cats(i), hf, Brushes.Black, p.X, p.Y + 2 + hf.Height / 2, center)
                Next
            Else
                v = Math.Ceiling(x0 / xStep - 0.000001) * xStep
                While v <= x1 + xStep * 0.000001
                    Dim p = map(v, y0)
                    g.DrawLine(Pens.Black, p.X, p.Y, p.X, p.Y + 4)
                    g.DrawString(v.ToString(area.AxisX.LabelStyle.Format), hf, Brushes.Black, p.X, p.Y + 4 + hf.Height / 2, center)
                    v += xStep
                End While
            End If
            If hAxis.Title <> "" Then g.DrawString(hAxis.Title, If(hAxis.TitleFont, PlainFont), Brushes.Black, plot.X + plot.Width / 2, r.Bottom - If(hAxis.TitleFont, PlainFont).Height / 2, center)
            If vAxis.Title <> "" Then
                g.TranslateTransform(r.X + If(vAxis.TitleFont, PlainFont).Height / 2, plot.Y + plot.Height / 2)
                g.RotateTransform(-90)
                g.DrawString(vAxis.Title, If(vAxis.TitleFont, PlainFont), Brushes.Black, 0, 0, center)
                g.ResetTransform()
            End If

            ' The series.
            g.SetClip(New RectangleF(plot.X - 2, plot.Y - 20, plot.Width + 14, plot.Height + 22))
            For si = 0 To drawn.Count - 1
                Dim s = drawn(si)
                Dim color As Color = SeriesColor(s, si)
                Dim lf As Font = If(s.Font, PlainFont)
                ' Line and spline series get no value labels even when IsValueShownAsLabel is set,
                ' unlike the library.
                If s.ChartType = SeriesChartType.Line OrElse s.ChartType = SeriesChartType.Spline Then
                    ' Points added with a text X keep XValue 0 and so pile up at one X here, while
                    ' the library places such points at 1, 2, 3.
                    Dim line = s.Points.Select(Function(p) map(p.XValue, p.YValue)).ToArray()
                    Using pen As New Pen(color, s.BorderWidth)
                        If line.Length < 2 Then Continue For
                        If s.ChartType = SeriesChartType.Spline Then g.DrawCurve(pen, line) Else g.DrawLines(pen, line)
                    End Using
                Else
                    Dim w As Double = 0.8 / drawn.Count
                    For i = 0 To s.Points.Count - 1
                        Dim p = s.Points(i)
                        Dim xc As Double = i + 1 - 0.4 + w * (si + 0.5)
                        Dim a = map(xc - w / 2, baseV), b = map(xc + w / 2, p.YValue)
                        Dim bar As New RectangleF(Math.Min(a.X, b.X), Math.Min(a.Y, b.Y), Math.Abs(a.X - b.X), Math.Abs(a.Y - b.Y))
                        g.FillRectangle(New SolidBrush(If(p.Color.IsEmpty, color, p.Color)), bar)
                        If s.IsValueShownAsLabel Then
                            ' Column and bar labels get a total of zero, so a #PERCENT label does
                            ' not show a share of the series total as in the library.
                            Dim t As String = PointLabel(s, p.YValue, 0)
                            Dim sz = g.MeasureString(t, lf)
                            Dim c As PointF
                            If upright Then
                                c = New PointF(If(p.YValue >= baseV, bar.Right + sz.Width / 2, bar.Left - sz.Width / 2), bar.Y + bar.Height / 2)
                            Else
                                c = New PointF(bar.X + bar.Width / 2, If(p.YValue >= baseV, bar.Top - sz.Height / 2, bar.Bottom + sz.Height / 2))
                            End If
                            g.DrawString(t, lf, Brushes.Black, c, center)
                        End If
                    Next
                End If
            Next
        End Sub

        Private Function SeriesColor(ByVal s As Series, ByVal index As Integer) As Color
            Return If(s.Color.IsEmpty, Palette(index Mod Palette.Length), s.Color)
        End Function

        ''' <summary>The label of a value: "#PERCENT{format}" gives its share of total, else LabelFormat.</summary>
        Private Function PointLabel(ByVal s As Series, ByVal value As Double, ByVal total As Double) As String
            ' Any other Label is ignored and the value shown with LabelFormat, whereas the library
            ' shows the label text with its keywords replaced.
            If s.Label.StartsWith("#PERCENT") Then
                Dim f As String = If(s.Label.Contains("{"), s.Label.Split("{"c, "}"c)(1), "P2")
                Return (value / total).ToString(f)
            End If
            Return value.ToString(s.LabelFormat)
        End Function

        ''' <summary>An axis range and step of 1, 2 or 5 times a power of ten giving three to seven steps; a set Minimum
        ''' or Maximum is kept, and an automatic maximum leaves a step above the highest value for its label.</summary>
        Private Shared Sub AxisRange(ByVal ax As Axis, ByVal lo As Double, ByVal hi As Double, ByRef a0 As Double, ByRef a1 As Double, ByRef stp As Double)
            If Not Double.IsNaN(ax.Minimum) Then lo = ax.Minimum
            If Not Double.IsNaN(ax.Maximum) Then hi = ax.Maximum
            If hi <= lo Then hi = lo + 1
            Dim raw As Double = (hi - lo) / 7
            Dim mag As Double = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            stp = If(raw <= mag, mag, If(raw <= 2 * mag, 2 * mag, If(raw <= 5 * mag, 5 * mag, 10 * mag)))
            a0 = If(Double.IsNaN(ax.Minimum), Math.Floor(lo / stp) * stp, lo)
            a1 = If(Double.IsNaN(ax.Maximum), (Math.Floor(hi / stp) + 1) * stp, hi)
        End Sub
    End Class
End Namespace
