' Stand-in for DevExpress.XtraGauges (.Base, .Core.*, .Presets.Styles, .Win, .Win.Gauges.Circular,
' .Win.Gauges.Digital): GaugeControl draws its circular and digital gauges with System.Drawing,
' on screen and into a bitmap (GetImage). Written from this program's calls only.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace DevExpress.XtraGauges.Base
    Public Interface IGauge
    End Interface
End Namespace

Namespace DevExpress.XtraGauges.Core.Base
    Public Class PointF2D
        Public Sub New(x As Single, y As Single)
            Me.X = x : Me.Y = y
        End Sub
        Public Property X As Single
        Public Property Y As Single
    End Class
    Public Class TextSpacing
        Public Sub New(left As Integer, top As Integer, right As Integer, bottom As Integer)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
    End Class
End Namespace

Namespace DevExpress.XtraGauges.Core.Drawing
    Public Class GrayShader
        ''' <summary>
        ''' The data string is ignored, so no gauge element is ever tinted here, while the
        ''' DevExpress GrayShader recolors the element it is set on.
        ''' </summary>
        Public Sub New(data As String)
        End Sub
    End Class
    ''' <summary>A brush given as "Color:#AARRGGBB" or "Color:#RRGGBB".</summary>
    Public Class SolidBrushObject
        Public Sub New(data As String)
            Dim hex = data.Substring(data.IndexOf("#"c) + 1)
            Dim n = Convert.ToUInt32(hex, 16)
            Color = Color.FromArgb(If(hex.Length <= 6, &HFF000000UI Or n, n).GetHashCode())
        End Sub
        Public ReadOnly Property Color As Color
    End Class
End Namespace

Namespace DevExpress.XtraGauges.Core.Model
    Public Enum BackgroundLayerShapeType
        CircularFull90
        Style13
    End Enum
    Public Enum DigitalBackgroundShapeSetType
        Style25
    End Enum
    Public Enum EffectLayerShapeType
        Style5
    End Enum
    Public Enum LabelOrientation
        Horizontal
    End Enum
    Public Enum NeedleShapeType
        Style2
        Style30
        Style31
        Style32
    End Enum
    Public Enum SpindleCapShapeType
        CircularStyle1
        CircularStyle13
    End Enum
    Public Enum TickmarkShapeType
        Style1
        Style3
        Style12
        Style13
    End Enum
End Namespace

Namespace DevExpress.XtraGauges.Core.Styles
    ''' <summary>A loaded preset; "Half" makes the gauge's first scale a half circle.</summary>
    Public Class StyleCollection
        Friend Shape As String = ""
        ''' <summary>
        ''' Only the "Half" shape has any effect here, and only on the first scale's angles;
        ''' DevExpress applies the whole preset's colors and shapes to each element of the gauge.
        ''' </summary>
        Public Sub Apply(gauge As DevExpress.XtraGauges.Base.IGauge)
            Dim c = TryCast(gauge, DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge)
            If c Is Nothing OrElse c.Scales.Count = 0 OrElse Shape <> "Half" Then Return
            c.Scales(0).StartAngle = -180 : c.Scales(0).EndAngle = 0
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGauges.Presets.Styles
    Public Class Theme
        Private Sub New(name As String)
            Me.Name = name
        End Sub
        Public ReadOnly Property Name As String
        Public Shared ReadOnly Property FlatLight As New Theme("FlatLight")
    End Class
    Public Class StyleLoader
        Public Shared Function Load(gaugeType As String, themeName As String, shape As String) As DevExpress.XtraGauges.Core.Styles.StyleCollection
            ' The gauge type and theme name are ignored and no preset is read; the collection
            ' keeps only the shape name for Apply.
            Return New DevExpress.XtraGauges.Core.Styles.StyleCollection With {.Shape = shape}
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGauges.Win
    Public Class GaugeCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)
        Public Sub AddRange(items As IEnumerable(Of T))
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    Public Class GaugeElement
        Implements ISupportInitialize
        Public Property Name As String
        Public Property ZOrder As Integer
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GaugeControl
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            DoubleBuffered = True : BackColor = Color.White
        End Sub
        Public ReadOnly Property Gauges As New GaugeCollection(Of DevExpress.XtraGauges.Base.IGauge)
        Public Property AutoLayout As Boolean = True
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles

        Public Function AddCircularGauge() As DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge
            Dim g As New DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge()
            Gauges.Add(g)
            Return g
        End Function

        ''' <summary>The gauges drawn into a new bitmap of the given size.</summary>
        Public Function GetImage(width As Integer, height As Integer) As Image
            Dim bmp As New Bitmap(Math.Max(1, width), Math.Max(1, height))
            Using g = Graphics.FromImage(bmp)
                g.Clear(If(BackColor.A = 0, Color.White, BackColor))
                Render(g, New Rectangle(0, 0, bmp.Width, bmp.Height))
            End Using
            Return bmp
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Render(e.Graphics, ClientRectangle)
        End Sub

        Private Sub Render(g As Graphics, r As Rectangle)
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim kx = r.Width / Math.Max(1.0, Width), ky = r.Height / Math.Max(1.0, Height)
            For Each gauge In Gauges
                Dim b As Rectangle = If(TypeOf gauge Is DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge,
                    CType(gauge, DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge).Bounds, CType(gauge, DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge).Bounds)
                ' With AutoLayout each gauge is drawn over the whole target, so several gauges
                ' overlap, where DevExpress arranges them side by side. Otherwise Bounds is scaled
                ' by target size over control size, so GetImage at twice the control's width
                ' doubles X and Width.
                Dim area = If(AutoLayout OrElse b.IsEmpty, r, New Rectangle(r.X + CInt(b.X * kx), r.Y + CInt(b.Y * ky), CInt(b.Width * kx), CInt(b.Height * ky)))
                If TypeOf gauge Is DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge Then
                    CType(gauge, DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge).Draw(g, area, Font)
                Else
                    CType(gauge, DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge).Draw(g, area)
                End If
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGauges.Win.Gauges.Circular
    Public Class TickmarkOptions
        Public Property AllowTickOverlap As Boolean
        Public Property FormatString As String = "{0}"
        Public Property ShapeOffset As Single
        Public Property ShapeType As DevExpress.XtraGauges.Core.Model.TickmarkShapeType
        Public Property TextOffset As Single
        Public Property TextOrientation As DevExpress.XtraGauges.Core.Model.LabelOrientation
        Public Property ShowFirst As Boolean = True
    End Class
    Public Class TickmarkTextAppearance
        Public Property Font As Font
        Public Property TextBrush As DevExpress.XtraGauges.Core.Drawing.SolidBrushObject
    End Class

    Public Class ArcScaleComponent
        Inherits GaugeElement
        Public ReadOnly Property AppearanceTickmarkText As New TickmarkTextAppearance
        Public Property Center As New DevExpress.XtraGauges.Core.Base.PointF2D(125, 125)
        Public Property StartAngle As Single = -240
        Public Property EndAngle As Single = 60
        Public Property MajorTickCount As Integer = 6
        Public Property MinorTickCount As Integer = 4
        Public ReadOnly Property MajorTickmark As New TickmarkOptions
        Public ReadOnly Property MinorTickmark As New TickmarkOptions
        Public Property MinValue As Single
        Public Property MaxValue As Single = 100
        Public Property RadiusX As Single = 107
        Public Property RadiusY As Single = 107
        Public Property Shader As Object
        Public Property Value As Single

        ''' <summary>Screen angle (degrees, clockwise from 3 o'clock) of a value on this scale.</summary>
        Friend Function Angle(v As Double) As Double
            Dim span = If(MaxValue = MinValue, 1, MaxValue - MinValue)
            Return StartAngle + (Math.Max(MinValue, Math.Min(MaxValue, v)) - MinValue) / span * (EndAngle - StartAngle)
        End Function
    End Class

    Public Class ArcScaleNeedleComponent
        Inherits GaugeElement
        Private _value As Single
        Public Property ArcScale As ArcScaleComponent
        Public Property EndOffset As Single
        Public Property StartOffset As Single
        Public Property ShapeType As DevExpress.XtraGauges.Core.Model.NeedleShapeType
        ''' <summary>The needle shows its scale's value.</summary>
        Public Property Value As Single
            Get
                Return If(ArcScale Is Nothing, _value, ArcScale.Value)
            End Get
            Set(v As Single)
                _value = v
                If ArcScale IsNot Nothing Then ArcScale.Value = v
            End Set
        End Property
    End Class

    Public Class ArcScaleBackgroundLayerComponent
        Inherits GaugeElement
        Public Property ArcScale As ArcScaleComponent
        Public Property ScaleCenterPos As DevExpress.XtraGauges.Core.Base.PointF2D
        Public Property ShapeType As DevExpress.XtraGauges.Core.Model.BackgroundLayerShapeType
        Public Property Size As SizeF
    End Class

    Public Class ArcScaleEffectLayerComponent
        Inherits GaugeElement
        Public Property ArcScale As ArcScaleComponent
        Public Property ScaleCenterPos As DevExpress.XtraGauges.Core.Base.PointF2D
        Public Property ShapeType As DevExpress.XtraGauges.Core.Model.EffectLayerShapeType
        Public Property Size As SizeF
    End Class

    Public Class ArcScaleSpindleCapComponent
        Inherits GaugeElement
        Public Property ArcScale As ArcScaleComponent
        Public Property ShapeType As DevExpress.XtraGauges.Core.Model.SpindleCapShapeType
        Public Property Size As SizeF
    End Class

    Public Class CircularGauge
        Inherits GaugeElement
        Implements DevExpress.XtraGauges.Base.IGauge
        Public Property Bounds As Rectangle
        Public ReadOnly Property BackgroundLayers As New GaugeCollection(Of ArcScaleBackgroundLayerComponent)
        Public ReadOnly Property EffectLayers As New GaugeCollection(Of ArcScaleEffectLayerComponent)
        Public ReadOnly Property Needles As New GaugeCollection(Of ArcScaleNeedleComponent)
        Public ReadOnly Property Scales As New GaugeCollection(Of ArcScaleComponent)
        Public ReadOnly Property SpindleCaps As New GaugeCollection(Of ArcScaleSpindleCapComponent)

        ''' <summary>One 0-100 scale with a background, a needle and a spindle cap.</summary>
        Public Sub AddDefaultElements()
            Dim s As New ArcScaleComponent With {.Name = "scale1"}
            Scales.Add(s)
            BackgroundLayers.Add(New ArcScaleBackgroundLayerComponent With {.Name = "bg1", .ArcScale = s})
            Needles.Add(New ArcScaleNeedleComponent With {.Name = "needle1", .ArcScale = s})
            SpindleCaps.Add(New ArcScaleSpindleCapComponent With {.Name = "cap1", .ArcScale = s})
        End Sub

        Friend Sub Draw(g As Graphics, area As Rectangle, font As Font)
            If Scales.Count = 0 OrElse area.Width < 4 OrElse area.Height < 4 Then Return
            ' Only the first scale is drawn, and the layer, effect and spindle-cap shape types and
            ' the shader are not read; DevExpress draws every scale and each layer in its chosen
            ' shape.
            Dim s = Scales(0)
            ' fit the arc (unit radius, plus room for the rim) into the area
            Dim pts = Enumerable.Range(0, 73).Select(Function(i) (s.StartAngle + (s.EndAngle - s.StartAngle) * i / 72.0) * Math.PI / 180).
                Select(Function(a) New PointF(CSng(Math.Cos(a)), CSng(Math.Sin(a)))).Concat({New PointF(0, 0)}).ToList()
            Dim m = 0.14F
            Dim x0 = pts.Min(Function(q) q.X) - m, x1 = pts.Max(Function(q) q.X) + m, y0 = pts.Min(Function(q) q.Y) - m, y1 = pts.Max(Function(q) q.Y) + m
            ' The arc is fitted to the area from its angles alone, so Center and RadiusX/RadiusY
            ' do not place or size it as in DevExpress; RadiusX only scales a needle's length
            ' against the first scale's.
            Dim r = Math.Min(area.Width / (x1 - x0), area.Height / (y1 - y0))
            Dim cx = CSng(area.X + (area.Width - (x1 - x0) * r) / 2 - x0 * r), cy = CSng(area.Y + (area.Height - (y1 - y0) * r) / 2 - y0 * r)
            Dim At = Function(a As Double, k As Double) New PointF(CSng(cx + Math.Cos(a * Math.PI / 180) * r * k), CSng(cy + Math.Sin(a * Math.PI / 180) * r * k))
            Dim sweep = s.EndAngle - s.StartAngle
            Dim rim = CSng(r * 1.12)
            Using br As New LinearGradientBrush(New RectangleF(cx - rim, cy - rim, 2 * rim, 2 * rim), Color.WhiteSmoke, Color.Gainsboro, 90)
                If Math.Abs(sweep) >= 360 OrElse BackgroundLayers.Count = 0 Then
                    g.FillEllipse(br, cx - rim, cy - rim, 2 * rim, 2 * rim)
                Else
                    g.FillPie(br, cx - rim, cy - rim, 2 * rim, 2 * rim, s.StartAngle - 4, sweep + 8)
                End If
            End Using
            Using pen As New Pen(Color.DimGray, 2)
                g.DrawArc(pen, CSng(cx - r), CSng(cy - r), CSng(2 * r), CSng(2 * r), s.StartAngle, sweep)
            End Using
            Dim n = Math.Max(2, s.MajorTickCount)
            Dim tfs = CSng(Math.Max(6, r / 9))
            ' The label size always follows the drawn radius and the text brush is never used, so
            ' the appearance font's size and the text color have no effect.
            Using tf = If(s.AppearanceTickmarkText.Font IsNot Nothing, New Font(s.AppearanceTickmarkText.Font.FontFamily, tfs, s.AppearanceTickmarkText.Font.Style, GraphicsUnit.Pixel), New Font(font.FontFamily, tfs, FontStyle.Regular, GraphicsUnit.Pixel))
                For i = 0 To n - 1
                    Dim v = s.MinValue + (s.MaxValue - s.MinValue) * i / (n - 1), a = s.Angle(v)
                    g.DrawLine(Pens.DimGray, At(a, 0.84), At(a, 1))
                    If i < n - 1 Then
                        For j = 1 To s.MinorTickCount
                            Dim am = s.Angle(v + (s.MaxValue - s.MinValue) / (n - 1) * j / (s.MinorTickCount + 1))
                            g.DrawLine(Pens.Gray, At(am, 0.92), At(am, 1))
                        Next
                    End If
                    If i = 0 AndAlso Not s.MajorTickmark.ShowFirst Then Continue For
                    ' Of the tickmark options only the major FormatString and ShowFirst are read;
                    ' shapes, offsets and the minor tickmark settings are ignored.
                    Dim txt = String.Format(s.MajorTickmark.FormatString, v), sz = g.MeasureString(txt, tf), c = At(a, 0.66)
                    g.DrawString(txt, tf, Brushes.DimGray, c.X - sz.Width / 2, c.Y - sz.Height / 2)
                Next
            End Using
            Dim list = If(Needles.Count > 0, Needles.ToList(), New List(Of ArcScaleNeedleComponent) From {New ArcScaleNeedleComponent With {.ArcScale = s}})
            For i = 0 To list.Count - 1
                Dim ns = If(list(i).ArcScale, s)
                Dim len = 0.8 * If(s.RadiusX = 0, 1, ns.RadiusX / s.RadiusX)
                Using pen As New Pen(If(i = 0, Color.Firebrick, Color.DimGray), CSng(Math.Max(2, r / 30))) With {.EndCap = LineCap.Triangle}
                    g.DrawLine(pen, At(0, 0), At(ns.Angle(list(i).Value), len))
                End Using
            Next
            Dim cap = CSng(r * 0.09)
            g.FillEllipse(Brushes.DimGray, cx - cap, cy - cap, 2 * cap, 2 * cap)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGauges.Win.Gauges.Digital
    Public Class DigitalAppearance
        Public Property ContentBrush As DevExpress.XtraGauges.Core.Drawing.SolidBrushObject
    End Class

    Public Class DigitalBackgroundLayerComponent
        Inherits GaugeElement
        Public Property BottomRight As DevExpress.XtraGauges.Core.Base.PointF2D
        Public Property TopLeft As DevExpress.XtraGauges.Core.Base.PointF2D
        Public Property ShapeType As DevExpress.XtraGauges.Core.Model.DigitalBackgroundShapeSetType
    End Class

    Public Class DigitalGauge
        Inherits GaugeElement
        Implements DevExpress.XtraGauges.Base.IGauge
        Public ReadOnly Property AppearanceOff As New DigitalAppearance
        Public ReadOnly Property AppearanceOn As New DigitalAppearance
        Public ReadOnly Property BackgroundLayers As New GaugeCollection(Of DigitalBackgroundLayerComponent)
        Public Property Bounds As Rectangle
        Public Property DigitCount As Integer = 5
        Public Property Padding As DevExpress.XtraGauges.Core.Base.TextSpacing
        Public Property Text As String = ""

        ''' <summary>Unlit 8s behind the text, right-aligned, on a dark panel.</summary>
        Friend Sub Draw(g As Graphics, area As Rectangle)
            If area.Width < 4 OrElse area.Height < 4 Then Return
            Using br As New SolidBrush(Color.FromArgb(48, 48, 48))
                g.FillRectangle(br, area)
            End Using
            ' Digits are bold monospace text, not segment shapes, and Padding and BackgroundLayers
            ' are not read; the unlit 8s span the larger of DigitCount and the text length.
            Dim txt = If(Text, ""), n = Math.Max(1, Math.Max(DigitCount, txt.Length))
            Dim inner = Rectangle.Inflate(area, -Math.Max(2, area.Width \ 14), -Math.Max(2, area.Height \ 6))
            Dim onC = If(AppearanceOn.ContentBrush Is Nothing, Color.FromArgb(127, 147, 198), AppearanceOn.ContentBrush.Color)
            Dim offC = If(AppearanceOff.ContentBrush Is Nothing, Color.FromArgb(52, 0, 0, 0), AppearanceOff.ContentBrush.Color)
            Using f As New Font(FontFamily.GenericMonospace, Math.Max(6.0F, Math.Min(inner.Height * 0.75F, inner.Width * 1.3F / n)), FontStyle.Bold, GraphicsUnit.Pixel),
                  onB As New SolidBrush(onC), offB As New SolidBrush(Color.FromArgb(Math.Max(offC.A, CByte(40)), 90, 90, 90))
                Dim sf As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}
                g.DrawString(New String("8"c, n), f, offB, inner, sf)
                g.DrawString(txt, f, onB, inner, sf)
            End Using
        End Sub
    End Class
End Namespace
