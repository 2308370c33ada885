' Stand-in for DevExpress.XtraCharts.ChartControl: a Control that draws its series (bar, line,
' pie, Gantt) with System.Drawing, raises CustomDrawSeriesPoint / CustomDrawAxisLabel while
' drawing, exports a PNG and shows a print preview of the chart image.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Namespace DevExpress.XtraCharts

    Public Class ChartControl
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public Event CustomDrawSeriesPoint(sender As Object, e As CustomDrawSeriesPointEventArgs)
        Public Event CustomDrawAxisLabel(sender As Object, e As CustomDrawAxisLabelEventArgs)

        Private Shared ReadOnly Palette As Color() = {Color.FromArgb(79, 129, 189), Color.FromArgb(192, 80, 77), Color.FromArgb(155, 187, 89),
            Color.FromArgb(128, 100, 162), Color.FromArgb(75, 172, 198), Color.FromArgb(247, 150, 70), Color.FromArgb(120, 120, 120)}
        Private _diagram As Diagram, _autoDiagram As Boolean, _state As String

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            DoubleBuffered = True : BackColor = Color.White
        End Sub

        Public ReadOnly Property Series As New ChartCollection(Of Series)
        Public ReadOnly Property Titles As New ChartCollection(Of ChartTitle)
        Public ReadOnly Property Legend As New Legend
        Public ReadOnly Property BorderOptions As New ChartBorderOptions
        Public ReadOnly Property EmptyChartText As New ChartEmptyText
        Public ReadOnly Property SeriesTemplate As New Series

        Public Property SeriesSerializable As Series()
            Get
                Return Series.ToArray()
            End Get
            Set(value As Series())
                Series.Clear() : Series.AddRange(value)
            End Set
        End Property

        ''' <summary>The diagram set in code, or one made for the series: Gantt or XY.</summary>
        Public Property Diagram As Diagram
            Get
                ' The getter never gives Nothing: with no series it builds an XYDiagram. In
                ' DevExpress, ChartControl.Diagram is null until series give the chart a diagram
                ' type.
                Dim gantt = Series.Any(Function(s) s.View IsNot Nothing AndAlso s.View.Kind = ViewType.Gantt)
                If _diagram Is Nothing OrElse (_autoDiagram AndAlso gantt <> TypeOf _diagram Is GanttDiagram) Then
                    _diagram = If(gantt, New GanttDiagram(), New XYDiagram()) : _diagram.Chart = Me : _autoDiagram = True
                End If
                Return _diagram
            End Get
            Set(value As Diagram)
                _diagram = value : _autoDiagram = False
                If value IsNot Nothing Then value.Chart = Me
            End Set
        End Property

        Public Sub ExportToImage(fileName As String, format As Imaging.ImageFormat)
            Using bmp = ChartImage(Width, Height)
                bmp.Save(fileName, format)
            End Using
        End Sub

        Public Shadows Sub DrawToBitmap(bitmap As Bitmap, targetBounds As Rectangle)
            Using g = Graphics.FromImage(bitmap)
                Render(g, targetBounds)
            End Using
        End Sub

        Public Sub ShowRibbonPrintPreview()
            ' This opens the same plain WinForms preview as ShowPrintPreview. DevExpress opens a
            ' ribbon-style print preview form here.
            ShowPrintPreview()
        End Sub

        ''' <summary>A print preview of the chart image, fitted to the page.</summary>
        Public Sub ShowPrintPreview()
            ' The preview is a WinForms PrintPreviewDialog over a single landscape page that holds
            ' the chart bitmap, drawn at least 600 by 400 pixels before it is scaled to the
            ' margins. DevExpress builds its preview through its own printing system instead.
            Using doc As New PrintDocument(), dlg As New PrintPreviewDialog()
                doc.DefaultPageSettings.Landscape = True
                AddHandler doc.PrintPage,
                    Sub(s, e)
                        Dim m = e.MarginBounds
                        Dim w = Math.Max(Width, 600), h = Math.Max(Height, 400)
                        Dim k = Math.Min(m.Width / w, m.Height / h)
                        Using bmp = ChartImage(w, h)
                            e.Graphics.DrawImage(bmp, New Rectangle(m.X, m.Y, CInt(w * k), CInt(h * k)))
                        End Using
                    End Sub
                dlg.Document = doc
                doc.PrintController = DevExpress.XtraPrinting.PreviewController.For(dlg)
                ' Mono's preview leaves its print button (tag 0) undone: it prints here.
                For Each bar In dlg.Controls.OfType(Of ToolBar)()
                    AddHandler bar.ButtonClick, Sub(s, e) If Equals(e.Button.Tag, 0) Then doc.PrintController = New StandardPrintController() : doc.Print()
                Next
                dlg.ShowDialog()
            End Using
        End Sub

        Private Function ChartImage(w As Integer, h As Integer) As Bitmap
            Dim bmp As New Bitmap(Math.Max(w, 1), Math.Max(h, 1))
            DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
            Return bmp
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            _state = State()
            Render(e.Graphics, ClientRectangle)
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e) : Invalidate()
        End Sub

        ' Settings change without telling the control; repaint when idle if anything shown changed.
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e) : AddHandler Application.Idle, AddressOf OnIdle
        End Sub
        Protected Overrides Sub OnHandleDestroyed(e As EventArgs)
            RemoveHandler Application.Idle, AddressOf OnIdle : MyBase.OnHandleDestroyed(e)
        End Sub
        Private Sub OnIdle(sender As Object, e As EventArgs)
            If Visible AndAlso State() <> _state Then Invalidate()
        End Sub
        Private Function State() As String
            Dim sb As New Text.StringBuilder()
            sb.Append(Legend.Visible).Append(String.Join("|", Titles.Select(Function(t) t.Text)))
            For Each s In Series
                sb.Append(s.Visible).Append(s.LabelsVisibility).Append(s.View?.Kind).Append(s.DataSource?.GetHashCode()).Append(s.Points.Count)
                Dim v = TryCast(s.View, XYDiagram2DSeriesViewBase)
                If v IsNot Nothing Then sb.Append(String.Join(",", v.Indicators.Select(Function(i) i.Visible)))
            Next
            Dim d = TryCast(_diagram, XYDiagram)
            If d IsNot Nothing Then
                For Each a As AxisBase In {d.AxisX, d.AxisY}
                    sb.Append(a.Title.Visible).Append(a.Title.Text).Append(String.Join(",", a.ConstantLines.Select(Function(c) c.Visible))).Append(a.Range.Auto)
                Next
            End If
            Return sb.ToString()
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ' ---- drawing ----

        Friend Shared Function NiceStep(span As Double) As Double
            If span <= 0 Then Return 1
            Dim raw = span / 5, mag = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            For Each f In {1, 2, 2.5, 5, 10}
                If raw <= f * mag Then Return f * mag
            Next
            Return 10 * mag
        End Function

        Friend Shared Function NiceMax(v As Double) As Double
            If v <= 0 Then Return If(v = 0, 1, 0)
            Dim st = NiceStep(v)
            Return Math.Ceiling(v / st) * st
        End Function

        Private Function Shown() As List(Of Series)
            Return Series.Where(Function(s) s.Visible AndAlso s.View IsNot Nothing).ToList()
        End Function

        ''' <summary>Lowest and highest value of the shown series (0 included).</summary>
        Friend Function ValueExtent() As Double()
            Dim lo = 0.0, hi = 0.0
            For Each s In Shown()
                For Each p In s.Points
                    For Each v In p.Values
                        lo = Math.Min(lo, v) : hi = Math.Max(hi, v)
                    Next
                Next
            Next
            Return {lo, hi}
        End Function

        Private Function AxisText(axis As AxisBase, text As String) As String
            Dim e As New CustomDrawAxisLabelEventArgs(New AxisLabelItem(axis, text))
            RaiseEvent CustomDrawAxisLabel(Me, e)
            Return e.Item.Text
        End Function

        Private Function PointColor(s As Series, p As SeriesPoint, c As Color) As Color
            Dim o As DrawOptions = If(s.View.Kind = ViewType.Line, New DrawOptions(), New BarDrawOptions())
            o.Color = c
            RaiseEvent CustomDrawSeriesPoint(Me, New CustomDrawSeriesPointEventArgs(s, p, o))
            Return o.Color
        End Function

        Private Shared Function MakePen(c As Color, st As LineStyle) As Pen
            Dim p As New Pen(c, Math.Max(1, st.Thickness))
            If st.DashStyle = DashStyle.Dash Then p.DashStyle = Drawing2D.DashStyle.Dash
            If st.DashStyle = DashStyle.DashDot Then p.DashStyle = Drawing2D.DashStyle.DashDot
            Return p
        End Function

        Friend Sub Render(g As Graphics, bounds As Rectangle)
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            Using b As New SolidBrush(BackColor)
                g.FillRectangle(b, bounds)
            End Using
            If Not BorderOptions.Color.IsEmpty Then
                Using p As New Pen(BorderOptions.Color)
                    g.DrawRectangle(p, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1)
                End Using
            End If
            Dim area = Rectangle.Inflate(bounds, -8, -6)
            Using tf As New Font(Font.FontFamily, 12, FontStyle.Bold)
                For Each t In Titles
                    Dim sz = g.MeasureString(t.Text, tf, area.Width)
                    g.DrawString(t.Text, tf, Brushes.Black, New RectangleF(area.X, area.Y, area.Width, sz.Height), New StringFormat With {.Alignment = StringAlignment.Center})
                    area.Y += CInt(sz.Height) + 4 : area.Height -= CInt(sz.Height) + 4
                Next
            End Using
            Dim list = Shown()
            If list.All(Function(s) s.Points.Count = 0) Then
                g.DrawString(EmptyChartText.Text, Font, Brushes.Gray, area, New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center})
                Return
            End If
            ' Only the first visible pie series is drawn, and every other series is then ignored.
            ' DevExpress lays out each pie series as its own pie. Pie3D is drawn as a flat pie
            ' here, not in three dimensions.
            Dim pie = list.FirstOrDefault(Function(s) s.View.Kind = ViewType.Pie OrElse s.View.Kind = ViewType.Pie3D)
            ' legend entries: text, colour
            Dim entries As New List(Of KeyValuePair(Of String, Color))
            If pie IsNot Nothing Then
                Dim i = 0
                For Each p In pie.Points
                    entries.Add(New KeyValuePair(Of String, Color)(p.Argument, Palette(i Mod Palette.Length))) : i += 1
                Next
            Else
                For i = 0 To list.Count - 1
                    If list(i).ShowInLegend Then entries.Add(New KeyValuePair(Of String, Color)(list(i).Name, Palette(i Mod Palette.Length)))
                    Dim v = TryCast(list(i).View, XYDiagram2DSeriesViewBase)
                    If v IsNot Nothing Then entries.AddRange(v.Indicators.Where(Function(x) x.Visible AndAlso x.ShowInLegend).Select(Function(x) New KeyValuePair(Of String, Color)(x.IndicatorName, x.Color)))
                Next
                Dim d = TryCast(Diagram, XYDiagram)
                If d IsNot Nothing Then entries.AddRange(d.AxisY.ConstantLines.Where(Function(c) c.Visible AndAlso c.ShowInLegend).Select(Function(c) New KeyValuePair(Of String, Color)(c.Name, If(c.Color.IsEmpty, Color.DarkRed, c.Color))))
            End If
            If Legend.Visible AndAlso entries.Count > 0 Then
                Dim w = CInt(entries.Max(Function(x) g.MeasureString(x.Key, Font).Width)) + 26, y = area.Y + 4
                Dim x0 = area.Right - w
                g.DrawRectangle(Pens.LightGray, x0, y - 2, w - 1, entries.Count * (Font.Height + 4) + 4)
                For Each en In entries
                    Using br As New SolidBrush(en.Value)
                        g.FillRectangle(br, x0 + 4, y + 3, 12, Font.Height - 4)
                    End Using
                    g.DrawString(en.Key, Font, Brushes.Black, x0 + 20, y)
                    y += Font.Height + 4
                Next
                area.Width -= w + 8
            End If
            If area.Width < 20 OrElse area.Height < 20 Then Return
            If pie IsNot Nothing Then
                DrawPie(g, area, pie)
            ElseIf list.Any(Function(s) s.View.Kind = ViewType.Gantt) Then
                DrawGantt(g, area, list, CType(Diagram, XYDiagram))
            Else
                ' Bar and line views are drawn from each point's first value only, at evenly
                ' spaced category slots. Any other view kind falls through to the line branch in
                ' DrawXY.
                DrawXY(g, area, list, CType(Diagram, XYDiagram))
            End If
        End Sub

        Private Sub DrawPie(g As Graphics, area As Rectangle, s As Series)
            Dim pts = s.Points.ToList(), total = pts.Sum(Function(p) Math.Max(0, p.Values(0)))
            If total <= 0 Then Return
            Dim d = Math.Min(area.Width, area.Height) - 10
            Dim r As New Rectangle(area.X + (area.Width - d) \ 2, area.Y + (area.Height - d) \ 2, d, d)
            Dim a As Single = -90
            For i = 0 To pts.Count - 1
                Dim sweep = CSng(360 * Math.Max(0, pts(i).Values(0)) / total)
                Using br As New SolidBrush(PointColor(s, pts(i), Palette(i Mod Palette.Length)))
                    g.FillPie(br, r, a, sweep)
                End Using
                g.DrawPie(Pens.White, r, a, sweep)
                If s.LabelsVisibility <> DevExpress.Utils.DefaultBoolean.False AndAlso sweep > 12 Then
                    Dim m = (a + sweep / 2) * Math.PI / 180
                    Dim txt = (100 * pts(i).Values(0) / total).ToString("0") & "%"
                    Dim sz = g.MeasureString(txt, Font)
                    g.DrawString(txt, Font, Brushes.White, CSng(r.X + d / 2 + Math.Cos(m) * d / 3 - sz.Width / 2), CSng(r.Y + d / 2 + Math.Sin(m) * d / 3 - sz.Height / 2))
                End If
                a += sweep
            Next
        End Sub

        Private Sub DrawXY(g As Graphics, area As Rectangle, list As List(Of Series), d As XYDiagram)
            ' categories along X in order of appearance (sorted when dates or numbers)
            Dim pts = list.ToDictionary(Function(s) s, Function(s) s.Points.ToList())
            Dim cats As New List(Of Object)
            For Each s In list
                For Each p In pts(s)
                    If Not cats.Any(Function(c) Object.Equals(c, p.ArgumentValue)) Then cats.Add(p.ArgumentValue)
                Next
            Next
            If cats.All(Function(c) TypeOf c Is Date) Then
                cats = cats.OrderBy(Function(c) CDate(c)).ToList()
            ElseIf cats.All(Function(c) c IsNot Nothing AndAlso TypeOf c IsNot String AndAlso IsNumeric(c)) Then
                cats = cats.OrderBy(Function(c) CDbl(c)).ToList()
            End If
            Dim catText = cats.Select(Function(c) AxisText(d.AxisX, If(TypeOf c Is Date, d.AxisX.Label.DateTimeOptions.Apply(CDate(c)), If(c Is Nothing, "", c.ToString())))).ToList()
            Dim lo = ValueExtent()(0), hi = d.AxisY.Range.MaxValue
            If hi <= lo Then hi = lo + 1
            Dim stp = NiceStep(hi - lo)
            Dim yLabels As New List(Of KeyValuePair(Of Double, String))
            Dim v0 = Math.Floor(lo / stp) * stp
            While v0 <= hi + stp / 1000
                yLabels.Add(New KeyValuePair(Of Double, String)(v0, AxisText(d.AxisY, d.AxisY.NumericOptions.Apply(v0)))) : v0 += stp
            End While
            Dim left = CInt(yLabels.Max(Function(y) g.MeasureString(y.Value, Font).Width)) + 6
            Dim bottomTitle = If(d.AxisX.Title.Visible, CInt(g.MeasureString(d.AxisX.Title.Text, If(d.AxisX.Title.Font, Font)).Height) + 4, 0)
            Dim maxLabel = If(catText.Count = 0, 0, catText.Max(Function(t) g.MeasureString(t, Font).Width))
            Dim rotate = maxLabel * cats.Count > area.Width - left
            Dim bottom = If(rotate, CInt(Math.Min(maxLabel * 0.72 + Font.Height, area.Height / 3)), Font.Height + 6) + bottomTitle
            Dim plot As New Rectangle(area.X + left, area.Y + 6, area.Width - left - 6, area.Height - bottom - 6)
            If plot.Width < 10 OrElse plot.Height < 10 Then Return
            Dim YOf = Function(v As Double) CSng(plot.Bottom - (v - lo) / (hi - lo) * plot.Height)
            Dim cw = plot.Width / Math.Max(1, cats.Count)
            Dim XOf = Function(i As Integer) CSng(plot.X + cw * (i + 0.5))
            For Each yl In yLabels
                g.DrawLine(Pens.Gainsboro, plot.X, YOf(yl.Key), plot.Right, YOf(yl.Key))
                Dim sz = g.MeasureString(yl.Value, Font)
                g.DrawString(yl.Value, Font, Brushes.DimGray, plot.X - sz.Width - 2, YOf(yl.Key) - sz.Height / 2)
            Next
            g.DrawLine(Pens.Gray, plot.X, plot.Y, plot.X, plot.Bottom) : g.DrawLine(Pens.Gray, plot.X, plot.Bottom, plot.Right, plot.Bottom)
            For i = 0 To cats.Count - 1
                Dim sz = g.MeasureString(catText(i), Font)
                If rotate Then
                    Dim st = g.Save()
                    g.TranslateTransform(XOf(i), plot.Bottom + 4) : g.RotateTransform(-45)
                    g.DrawString(catText(i), Font, Brushes.DimGray, -sz.Width, 0)
                    g.Restore(st)
                Else
                    g.DrawString(catText(i), Font, Brushes.DimGray, XOf(i) - sz.Width / 2, plot.Bottom + 3)
                End If
            Next
            If bottomTitle > 0 Then g.DrawString(d.AxisX.Title.Text, If(d.AxisX.Title.Font, Font), Brushes.Black, New RectangleF(plot.X, area.Bottom - bottomTitle, plot.Width, bottomTitle), New StringFormat With {.Alignment = StringAlignment.Center})
            DrawConstantLines(g, plot, d, True, YOf)
            Dim bars = list.Where(Function(s) s.View.Kind = ViewType.Bar).ToList()
            Dim bw = cw * 0.7 / Math.Max(1, bars.Count)
            For si = 0 To list.Count - 1
                Dim s = list(si), col = Palette(si Mod Palette.Length)
                Dim xy = pts(s).Select(Function(p) New PointF(XOf(cats.FindIndex(Function(c) Object.Equals(c, p.ArgumentValue))), YOf(p.Values(0)))).ToList()
                If s.View.Kind = ViewType.Bar Then
                    Dim bi = bars.IndexOf(s)
                    For k = 0 To xy.Count - 1
                        Dim bx = CSng(xy(k).X - cw * 0.35 + bi * bw), top = Math.Min(xy(k).Y, YOf(0)), h = Math.Abs(YOf(0) - xy(k).Y)
                        Using br As New SolidBrush(PointColor(s, pts(s)(k), col))
                            g.FillRectangle(br, bx, top, CSng(bw), h)
                        End Using
                    Next
                Else
                    Using p As New Pen(col, 2)
                        If xy.Count > 1 Then g.DrawLines(p, xy.ToArray())
                    End Using
                    Dim ms = If(TypeOf s.View Is LineSeriesView, Math.Max(4, Math.Min(10, CType(s.View, LineSeriesView).LineMarkerOptions.Size)), 6)
                    For k = 0 To xy.Count - 1
                        Using br As New SolidBrush(PointColor(s, pts(s)(k), col))
                            g.FillEllipse(br, xy(k).X - ms / 2.0F, xy(k).Y - ms / 2.0F, ms, ms)
                        End Using
                    Next
                End If
                If s.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True Then
                    For k = 0 To xy.Count - 1
                        Dim t = d.AxisY.NumericOptions.Apply(pts(s)(k).Values(0)), sz = g.MeasureString(t, Font)
                        g.DrawString(t, Font, Brushes.Black, xy(k).X - sz.Width / 2, xy(k).Y - sz.Height - 2)
                    Next
                End If
                DrawIndicators(g, s, pts(s), xy)
            Next
            DrawConstantLines(g, plot, d, False, YOf)
        End Sub

        Private Sub DrawIndicators(g As Graphics, s As Series, pts As List(Of SeriesPoint), xy As List(Of PointF))
            Dim v = TryCast(s.View, XYDiagram2DSeriesViewBase)
            If v Is Nothing OrElse xy.Count < 2 Then Return
            For Each ind In v.Indicators.Where(Function(i) i.Visible)
                Dim a As PointF, b As PointF
                ' Every visible indicator other than TrendLine is drawn as one straight
                ' least-squares line through the pixel positions of the points. DevExpress draws
                ' each indicator kind by its own formula, and a moving average, for example, is a
                ' curve.
                If TypeOf ind Is TrendLine Then
                    Dim t = CType(ind, TrendLine)
                    Dim i1 = pts.FindIndex(Function(p) p.Argument = t.Point1.Argument), i2 = pts.FindIndex(Function(p) p.Argument = t.Point2.Argument)
                    If i1 < 0 OrElse i2 < 0 Then Continue For
                    a = xy(i1) : b = xy(i2)
                Else
                    ' least squares over the point positions
                    Dim n = xy.Count, mx = xy.Average(Function(p) p.X), my = xy.Average(Function(p) p.Y)
                    Dim sxx = xy.Sum(Function(p) (p.X - mx) ^ 2), k = If(sxx = 0, 0, xy.Sum(Function(p) (p.X - mx) * (p.Y - my)) / sxx)
                    a = New PointF(xy(0).X, CSng(my + k * (xy(0).X - mx))) : b = New PointF(xy(n - 1).X, CSng(my + k * (xy(n - 1).X - mx)))
                End If
                Using p = MakePen(ind.Color, ind.LineStyle)
                    g.DrawLine(p, a, b)
                End Using
            Next
        End Sub

        Private Sub DrawConstantLines(g As Graphics, plot As Rectangle, d As XYDiagram, behind As Boolean, y As Func(Of Double, Single))
            For Each c In d.AxisY.ConstantLines.Where(Function(l) l.Visible AndAlso l.ShowBehind = behind AndAlso l.AxisValue IsNot Nothing AndAlso IsNumeric(l.AxisValue))
                Dim yy = y(CDbl(c.AxisValue)), col = If(c.Color.IsEmpty, Color.DarkRed, c.Color)
                Using p = MakePen(col, c.LineStyle), br As New SolidBrush(If(c.Title.TextColor.IsEmpty, col, c.Title.TextColor))
                    g.DrawLine(p, plot.X, yy, plot.Right, yy)
                    If c.Title.Visible AndAlso Not String.IsNullOrEmpty(c.Title.Text) Then
                        Dim sz = g.MeasureString(c.Title.Text, Font)
                        Dim tx = If(c.Title.Alignment = ConstantLineTitleAlignment.Far, plot.Right - sz.Width - 2, plot.X + 2)
                        g.DrawString(c.Title.Text, Font, br, tx, If(c.Title.ShowBelowLine, yy + 1, yy - sz.Height - 1))
                    End If
                End Using
            Next
        End Sub

        Private Sub DrawGantt(g As Graphics, area As Rectangle, list As List(Of Series), d As XYDiagram)
            ' Gantt points with fewer than two values are dropped. Each bar spans only Values(0)
            ' to Values(1), read as OLE automation dates.
            Dim pts = list.ToDictionary(Function(s) s, Function(s) s.Points.Where(Function(p) p.Values.Length >= 2).ToList())
            Dim tasks As New List(Of String)
            For Each s In list
                For Each p In pts(s)
                    If Not tasks.Contains(p.Argument) Then tasks.Add(p.Argument)
                Next
            Next
            Dim all = pts.Values.SelectMany(Function(l) l).SelectMany(Function(p) p.Values).ToList()
            all.AddRange(d.AxisY.ConstantLines.Where(Function(c) c.Visible AndAlso TypeOf c.AxisValue Is Date).Select(Function(c) CDate(c.AxisValue).ToOADate()))
            If all.Count = 0 Then Return
            Dim lo = all.Min(), hi = all.Max()
            Dim pad = Math.Max(1, (hi - lo) * 0.03)
            lo -= pad : hi += pad
            Dim days = {1, 2, 7, 14, 30.44, 61, 91.3, 182.6, 365.25, 730.5}
            Dim stp = If(d.AxisY.GridSpacing > 0 AndAlso (hi - lo) / d.AxisY.GridSpacing <= 12, d.AxisY.GridSpacing, days.Where(Function(n) (hi - lo) / n <= 10).DefaultIfEmpty(730.5).First())
            Dim left = CInt(If(tasks.Count = 0, 0, tasks.Max(Function(t) g.MeasureString(t, Font).Width))) + 8
            Dim bottom = If(d.AxisY.Label.Angle <> 0, Font.Height * 3, Font.Height + 6)
            Dim plot As New Rectangle(area.X + left, area.Y + 4, area.Width - left - 8, area.Height - bottom - 4)
            If plot.Width < 10 OrElse plot.Height < 10 OrElse tasks.Count = 0 Then Return
            Dim XOf = Function(v As Double) CSng(plot.X + (v - lo) / (hi - lo) * plot.Width)
            Dim rh = plot.Height / tasks.Count
            Dim t0 = Math.Ceiling(lo / stp) * stp, band = 0
            While t0 <= hi
                If d.AxisY.Interlaced AndAlso band Mod 2 = 1 Then g.FillRectangle(Brushes.WhiteSmoke, XOf(t0 - stp), plot.Y, XOf(t0) - XOf(t0 - stp), plot.Height)
                g.DrawLine(Pens.Gainsboro, XOf(t0), plot.Y, XOf(t0), plot.Bottom)
                Dim txt = AxisText(d.AxisY, d.AxisY.DateTimeOptions.Apply(Date.FromOADate(t0)))
                Dim st = g.Save()
                g.TranslateTransform(XOf(t0), plot.Bottom + 3) : g.RotateTransform(d.AxisY.Label.Angle)
                Dim sz = g.MeasureString(txt, Font)
                g.DrawString(txt, Font, Brushes.DimGray, If(d.AxisY.Label.Angle = 0, -sz.Width / 2, -sz.Width), 0)
                g.Restore(st)
                t0 += stp : band += 1
            End While
            For i = 0 To tasks.Count - 1
                Dim txt = AxisText(d.AxisX, tasks(i)), sz = g.MeasureString(txt, Font)
                g.DrawString(txt, Font, Brushes.Black, plot.X - sz.Width - 4, CSng(plot.Y + rh * (i + 0.5) - sz.Height / 2))
            Next
            g.DrawRectangle(Pens.Gray, plot)
            For si = 0 To list.Count - 1
                Dim s = list(si), v = TryCast(s.View, GanttSeriesView)
                Dim bh = CSng(rh * If(v Is Nothing, 0.6, v.BarWidth))
                Dim rect = Function(p As SeriesPoint) New RectangleF(XOf(p.Values(0)), CSng(plot.Y + rh * (tasks.IndexOf(p.Argument) + 0.5) - bh / 2), Math.Max(2, XOf(p.Values(1)) - XOf(p.Values(0))), bh)
                For Each p In pts(s)
                    Using br As New SolidBrush(PointColor(s, p, Palette(si Mod Palette.Length)))
                        g.FillRectangle(br, rect(p))
                    End Using
                    ' Links are drawn only to related points in the same series. In this stub they
                    ' are elbow lines with a fixed dim grey colour.
                    For Each pre In p.Relations.Where(Function(q) pts(s).Contains(q))
                        Using pen As New Pen(Color.DimGray) With {.CustomEndCap = New AdjustableArrowCap(If(v Is Nothing, 4, v.LinkOptions.ArrowWidth / 2.0F), If(v Is Nothing, 4, v.LinkOptions.ArrowHeight / 2.0F))}
                            Dim a = rect(pre), b = rect(p)
                            g.DrawLines(pen, {New PointF(a.Right, a.Y + a.Height / 2), New PointF(Math.Max(a.Right + 4, b.X + 3), a.Y + a.Height / 2), New PointF(Math.Max(a.Right + 4, b.X + 3), b.Y)})
                        End Using
                    Next
                Next
            Next
            For Each c In d.AxisY.ConstantLines.Where(Function(l) l.Visible AndAlso TypeOf l.AxisValue Is Date)
                Dim xx = XOf(CDate(c.AxisValue).ToOADate()), col = If(c.Color.IsEmpty, Color.DarkRed, c.Color)
                Using p = MakePen(col, c.LineStyle), br As New SolidBrush(If(c.Title.TextColor.IsEmpty, col, c.Title.TextColor))
                    g.DrawLine(p, xx, plot.Y, xx, plot.Bottom)
                    If c.Title.Visible Then g.DrawString(c.Title.Text, Font, br, xx + 2, If(c.Title.Alignment = ConstantLineTitleAlignment.Near, plot.Y + 2, plot.Bottom - Font.Height - 2))
                End Using
            Next
        End Sub
    End Class

End Namespace
