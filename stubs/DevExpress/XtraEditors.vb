' Stand-in for DevExpress.XtraEditors (forms, labels, buttons, panels, check boxes, message box, list box):
' plain Windows Forms controls with the members this program sets and reads.
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors

    ''' <summary>Copies the set parts of an appearance onto a Windows Forms control.</summary>
    Friend Module AppearanceApply
        Friend Sub Apply(c As Control, a As AppearanceObject, Optional useFore As Boolean = True)
            If c Is Nothing OrElse a Is Nothing Then Return
            If Not a.BackColor.IsEmpty AndAlso c.BackColor <> a.BackColor Then
                Try
                    c.BackColor = a.BackColor
                Catch ex As ArgumentException ' transparent colour on a control that refuses it
                End Try
            End If
            If useFore AndAlso Not a.ForeColor.IsEmpty AndAlso c.ForeColor <> a.ForeColor Then c.ForeColor = a.ForeColor
            If a.FontSet AndAlso Not a.Font.Equals(c.Font) Then c.Font = a.Font
        End Sub
        Friend Function Align(h As HorzAlignment, v As VertAlignment) As ContentAlignment
            Dim col As Integer = If(h = HorzAlignment.Center, 1, If(h = HorzAlignment.Far, 2, 0))
            Dim row As Integer = If(v = VertAlignment.Center, 1, If(v = VertAlignment.Bottom, 2, 0))
            Return CType(1 << (row * 4 + col), ContentAlignment)
        End Function
    End Module

    Public Class XtraForm
        Inherits Form
        ''' <summary>
        ''' LookAndFeel is stored but never read by these stubs, so no skin is painted. In
        ''' DevExpress it selects the skin a control is drawn with.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
    End Class

    Public Class XtraUserControl
        Inherits UserControl
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Sub New()
            AddHandler Appearance.Changed, Sub(o, e) Apply(Me, Appearance, False)
        End Sub
        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            Apply(Me, Appearance, False)
            MyBase.OnPaintBackground(e)
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label
        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>
        ''' Only the tags listed at PaintHtml are applied here. Any other tag, such as &lt;i&gt; or
        ''' &lt;u&gt;, which DevExpress applies, is drawn as literal text because it falls to the
        ''' plain-text branch.
        ''' </summary>
        Public Property AllowHtmlString As Boolean
        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _sizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                _sizeMode = value
                If value = LabelAutoSizeMode.None OrElse value = LabelAutoSizeMode.Vertical Then MyBase.AutoSize = False
                FitHeight()
            End Set
        End Property
        Private _sizeMode As LabelAutoSizeMode
        Public Property ImageAlignToText As ImageAlignToText
        Public Property ToolTip As String
        Public Property LineLocation As LineLocation
        Public Property LineOrientation As LabelLineOrientation
        ''' <summary>
        ''' LineVisible, LineLocation, LineOrientation and ShowLineShadow are stored but never
        ''' drawn. DevExpress draws a line beside the label's text with these.
        ''' </summary>
        Public Property LineVisible As Boolean
        Public Property ShowLineShadow As Boolean
        Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
            Get
                Return _border
            End Get
            Set(value As DevExpress.XtraEditors.Controls.BorderStyles)
                _border = value
                MyBase.BorderStyle = If(value = DevExpress.XtraEditors.Controls.BorderStyles.Simple, Windows.Forms.BorderStyle.FixedSingle, Windows.Forms.BorderStyle.None)
            End Set
        End Property
        Private _border As DevExpress.XtraEditors.Controls.BorderStyles
        Private _tip As ToolTip
        Public Sub New()
            AutoSize = True
            AddHandler Appearance.Changed, Sub(o, e) Apply(Me, Appearance, True)
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Apply(Me, Appearance)
            If Appearance.Image IsNot Nothing AndAlso Image IsNot Appearance.Image Then
                Image = Appearance.Image
                ImageAlign = If(ImageAlignToText = ImageAlignToText.None, Appearance.ImageAlign, ContentAlignment.MiddleLeft)
                If ImageAlignToText >= ImageAlignToText.LeftTop AndAlso ImageAlignToText <= ImageAlignToText.LeftBottom Then Padding = New Padding(Image.Width + 4, Padding.Top, Padding.Right, Padding.Bottom)
            End If
            Dim a = Align(Appearance.TextOptions.HAlignment, Appearance.TextOptions.VAlignment)
            If TextAlign <> a Then TextAlign = a
            If AllowHtmlString AndAlso Text.Contains("<") Then PaintHtml(e.Graphics) Else MyBase.OnPaint(e)
        End Sub
        ' AllowHtmlString: the markup the program writes, <color=r,g,b>...</color>, <b>...</b> and <br>, drawn left to right.
        Private Sub PaintHtml(g As Graphics)
            Dim x As Single = Padding.Left, y As Single = Padding.Top, fore = ForeColor, bold = False
            Dim format = New StringFormat(StringFormat.GenericTypographic) With {.FormatFlags = StringFormatFlags.MeasureTrailingSpaces, .HotkeyPrefix = If(UseMnemonic, System.Drawing.Text.HotkeyPrefix.Hide, System.Drawing.Text.HotkeyPrefix.None)}
            For Each part In System.Text.RegularExpressions.Regex.Split(Text, "(<[^>]*>)")
                Dim tag = part.ToLowerInvariant().Replace(" ", "")
                If tag.StartsWith("<color=") Then
                    Dim c = tag.Substring(7).TrimEnd(">"c).Split(","c).Select(Function(v) CInt(v)).ToArray()
                    fore = Color.FromArgb(c(0), c(1), c(2))
                ElseIf tag = "</color>" Then
                    fore = ForeColor
                ElseIf tag = "<b>" OrElse tag = "</b>" Then
                    bold = tag = "<b>"
                ElseIf tag = "<br>" Then
                    x = Padding.Left : y += Font.Height
                ElseIf part <> "" Then
                    Using f As New Font(Font, If(bold, FontStyle.Bold, Font.Style)), br As New SolidBrush(fore)
                        g.DrawString(part, f, br, x, y, format)
                        x += g.MeasureString(part, f, PointF.Empty, format).Width
                    End Using
                End If
            Next
        End Sub
        Public Overrides Property AutoSize As Boolean
            Get
                Return MyBase.AutoSize AndAlso AutoSizeMode <> LabelAutoSizeMode.None AndAlso AutoSizeMode <> LabelAutoSizeMode.Vertical
            End Get
            Set(value As Boolean)
                MyBase.AutoSize = value
            End Set
        End Property
        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            If Not String.IsNullOrEmpty(ToolTip) Then
                If _tip Is Nothing Then _tip = New ToolTip()
                _tip.SetToolTip(Me, ToolTip)
            End If
            MyBase.OnMouseEnter(e)
        End Sub
        ' AutoSizeMode Vertical: the text wraps at the label's width and the height follows it.
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            FitHeight()
        End Sub
        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            FitHeight()
        End Sub
        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            FitHeight()
        End Sub
        Private Sub FitHeight()
            If AutoSizeMode <> LabelAutoSizeMode.Vertical OrElse Dock = DockStyle.Fill OrElse Width <= Padding.Horizontal Then Return
            Dim h = TextRenderer.MeasureText(Text, Font, New Size(Width - Padding.Horizontal, 0), TextFormatFlags.WordBreak).Height + Padding.Vertical
            If Height <> Math.Max(h, MinimumSize.Height) Then Height = Math.Max(h, MinimumSize.Height)
        End Sub
    End Class

    Public Class SimpleButton
        Inherits Button
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property ButtonStyle As DevExpress.XtraEditors.Controls.BorderStyles
        ''' <summary>
        ''' ToolTip is stored but never shown by this stub. DevExpress shows it when the mouse
        ''' hovers over the button.
        ''' </summary>
        Public Property ToolTip As String
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Apply(Me, Appearance)
            MyBase.OnPaint(e)
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property AlwaysScrollActiveControlIntoView As Boolean
        Public Property ContentImageAlignment As ContentAlignment
        Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
            Get
                Return _border
            End Get
            Set(value As DevExpress.XtraEditors.Controls.BorderStyles)
                _border = value
                MyBase.BorderStyle = If(value = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property
        Private _border As DevExpress.XtraEditors.Controls.BorderStyles
        Public Sub New()
            MyBase.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            AddHandler Appearance.Changed, Sub(o, e) Apply(Me, Appearance, False)
        End Sub
        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            Apply(Me, Appearance, False)
            If Appearance.Image IsNot Nothing AndAlso BackgroundImage IsNot Appearance.Image Then BackgroundImage = Appearance.Image
            MyBase.OnPaintBackground(e)
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Apply(Me, Appearance)
            MyBase.OnPaint(e)
        End Sub
    End Class

    Public Class XtraScrollEventArgs
        Inherits EventArgs
        Public Sub New(orientation As ScrollOrientation, newValue As Integer)
            Me.ScrollOrientation = orientation : Me.NewValue = newValue
        End Sub
        Public ReadOnly Property ScrollOrientation As ScrollOrientation
        Public ReadOnly Property NewValue As Integer
    End Class
    Public Delegate Sub XtraScrollEventHandler(sender As Object, e As XtraScrollEventArgs)
    Public Enum ScrollOrientation
        HorizontalScroll
        VerticalScroll
    End Enum

    Public Class XtraScrollableControl
        Inherits Panel
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property AlwaysScrollActiveControlIntoView As Boolean = True
        Public Property FireScrollEventOnMouseWheel As Boolean
        Public Shadows Event Scroll As XtraScrollEventHandler
        Public Sub New()
            AutoScroll = True
        End Sub
        Protected Overrides Sub OnScroll(se As ScrollEventArgs)
            MyBase.OnScroll(se)
            RaiseEvent Scroll(Me, New XtraScrollEventArgs(If(se.ScrollOrientation = Windows.Forms.ScrollOrientation.VerticalScroll, ScrollOrientation.VerticalScroll, ScrollOrientation.HorizontalScroll), se.NewValue))
        End Sub
        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If FireScrollEventOnMouseWheel Then RaiseEvent Scroll(Me, New XtraScrollEventArgs(ScrollOrientation.VerticalScroll, -AutoScrollPosition.Y))
        End Sub
        Protected Overrides Function ScrollToControl(activeControl As Control) As Point
            If AlwaysScrollActiveControlIntoView Then Return MyBase.ScrollToControl(activeControl)
            Return AutoScrollPosition
        End Function
        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            Apply(Me, Appearance, False)
            MyBase.OnPaintBackground(e)
        End Sub
    End Class

    Public Enum SplitPanelVisibility
        Both
        Panel1
        Panel2
    End Enum
    Public Enum SplitCollapsePanel
        None
        Panel1
        Panel2
    End Enum

    Public Class SplitGroupPanel
        Inherits Panel
        Public Property MinSize As Integer
    End Class

    ''' <summary>Two panels side by side with a movable splitter.</summary>
    Public Class SplitContainerControl
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public ReadOnly Property Panel1 As New SplitGroupPanel
        Public ReadOnly Property Panel2 As New SplitGroupPanel
        ''' <summary>
        ''' CollapsePanel and ShowCaption are stored only. DevExpress shows a collapse button on the
        ''' splitter and panel captions for them.
        ''' </summary>
        Public Property CollapsePanel As SplitCollapsePanel
        Public Property ShowCaption As Boolean
        Private ReadOnly _splitter As New Splitter
        Private _vis As SplitPanelVisibility
        Public Sub New()
            Panel2.Dock = DockStyle.Right : Panel2.Width = 200
            _splitter.Dock = DockStyle.Right
            Panel1.Dock = DockStyle.Fill
            Controls.Add(Panel1) : Controls.Add(_splitter) : Controls.Add(Panel2)
        End Sub
        Public Property SplitterPosition As Integer
            Get
                Return Panel1.Width
            End Get
            Set(value As Integer)
                Panel2.Width = Math.Max(0, Width - value - _splitter.Width)
            End Set
        End Property
        Public Property PanelVisibility As SplitPanelVisibility
            Get
                Return _vis
            End Get
            Set(value As SplitPanelVisibility)
                _vis = value
                Panel2.Visible = value <> SplitPanelVisibility.Panel1
                _splitter.Visible = value = SplitPanelVisibility.Both
                Panel1.Visible = value <> SplitPanelVisibility.Panel2
                If value = SplitPanelVisibility.Panel2 Then Panel2.Dock = DockStyle.Fill Else Panel2.Dock = DockStyle.Right
            End Set
        End Property
        ' Each panel keeps its MinSize, wherever the splitter is placed or dragged and however the control is sized.
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            If Panel2.Dock = DockStyle.Right Then Panel2.Width = Math.Max(Panel2.MinSize, Math.Min(Panel2.Width, Width - _splitter.Width - Panel1.MinSize))
            MyBase.OnLayout(e)
        End Sub
        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            Apply(Me, Appearance, False)
            MyBase.OnPaintBackground(e)
        End Sub
    End Class

    Public Enum HighlightStyle
        [Default]
        Standard
        Skinned
    End Enum
    Public Enum HotTrackSelectMode
        SelectItemOnHotTrack
        SelectItemOnHotTrackEx
        SelectItemOnClick
    End Enum

    Public Class ListBoxControl
        Inherits ListBox
        Implements System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>True draws each item's text as lines split at &lt;br&gt;, a line holding &lt;b&gt; in bold.</summary>
        Public Property AllowHtmlDraw As DefaultBoolean
            Get
                Return _html
            End Get
            Set(value As DefaultBoolean)
                _html = value
                DrawMode = If(value = DefaultBoolean.True, DrawMode.OwnerDrawVariable, DrawMode.Normal)
            End Set
        End Property
        Private _html As DefaultBoolean
        Private Function HtmlLines(index As Integer) As String()
            Return System.Text.RegularExpressions.Regex.Split(GetItemText(Items(index)), "<br>", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        End Function
        Protected Overrides Sub OnMeasureItem(e As MeasureItemEventArgs)
            e.ItemHeight = HtmlLines(e.Index).Length * Font.Height + 6
            MyBase.OnMeasureItem(e)
        End Sub
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index < 0 Then Return
            Dim y = e.Bounds.Y + 3
            For Each line In HtmlLines(e.Index)
                Using f As New Font(Font, If(line.IndexOf("<b>", StringComparison.OrdinalIgnoreCase) >= 0, FontStyle.Bold, FontStyle.Regular)), br As New SolidBrush(e.ForeColor)
                    e.Graphics.DrawString(System.Text.RegularExpressions.Regex.Replace(line, "<[^>]*>", ""), f, br, e.Bounds.X + 2, y)
                End Using
                y += Font.Height
            Next
            MyBase.OnDrawItem(e)
        End Sub
        Public Property HighlightedItemStyle As HighlightStyle
        ''' <summary>
        ''' HotTrackItems is stored but never read here. DevExpress highlights the item under the
        ''' mouse when it is on.
        ''' </summary>
        Public Property HotTrackItems As Boolean
        Public Property HotTrackSelectMode As HotTrackSelectMode
        Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
            Get
                Return _border
            End Get
            Set(value As DevExpress.XtraEditors.Controls.BorderStyles)
                _border = value
                MyBase.BorderStyle = If(value = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property
        Private _border As DevExpress.XtraEditors.Controls.BorderStyles
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            Apply(Me, Appearance)
            MyBase.OnHandleCreated(e)
        End Sub
    End Class

    Public Enum ImageLocation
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
    End Enum
    Public Enum ImageAlignToText
        None
        LeftTop
        LeftCenter
        LeftBottom
        RightTop
        RightCenter
        RightBottom
        TopLeft
        TopCenter
        TopRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum
    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum
    Public Enum LabelLineOrientation
        [Default]
        Horizontal
        Vertical
    End Enum
    Public Enum LineLocation
        [Default]
        Top
        Bottom
        Left
        Right
        Center
        Near
        Far
    End Enum
    Public Enum PopupCloseMode
        Normal
        Cancel
        Immediate
        CloseUpKey
        ButtonClick
    End Enum

    Public Class CheckEdit
        Inherits CheckBox
        Public ReadOnly Property Properties As New Repository.RepositoryItemCheckEdit
        Public Property EnterMoveNextControl As Boolean
        Public Property MenuManager As Object
        Public Event EditValueChanged As EventHandler
        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(value As Object)
                Checked = value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso CBool(value)
            End Set
        End Property
        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            RaiseEvent EditValueChanged(Me, e)
        End Sub
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            If Not String.IsNullOrEmpty(Properties.Caption) Then Text = Properties.Caption
            Apply(Me, Properties.Appearance)
            MyBase.OnHandleCreated(e)
        End Sub
        Public Overrides Property Text As String
            Get
                Return If(String.IsNullOrEmpty(MyBase.Text), Properties.Caption, MyBase.Text)
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property
    End Class

    Public Class CheckButton
        Inherits CheckBox
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property ButtonStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public Property ImageLocation As ImageLocation
        Public Property ToolTip As String
        Public Sub New()
            MyBase.Appearance = Windows.Forms.Appearance.Button
            TextImageRelation = Windows.Forms.TextImageRelation.ImageAboveText
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Apply(Me, Appearance)
            MyBase.OnPaint(e)
        End Sub
    End Class

    ''' <summary>
    ''' The stub shows the plain Windows Forms MessageBox, not the skinned DevExpress message box
    ''' form.
    ''' </summary>
    Public Class XtraMessageBox
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon, defaultButton)
        End Function
    End Class

    Public Class RangeControlRange
        Public Property Minimum As Object
        Public Property Maximum As Object
    End Class
    ''' <summary>
    ''' This stub draws nothing and never reads Client or changes SelectedRange. DevExpress draws
    ''' the client's content with a range the user drags to select.
    ''' </summary>
    Public Class RangeControl
        Inherits Control
        Public Property Client As Object
        Public Property SelectedRange As RangeControlRange
    End Class

    Public Class ProgressBarControl
        Inherits ProgressBar
        Public ReadOnly Property Properties As New Repository.RepositoryItemProgressBar
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(v As Object)
                Dim n As Integer
                If v IsNot Nothing AndAlso Integer.TryParse(v.ToString(), n) Then Value = Math.Max(Minimum, Math.Min(Maximum, n))
            End Set
        End Property
    End Class

End Namespace
