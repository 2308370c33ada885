' Stand-in for DevExpress.Sparkline: sparkline views that paint a series of values into a
' rectangle (a grid cell) with System.Drawing: Draw(g, bounds, values).
Imports System.Drawing.Drawing2D

Namespace DevExpress.Sparkline

    Public Class SparklineViewBase
        Public Property Color As Color = Color.SteelBlue
        Public Property StartPointColor As Color = Color.Empty
        Public Property EndPointColor As Color = Color.Empty
        Public Property MaxPointColor As Color = Color.Empty
        Public Property MinPointColor As Color = Color.Empty
        Public Property HighlightStartPoint As Boolean
        Public Property HighlightEndPoint As Boolean
        Public Property HighlightMaxPoint As Boolean
        Public Property HighlightMinPoint As Boolean

        ''' <summary>Paints the values as a line (an area for AreaSparklineView) across the bounds,
        ''' with the highlighted start, end, highest and lowest points.</summary>
        Public Sub Draw(g As Graphics, bounds As Rectangle, values As IEnumerable(Of Double))
            Dim v = If(values, Enumerable.Empty(Of Double)()).ToList()
            If v.Count = 0 OrElse bounds.Width < 4 OrElse bounds.Height < 4 Then Return
            Dim r = Rectangle.Inflate(bounds, -3, -3)
            Dim lo = v.Min(), hi = v.Max(), span = If(hi = lo, 1.0, hi - lo)
            Dim pts = v.Select(Function(x, i) New PointF(CSng(r.X + If(v.Count = 1, r.Width / 2, r.Width * i / (v.Count - 1))),
                                                       CSng(r.Bottom - If(hi = lo, r.Height / 2, (x - lo) / span * r.Height)))).ToArray()
            Dim old = g.SmoothingMode
            g.SmoothingMode = SmoothingMode.AntiAlias
            ' This type test alone picks the shape, so every other view paints a line; DevExpress
            ' also has bar and win-loss views, which draw bars instead.
            If TypeOf Me Is AreaSparklineView AndAlso pts.Length > 1 Then
                Using br As New SolidBrush(Color.FromArgb(90, Color))
                    g.FillPolygon(br, pts.Concat({New PointF(pts.Last().X, r.Bottom), New PointF(pts(0).X, r.Bottom)}).ToArray())
                End Using
            End If
            Using p As New Pen(Color, 1.5F)
                If pts.Length > 1 Then g.DrawLines(p, pts)
            End Using
            Dim mark = Sub(i As Integer, c As Color)
                           Using br As New SolidBrush(If(c.IsEmpty, Color, c))
                               g.FillEllipse(br, pts(i).X - 2.5F, pts(i).Y - 2.5F, 5, 5)
                           End Using
                       End Sub
            If HighlightStartPoint Then mark(0, StartPointColor)
            If HighlightEndPoint Then mark(pts.Length - 1, EndPointColor)
            If HighlightMaxPoint Then mark(v.IndexOf(hi), MaxPointColor)
            If HighlightMinPoint Then mark(v.IndexOf(lo), MinPointColor)
            g.SmoothingMode = old
        End Sub
    End Class

    Public Class AreaSparklineView
        Inherits SparklineViewBase
    End Class

End Namespace
