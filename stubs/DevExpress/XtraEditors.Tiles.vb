' Stand-in for the DevExpress.XtraEditors tile control (TileControl, TileGroup, TileItem, TileItemElement,
' their view info and hit test): an owner-drawn control that lays groups of tiles out in columns, draws
' their colours, images and texts, and raises a tile's ItemClick when it is clicked.
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors

    Public Enum TileItemSize
        [Default]
        Small
        Medium
        Wide
        Large
    End Enum
    Public Enum TileItemContentAlignment
        [Default]
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
        Manual
    End Enum
    Public Enum TileItemContentAnimationType
        [Default]
        Fade
        SegmentedFade
        RandomSegmentedFade
        ScrollTop
        ScrollLeft
        ScrollDown
        ScrollRight
    End Enum
    Public Enum TileControlScrollMode
        [Default]
        None
        ScrollButtons
        ScrollBar
    End Enum

    Public Class TileItemAppearances
        Public ReadOnly Property Normal As New AppearanceObject
        Public ReadOnly Property Hovered As New AppearanceObject
        Public ReadOnly Property Pressed As New AppearanceObject
        Public ReadOnly Property Selected As New AppearanceObject
    End Class

    Public Class TileGroupHighlighting
        Public Property HoveredMaskColor As Color
        Public Property MaskColor As Color
        Public Property MaskOpacity As Integer
    End Class

    Public Class TileItemElement
        Public ReadOnly Property Appearance As New TileItemAppearances
        Public Property Text As String = ""
        Public Property TextAlignment As TileItemContentAlignment
        Public Property Image As Image
        Public Property ImageAlignment As TileItemContentAlignment
    End Class

    Public Class TileItemFrame
        Public Property BackgroundImage As Image
        Public ReadOnly Property Elements As New List(Of TileItemElement)
    End Class

    Public Class TileItemEventArgs
        Inherits EventArgs
        Public Sub New(item As TileItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As TileItem
    End Class
    Public Delegate Sub TileItemClickEventHandler(sender As Object, e As TileItemEventArgs)

    Public Class TileItem
        Inherits System.ComponentModel.Component
        Public ReadOnly Property AppearanceItem As New TileItemAppearances
        Public ReadOnly Property Elements As New List(Of TileItemElement)
        Public ReadOnly Property Frames As New List(Of TileItemFrame)
        Public Property BackgroundImage As Image
        Public Property BackgroundImageAlignment As TileItemContentAlignment
        Public Property ContentAnimation As TileItemContentAnimationType
        Public Property ItemSize As TileItemSize = TileItemSize.Medium
        Public Property Id As Integer
        Public Property Name As String
        Public Property Visible As Boolean = True
        Public Property Tag As Object
        Public Event ItemClick As TileItemClickEventHandler
        ''' <summary>The first element's text.</summary>
        Public Property Text As String
            Get
                Return If(Elements.Count > 0, Elements(0).Text, "")
            End Get
            Set(value As String)
                If Elements.Count = 0 Then Elements.Add(New TileItemElement())
                Elements(0).Text = value
            End Set
        End Property
        Public Sub PerformItemClick()
            RaiseEvent ItemClick(Me, New TileItemEventArgs(Me))
        End Sub
    End Class

    Public Class TileGroup
        Inherits System.ComponentModel.Component
        Public ReadOnly Property Items As New List(Of TileItem)
        Public Property Name As String
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
    End Class

    Public Class TileItemViewInfo
        Public Sub New(item As TileItem, bounds As Rectangle)
            Me.Item = item : Me.Bounds = bounds
        End Sub
        Public ReadOnly Property Item As TileItem
        Public ReadOnly Property Bounds As Rectangle
    End Class

    Public Class TileGroupViewInfo
        Public Property Group As TileGroup
        ''' <summary>The area of the group's tiles.</summary>
        Public Property Bounds As Rectangle
        ''' <summary>The group's text and tiles together.</summary>
        Public Property OuterBounds As Rectangle
        Public Property TextBounds As Rectangle
        Public ReadOnly Property Items As New List(Of TileItemViewInfo)
    End Class

    Public Class TileControlViewInfo
        Public ReadOnly Property Groups As New List(Of TileGroupViewInfo)
    End Class

    Public Interface ITileControl
        ReadOnly Property ViewInfo As TileControlViewInfo
    End Interface

    Public Class TileControlHitInfo
        Public Property ItemInfo As TileItemViewInfo
        Public ReadOnly Property InItem As Boolean
            Get
                Return ItemInfo IsNot Nothing
            End Get
        End Property
    End Class

    Public Class TileControl
        Inherits Control
        Implements ITileControl
        Private Const Cell As Integer = 120, Indent As Integer = 8, GroupIndent As Integer = 56, TextArea As Integer = 40
        Private ReadOnly _view As New TileControlViewInfo
        Private _position As Integer
        Private _contentWidth As Integer
        Public ReadOnly Property Groups As New List(Of TileGroup)
        Public ReadOnly Property AppearanceItem As New TileItemAppearances
        Public ReadOnly Property AppearanceText As New AppearanceObject
        Public ReadOnly Property AppearanceGroupText As New AppearanceObject
        Public ReadOnly Property AppearanceGroupHighlighting As New TileGroupHighlighting
        Public Property AllowDrag As Boolean = True
        Public Property ItemBackgroundImageAlignment As TileItemContentAlignment
        Public Property MaxId As Integer
        Public Property ScrollMode As TileControlScrollMode
        Public Property ShowGroupText As Boolean
        Public Property ShowText As Boolean
        Public Property VerticalContentAlignment As VertAlignment

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        End Sub

        ''' <summary>Horizontal scroll offset of the tiles, in pixels.</summary>
        Public Property Position As Integer
            Get
                Return _position
            End Get
            Set(value As Integer)
                CalcLayout(0)
                _position = Math.Max(0, Math.Min(value, Math.Max(0, _contentWidth - ClientSize.Width)))
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property ViewInfo As TileControlViewInfo Implements ITileControl.ViewInfo
            Get
                CalcLayout(_position)
                Return _view
            End Get
        End Property

        Private Sub CalcLayout(offset As Integer)
            _view.Groups.Clear()
            Dim colW = Cell * 2 + Indent
            Dim avail = Math.Max(Cell, ClientSize.Height - Padding.Vertical - TextArea)
            Dim rows = Math.Max(1, (avail + Indent) \ (Cell + Indent))
            Dim used = rows * (Cell + Indent) - Indent
            Dim top = Padding.Top + If(VerticalContentAlignment = VertAlignment.Center, Math.Max(0, (avail - used) \ 2), 0)
            Dim x = Padding.Left - offset
            For Each g In Groups
                If Not g.Visible Then Continue For
                Dim gi As New TileGroupViewInfo With {.Group = g}
                Dim col = 0, row = 0, half = 0
                For Each it In g.Items
                    If Not it.Visible Then Continue For
                    Dim wide = it.ItemSize = TileItemSize.Wide OrElse it.ItemSize = TileItemSize.Large
                    If wide AndAlso half = 1 Then half = 0 : row += 1
                    If row >= rows Then row = 0 : col += 1
                    Dim r As New Rectangle(x + col * (colW + Indent) + half * (Cell + Indent), top + TextArea + row * (Cell + Indent), If(wide, colW, Cell), Cell)
                    gi.Items.Add(New TileItemViewInfo(it, r))
                    If wide OrElse half = 1 Then half = 0 : row += 1 Else half = 1
                Next
                Dim cols = If(gi.Items.Count = 0, 1, col + 1)
                Dim w = cols * (colW + Indent) - Indent
                gi.TextBounds = New Rectangle(x, top, w, AppearanceGroupText.Font.Height)
                gi.Bounds = New Rectangle(x, top + TextArea, w, used)
                gi.OuterBounds = New Rectangle(x, top, w, TextArea + used)
                _view.Groups.Add(gi)
                x += w + GroupIndent
            Next
            _contentWidth = x - GroupIndent + offset + Padding.Right
        End Sub

        Public Function CalcHitInfo(pt As Point) As TileControlHitInfo
            Dim info As New TileControlHitInfo
            For Each g In ViewInfo.Groups
                For Each it In g.Items
                    If it.Bounds.Contains(pt) Then info.ItemInfo = it : Return info
                Next
            Next
            Return info
        End Function

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            Dim info = CalcHitInfo(e.Location)
            MyBase.OnMouseClick(e)
            If e.Button = MouseButtons.Left AndAlso info.InItem Then info.ItemInfo.Item.PerformItemClick()
        End Sub

        ' Mono can still deliver a mouse move queued before a tile's click took this control off its form.
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            If FindForm() IsNot Nothing Then MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            Position -= e.Delta
        End Sub

        Private Shared Function Place(area As Rectangle, size As Size, align As TileItemContentAlignment, pad As Integer) As Point
            Dim a = If(align = TileItemContentAlignment.Default OrElse align = TileItemContentAlignment.Manual, TileItemContentAlignment.TopLeft, align)
            Dim k = CInt(a) - 1
            Dim col = k Mod 3, row = k \ 3
            Dim x = If(col = 0, area.X + pad, If(col = 1, area.X + (area.Width - size.Width) \ 2, area.Right - size.Width - pad))
            Dim y = If(row = 0, area.Y + pad, If(row = 1, area.Y + (area.Height - size.Height) \ 2, area.Bottom - size.Height - pad))
            Return New Point(x, y)
        End Function

        Private Shared Function Pick(c1 As Color, c2 As Color, fallback As Color) As Color
            Return If(Not c1.IsEmpty, c1, If(Not c2.IsEmpty, c2, fallback))
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If FindForm() Is Nothing Then Return
            Dim g = e.Graphics
            If BackgroundImage IsNot Nothing Then g.DrawImage(BackgroundImage, ClientRectangle) Else g.Clear(BackColor)
            For Each gi In ViewInfo.Groups
                If ShowGroupText AndAlso Not String.IsNullOrEmpty(gi.Group.Text) Then
                    Using br As New SolidBrush(Pick(AppearanceGroupText.ForeColor, Color.Empty, ForeColor))
                        g.DrawString(gi.Group.Text, AppearanceGroupText.Font, br, gi.TextBounds.Location)
                    End Using
                End If
                For Each ii In gi.Items
                    Dim it = ii.Item, r = ii.Bounds, n = it.AppearanceItem.Normal
                    Using back As New SolidBrush(Pick(n.BackColor, AppearanceItem.Normal.BackColor, Color.FromArgb(0, 114, 198)))
                        g.FillRectangle(back, r)
                    End Using
                    Dim border = Pick(n.BorderColor, AppearanceItem.Normal.BorderColor, Color.Transparent)
                    If border.A > 0 Then
                        Using p As New Pen(border)
                            g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1)
                        End Using
                    End If
                    If it.BackgroundImage IsNot Nothing Then
                        Dim align = If(it.BackgroundImageAlignment = TileItemContentAlignment.Default, ItemBackgroundImageAlignment, it.BackgroundImageAlignment)
                        g.DrawImage(it.BackgroundImage, New Rectangle(Place(r, it.BackgroundImage.Size, align, 8), it.BackgroundImage.Size))
                    End If
                    Dim fore = Pick(n.ForeColor, AppearanceText.ForeColor, Color.White)
                    For Each el In it.Elements
                        If el.Image IsNot Nothing Then g.DrawImage(el.Image, New Rectangle(Place(r, el.Image.Size, el.ImageAlignment, 8), el.Image.Size))
                        If String.IsNullOrEmpty(el.Text) Then Continue For
                        Dim f = If(el.Appearance.Normal.FontSet, el.Appearance.Normal.Font, If(n.FontSet, n.Font, AppearanceText.Font))
                        Dim sz = g.MeasureString(el.Text, f, r.Width - 16).ToSize()
                        Using br As New SolidBrush(Pick(el.Appearance.Normal.ForeColor, fore, Color.White))
                            g.DrawString(el.Text, f, br, New Rectangle(Place(r, sz, el.TextAlignment, 8), New Size(r.Width - 16, sz.Height + 2)))
                        End Using
                    Next
                Next
            Next
            MyBase.OnPaint(e)
        End Sub
    End Class

End Namespace
