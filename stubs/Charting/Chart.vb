' Stand-in for the .NET Framework chart control (System.Windows.Forms.DataVisualization.Charting.Chart).
' Mono's own assembly of that name is a non-working shell (adding a series throws
' NotImplementedException), so this control does the work itself with plain GDI+ drawing: it binds
' Series to Chart.DataSource when it paints (as the real control does), draws titles, a legend, the
' axes with their titles and labels, and column, bar, line, area, pie, funnel and pyramid series
' (flat, 3D settings are ignored), coloured from the palettes. Printing.PrintPaint draws the same.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property Series As New ChartNamedElementCollection(Of Series)("Series")
        Public ReadOnly Property ChartAreas As New ChartNamedElementCollection(Of ChartArea)("ChartArea")
        Public ReadOnly Property Titles As New TitleCollection
        Public ReadOnly Property Legends As New ChartNamedElementCollection(Of Legend)("Legend")
        ''' <summary>
        ''' Kept only so callers can set it; Render never reads it, whereas the real control draws
        ''' the border skin frame.
        ''' </summary>
        Public ReadOnly Property BorderSkin As New BorderSkin
        Public ReadOnly Property Printing As PrintingManager
        Public Property Palette As ChartColorPalette = ChartColorPalette.None
        Public Property BorderlineColor As Color = Color.Black
        Public Property BorderlineWidth As Integer = 1
        Public Property BorderlineDashStyle As ChartDashStyle = ChartDashStyle.NotSet
        ''' <summary>
        ''' Stored but never read. Text is drawn with the Graphics defaults whatever this holds,
        ''' while the real control applies the chosen text antialiasing.
        ''' </summary>
        Public Property TextAntiAliasingQuality As TextAntiAliasingQuality

        Private source As Object
        Private bound As Boolean

        Public Sub New()
            Printing = New PrintingManager(Me)
            BackColor = Color.White
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        ''' <summary>A DataTable; the series are bound to it at the next paint (or by DataBind).</summary>
        Public Property DataSource As Object
            Get
                Return source
            End Get
            Set(value As Object)
                source = value
                bound = False
                Invalidate()
            End Set
        End Property

        ''' <summary>Fills the points of each series that names its columns: one point per row.</summary>
        Public Sub DataBind()
            bound = True
            Dim dt = TryCast(source, DataTable)
            ' Only a DataTable is bound here. The real control also binds sources such as a
            ' DataView or a list, which in this stub leave every series unchanged.
            If dt Is Nothing Then Return
            For Each s In Series
                If s.YValueMembers = "" Then Continue For
                s.Points.Clear()
                Dim ys = s.YValueMembers.Split(","c).Select(Function(m) m.Trim()).ToArray()
                For Each row As DataRow In dt.Rows
                    Dim p As New DataPoint
                    If s.XValueMember <> "" Then p.AxisLabel = row(s.XValueMember).ToString()
                    p.YValues = ys.Select(Function(m) If(IsDBNull(row(m)), 0.0, CDbl(row(m)))).ToArray()
                    s.Points.Add(p)
                Next
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            ' Like the real control, a failure is shown on the chart instead of breaking the window.
            Try
                Render(e.Graphics, ClientRectangle)
            Catch ex As Exception
                e.Graphics.DrawString(ex.Message, Font, Brushes.Red, 4, 4)
            End Try
        End Sub

        ''' <summary>Draws the whole chart into r.</summary>
        Friend Sub Render(g As Graphics, r As Rectangle)
            If source IsNot Nothing AndAlso Not bound Then DataBind()
            g.SmoothingMode = SmoothingMode.AntiAlias
            Using b As New SolidBrush(BackColor)
                g.FillRectangle(b, r)
            End Using
            If BorderlineDashStyle <> ChartDashStyle.NotSet AndAlso BorderlineWidth > 0 Then
                Using pen = MakePen(BorderlineColor, BorderlineWidth, BorderlineDashStyle)
                    g.DrawRectangle(pen, r.X, r.Y, r.Width - 1, r.Height - 1)
                End Using
            End If
            r.Inflate(-8, -8)

            For Each t In Titles
                If t.Text = "" Then Continue For
                Dim h = CInt(g.MeasureString(t.Text, t.Font).Height) + 4
                Dim tr As New Rectangle(r.X, r.Y, r.Width, h)
                If Not t.BackColor.IsEmpty Then
                    Using b As New SolidBrush(t.BackColor) : g.FillRectangle(b, tr) : End Using
                End If
                If Not t.BorderColor.IsEmpty AndAlso t.BorderDashStyle <> ChartDashStyle.NotSet Then
                    Using pen = MakePen(t.BorderColor, 1, t.BorderDashStyle) : g.DrawRectangle(pen, tr) : End Using
                End If
                DrawText(g, t.Text, t.Font, t.ForeColor, tr)
                r.Y += h + 4 : r.Height -= h + 4
            Next

            ' Legend entries: one per point for pie, funnel and pyramid series, else one per series.
            Dim entries As New List(Of Tuple(Of String, Color))
            For j = 0 To Series.Count - 1
                Dim s = Series(j)
                If IsPointwise(s) Then
                    For i = 0 To s.Points.Count - 1
                        entries.Add(Tuple.Create(PointText(s.Points(i)), PointColor(s, j, i)))
                    Next
                Else
                    entries.Add(Tuple.Create(s.Name, PointColor(s, j, 0)))
                End If
            Next
            If Legends.Count > 0 AndAlso entries.Count > 0 Then
                ' Only the first legend is drawn, always on the right at the top of the remaining
                ' area. The real control draws every legend at its own docking position.
                Dim lg = Legends(0)
                Dim lh = CInt(g.MeasureString("Ag", lg.Font).Height) + 2
                Dim lw = CInt(entries.Concat({Tuple.Create(lg.Title, Color.Empty)}).Max(Function(en) g.MeasureString(en.Item1, lg.Font).Width)) + 30
                Dim rows = entries.Count + If(lg.Title <> "", 1, 0)
                Dim lr As New Rectangle(r.Right - lw, r.Y, lw, Math.Min(r.Height, rows * lh + 6))
                If Not lg.BackColor.IsEmpty Then
                    Using b As New SolidBrush(lg.BackColor) : g.FillRectangle(b, lr) : End Using
                End If
                Dim y = lr.Y + 3
                If lg.Title <> "" Then
                    DrawText(g, lg.Title, lg.Font, lg.ForeColor, New Rectangle(lr.X, y, lr.Width, lh))
                    y += lh
                End If
                For Each en In entries
                    If y + lh > lr.Bottom Then Exit For
                    Using b As New SolidBrush(en.Item2) : g.FillRectangle(b, lr.X + 6, y + 3, 14, lh - 6) : End Using
                    Using b As New SolidBrush(lg.ForeColor) : g.DrawString(en.Item1, lg.Font, b, lr.X + 24, y) : End Using
                    y += lh
                Next
                r.Width -= lw + 8
            End If

            If ChartAreas.Count = 0 OrElse r.Width < 20 OrElse r.Height < 20 Then Return
            ' Only the first chart area is drawn, and every series goes into it. The real control
            ' lays out each area and puts each series in the area its ChartArea names.
            Dim area = ChartAreas(0)
            ' The type of the first series decides the whole drawing. If it is pie, funnel or
            ' pyramid, only that series is drawn and the others are skipped; the real control
            ' draws each series with its own chart type.
            If Series.Count > 0 AndAlso IsPointwise(Series(0)) Then
                DrawPointwise(g, Series(0), r)
            Else
                DrawAxes(g, area, r)
            End If
        End Sub

        Private Shared Function IsPointwise(s As Series) As Boolean
            Return s.ChartType = SeriesChartType.Pie OrElse s.ChartType = SeriesChartType.Funnel OrElse s.ChartType = SeriesChartType.Pyramid
        End Function

        Private Shared Function PointText(p As DataPoint) As String
            Return If(p.AxisLabel <> "", p.AxisLabel, p.XValue.ToString())
        End Function

        Private Shared Function ValueText(s As Series, v As Double) As String
            Return If(s.LabelFormat = "", v.ToString(), v.ToString(s.LabelFormat))
        End Function

        ''' <summary>A series palette colours each point; otherwise the chart palette colours each series.</summary>
        Private Function PointColor(s As Series, seriesIndex As Integer, pointIndex As Integer) As Color
            If s.Palette <> ChartColorPalette.None Then
                Dim c = Colors(s.Palette)
                Return c(pointIndex Mod c.Length)
            End If
            Dim cs = Colors(Palette)
            Return cs(seriesIndex Mod cs.Length)
        End Function

        ''' <summary>Pie slices, or funnel/pyramid bands (stacked, width by value), no axes.</summary>
        Private Sub DrawPointwise(g As Graphics, s As Series, r As Rectangle)
            Dim n = s.Points.Count
            If n = 0 Then Return
            Dim vals = s.Points.Select(Function(p) Math.Abs(p.YValues(0))).ToArray()
            Dim sz = Math.Min(r.Width, r.Height) - 10
            If s.ChartType = SeriesChartType.Pie Then
                Dim total = vals.Sum()
                If total = 0 Then Return
                Dim pr As New Rectangle(r.X + (r.Width - sz) \ 2, r.Y + (r.Height - sz) \ 2, sz, sz)
                Dim start = -90.0F
                For i = 0 To n - 1
                    Dim sweep = CSng(vals(i) / total * 360)
                    Using b As New SolidBrush(PointColor(s, 0, i)) : g.FillPie(b, pr, start, sweep) : End Using
                    g.DrawPie(Pens.White, pr, start, sweep)
                    Dim mid = (start + sweep / 2) * Math.PI / 180
                    Dim c As New Point(CInt(pr.X + sz / 2 + Math.Cos(mid) * sz * 0.33), CInt(pr.Y + sz / 2 + Math.Sin(mid) * sz * 0.33))
                    DrawText(g, If(s.IsValueShownAsLabel, ValueText(s, s.Points(i).YValues(0)), PointText(s.Points(i))), s.Font, s.LabelForeColor, New Rectangle(c.X - 60, c.Y - 12, 120, 24))
                    start += sweep
                Next
            Else
                Dim max = vals.Max()
                If max = 0 Then max = 1
                Dim h = CSng(r.Height / n)
                For i = 0 To n - 1
                    ' A funnel starts at the top, a pyramid at the bottom.
                    Dim row = If(s.ChartType = SeriesChartType.Funnel, i, n - 1 - i)
                    Dim w = CSng(vals(i) / max * r.Width)
                    Dim band As New RectangleF(r.X + (r.Width - w) / 2, r.Y + row * h + 1, Math.Max(w, 1), h - 2)
                    Using b As New SolidBrush(PointColor(s, 0, i)) : g.FillRectangle(b, band) : End Using
                    Dim text = PointText(s.Points(i)) & If(s.IsValueShownAsLabel, ": " & ValueText(s, s.Points(i).YValues(0)), "")
                    DrawText(g, text, s.Font, s.LabelForeColor, Rectangle.Round(New RectangleF(r.X, band.Y, r.Width, band.Height)))
                Next
            End If
        End Sub

        ''' <summary>Column, bar, line and area series on a category axis (AxisX) and a value axis (AxisY).</summary>
        Private Sub DrawAxes(g As Graphics, area As ChartArea, r As Rectangle)
            Dim n = If(Series.Count = 0, 0, Series.Max(Function(s) s.Points.Count))
            Dim cats = Enumerable.Range(0, n).Select(Function(i) PointText(Series.First(Function(s) s.Points.Count > i).Points(i))).ToArray()
            Dim ys = Series.SelectMany(Function(sr) sr.Points).Select(Function(pt) pt.YValues(0)).ToList()
            Dim lo = Math.Min(0, If(ys.Count = 0, 0, ys.Min())), hi = Math.Max(0, If(ys.Count = 0, 1, ys.Max()))
            If hi = lo Then hi = lo + 1
            ' A round step giving about five value labels.
            Dim raw = (hi - lo) / 5, mag = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            Dim stp = If(raw / mag <= 1, 1, If(raw / mag <= 2, 2, If(raw / mag <= 5, 5, 10))) * mag
            lo = Math.Floor(lo / stp) * stp : hi = Math.Ceiling(hi / stp) * stp
            Dim ticks = Enumerable.Range(0, CInt((hi - lo) / stp) + 1).Select(Function(k) lo + k * stp).ToArray()

            Dim horizontal = Series.Count > 0 AndAlso Series(0).ChartType = SeriesChartType.Bar
            Dim catAxis = area.AxisX, valAxis = area.AxisY
            Dim leftAxis = If(horizontal, catAxis, valAxis), bottomAxis = If(horizontal, valAxis, catAxis)
            Dim leftLabels = If(horizontal, cats, ticks.Select(Function(v) v.ToString()).ToArray())
            Dim lineH = g.MeasureString("Ag", bottomAxis.LabelStyle.Font).Height
            Dim leftW = If(leftLabels.Length = 0, 0, leftLabels.Max(Function(t) g.MeasureString(t, leftAxis.LabelStyle.Font).Width))
            leftW = Math.Min(leftW, r.Width / 3.0F)
            Dim leftTitleW = If(leftAxis.Title = "", 0, g.MeasureString(leftAxis.Title, leftAxis.TitleFont).Height)
            Dim bottomTitleH = If(bottomAxis.Title = "", 0, g.MeasureString(bottomAxis.Title, bottomAxis.TitleFont).Height)
            Dim p As New RectangleF(r.X + leftTitleW + leftW + 6, r.Y + lineH + 4, 0, 0)
            p.Width = r.Right - p.X - 10 : p.Height = r.Bottom - p.Y - lineH - bottomTitleH - 6
            If p.Width < 10 OrElse p.Height < 10 Then Return

            If Not area.BackColor.IsEmpty Then
                Using b As New SolidBrush(area.BackColor) : g.FillRectangle(b, p) : End Using
            End If
            If area.BorderDashStyle <> ChartDashStyle.NotSet Then
                Using pen = MakePen(Color.Black, 1, area.BorderDashStyle) : g.DrawRectangle(pen, p.X, p.Y, p.Width, p.Height) : End Using
            End If

            Dim valPos = Function(v As Double) CSng(If(horizontal, p.Left + (v - lo) / (hi - lo) * p.Width, p.Bottom - (v - lo) / (hi - lo) * p.Height))
            Dim slot = If(n = 0, 0, If(horizontal, p.Height, p.Width) / n)
            Dim catPos = Function(i As Integer) CSng(If(horizontal, p.Bottom - (i + 0.5) * slot, p.Left + (i + 0.5) * slot))

            ' Value labels and grid.
            For Each v In ticks
                Dim pos = valPos(v)
                If horizontal Then
                    If valAxis.MajorGrid.Enabled Then g.DrawLine(Pens.LightGray, pos, p.Top, pos, p.Bottom)
                    DrawText(g, v.ToString(), valAxis.LabelStyle.Font, Color.Black, Rectangle.Round(New RectangleF(pos - 40, p.Bottom + 2, 80, lineH)))
                Else
                    If valAxis.MajorGrid.Enabled Then g.DrawLine(Pens.LightGray, p.Left, pos, p.Right, pos)
                    Dim sz = g.MeasureString(v.ToString(), valAxis.LabelStyle.Font)
                    g.DrawString(v.ToString(), valAxis.LabelStyle.Font, Brushes.Black, p.Left - sz.Width - 3, pos - sz.Height / 2)
                End If
            Next
            ' Category labels.
            For i = 0 To n - 1
                Dim pos = catPos(i)
                If horizontal Then
                    Dim sz = g.MeasureString(cats(i), catAxis.LabelStyle.Font)
                    g.DrawString(cats(i), catAxis.LabelStyle.Font, Brushes.Black, p.Left - sz.Width - 3, pos - sz.Height / 2)
                Else
                    DrawText(g, cats(i), catAxis.LabelStyle.Font, Color.Black, Rectangle.Round(New RectangleF(pos - slot / 2, p.Bottom + 2, slot, lineH)))
                End If
            Next
            g.DrawLine(Pens.Black, p.Left, p.Top, p.Left, p.Bottom)
            g.DrawLine(Pens.Black, p.Left, p.Bottom, p.Right, p.Bottom)
            ' Axis titles.
            If bottomAxis.Title <> "" Then
                DrawText(g, bottomAxis.Title, bottomAxis.TitleFont, Color.Black, Rectangle.Round(New RectangleF(p.X, r.Bottom - bottomTitleH, p.Width, bottomTitleH)))
            End If
            If leftAxis.Title <> "" Then
                Dim st = g.Save()
                g.TranslateTransform(r.X, p.Bottom)
                g.RotateTransform(-90)
                DrawText(g, leftAxis.Title, leftAxis.TitleFont, Color.Black, Rectangle.Round(New RectangleF(0, 0, p.Height, leftTitleW)))
                g.Restore(st)
            End If

            ' The series: columns and bars side by side within a category, lines and areas through the category centres.
            Dim zero = valPos(0)
            For j = 0 To Series.Count - 1
                Dim s = Series(j)
                Dim pts = Enumerable.Range(0, s.Points.Count).Select(Function(i) If(horizontal, New PointF(valPos(s.Points(i).YValues(0)), catPos(i)), New PointF(catPos(i), valPos(s.Points(i).YValues(0))))).ToArray()
                If s.ChartType = SeriesChartType.Column OrElse s.ChartType = SeriesChartType.Bar Then
                    Dim w = slot * 0.8F / Series.Count
                    For i = 0 To pts.Length - 1
                        Dim offs = catPos(i) - slot * 0.4F + j * w
                        Dim bar = If(horizontal, New RectangleF(Math.Min(zero, pts(i).X), offs, Math.Abs(pts(i).X - zero), w),
                                                  New RectangleF(offs, Math.Min(zero, pts(i).Y), w, Math.Abs(pts(i).Y - zero)))
                        Using b As New SolidBrush(PointColor(s, j, i)) : g.FillRectangle(b, bar) : End Using
                    Next
                ElseIf pts.Length > 0 Then
                    Dim c = PointColor(s, j, 0)
                    If s.ChartType = SeriesChartType.Area Then
                        Dim poly = {New PointF(pts(0).X, zero)}.Concat(pts).Concat({New PointF(pts.Last().X, zero)}).ToArray()
                        Using b As New SolidBrush(Color.FromArgb(200, c)) : g.FillPolygon(b, poly) : End Using
                    ElseIf pts.Length > 1 Then
                        Using pen As New Pen(c, 2) : g.DrawLines(pen, pts) : End Using
                    End If
                    For i = 0 To pts.Length - 1
                        Using b As New SolidBrush(PointColor(s, j, i)) : g.FillEllipse(b, pts(i).X - 3, pts(i).Y - 3, 6, 6) : End Using
                    Next
                End If
                If s.IsValueShownAsLabel Then
                    For i = 0 To pts.Length - 1
                        Dim text = ValueText(s, s.Points(i).YValues(0))
                        Dim sz = g.MeasureString(text, s.Font)
                        Dim at = If(horizontal, New PointF(pts(i).X + 3, pts(i).Y - sz.Height / 2), New PointF(pts(i).X - sz.Width / 2, pts(i).Y - sz.Height - 2))
                        Using b As New SolidBrush(s.LabelForeColor) : g.DrawString(text, s.Font, b, at) : End Using
                    Next
                End If
            Next
        End Sub

        Private Shared Sub DrawText(g As Graphics, text As String, font As Font, color As Color, r As Rectangle)
            Using b As New SolidBrush(color), sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                g.DrawString(text, font, b, r, sf)
            End Using
        End Sub

        Private Shared Function MakePen(color As Color, width As Integer, style As ChartDashStyle) As Pen
            ' Only Dot gives a dotted line here; Dash, DashDot and DashDotDot are drawn solid,
            ' whereas the real control draws each of these dash styles.
            Return New Pen(color, width) With {.DashStyle = If(style = ChartDashStyle.Dot, DashStyle.Dot, DashStyle.Solid)}
        End Function

        ''' <summary>The colours of each palette (None: the default colours series get).</summary>
        Private Shared ReadOnly Colors As New Dictionary(Of ChartColorPalette, Color()) From {
            {ChartColorPalette.None, {Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65), Color.FromArgb(224, 64, 10), Color.FromArgb(5, 100, 146), Color.FromArgb(191, 191, 191), Color.FromArgb(26, 59, 105), Color.FromArgb(255, 227, 130), Color.FromArgb(18, 156, 221)}},
            {ChartColorPalette.Berry, {Color.BlueViolet, Color.MediumOrchid, Color.RoyalBlue, Color.MediumVioletRed, Color.Blue, Color.Orchid, Color.MediumSlateBlue, Color.Purple}},
            {ChartColorPalette.Bright, {Color.Green, Color.Blue, Color.Purple, Color.Lime, Color.Fuchsia, Color.Teal, Color.Yellow, Color.Gray, Color.Aqua, Color.Navy, Color.Maroon, Color.Red}},
            {ChartColorPalette.Chocolate, {Color.Sienna, Color.Chocolate, Color.DarkRed, Color.Peru, Color.Brown, Color.SandyBrown, Color.SaddleBrown, Color.Firebrick}},
            {ChartColorPalette.EarthTones, {Color.DarkOrange, Color.DarkGoldenrod, Color.OliveDrab, Color.Peru, Color.ForestGreen, Color.Chocolate, Color.Olive, Color.LightSeaGreen, Color.SandyBrown, Color.DarkSeaGreen}},
            {ChartColorPalette.Excel, {Color.FromArgb(153, 153, 255), Color.FromArgb(153, 51, 102), Color.FromArgb(255, 255, 204), Color.FromArgb(204, 255, 255), Color.FromArgb(102, 0, 102), Color.FromArgb(255, 128, 128), Color.FromArgb(0, 102, 204), Color.FromArgb(204, 204, 255)}},
            {ChartColorPalette.Fire, {Color.Gold, Color.Red, Color.DeepPink, Color.Crimson, Color.DarkOrange, Color.Magenta, Color.Yellow, Color.OrangeRed}},
            {ChartColorPalette.Grayscale, {Color.FromArgb(200, 200, 200), Color.FromArgb(170, 170, 170), Color.FromArgb(140, 140, 140), Color.FromArgb(110, 110, 110), Color.FromArgb(80, 80, 80), Color.FromArgb(50, 50, 50)}},
            {ChartColorPalette.Light, {Color.Lavender, Color.LavenderBlush, Color.PeachPuff, Color.LemonChiffon, Color.MistyRose, Color.Honeydew, Color.AliceBlue, Color.AntiqueWhite}},
            {ChartColorPalette.SeaGreen, {Color.SeaGreen, Color.MediumAquamarine, Color.SteelBlue, Color.DarkCyan, Color.CadetBlue, Color.MediumSeaGreen, Color.MediumTurquoise, Color.LightSteelBlue}},
            {ChartColorPalette.SemiTransparent, {Color.FromArgb(150, 255, 0, 0), Color.FromArgb(150, 0, 255, 0), Color.FromArgb(150, 0, 0, 255), Color.FromArgb(150, 255, 255, 0), Color.FromArgb(150, 0, 255, 255), Color.FromArgb(150, 255, 0, 255), Color.FromArgb(150, 170, 120, 20), Color.FromArgb(80, 255, 0, 0)}}}
    End Class

    ''' <summary>Chart.Printing: PrintPaint draws the chart on a print page.</summary>
    Public Class PrintingManager
        Private ReadOnly chart As Chart

        Friend Sub New(chart As Chart)
            Me.chart = chart
        End Sub

        Public Sub PrintPaint(graphics As Graphics, position As Rectangle)
            chart.Render(graphics, position)
        End Sub
    End Class

End Namespace
