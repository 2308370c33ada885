' Stand-in for DevExpress.Utils (appearance objects, shared enums, super tool tips and the tool tip
' controller, image collections) and DevExpress.Utils.Drawing / .Menu, written from this program's calls.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum
    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum
    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum
    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum
    Public Enum Trimming
        [Default]
        None
        Character
        Word
        EllipsisCharacter
        EllipsisWord
        EllipsisPath
    End Enum
    Public Enum HKeyPrefix
        [Default]
        None
        Show
        Hide
    End Enum
    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum
    Public Enum Locations
        [Default]
        Left
        Top
        Right
        Bottom
    End Enum
    Public Enum GroupElementLocation
        [Default]
        BeforeText
        AfterText
    End Enum
    Public Enum ToolTipType
        [Default]
        Standard
        SuperTip
    End Enum

    ''' <summary>Which of an appearance's values are in force.</summary>
    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseImage As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
        Public Property Trimming As Trimming
        Public Property HotkeyPrefix As HKeyPrefix

        ''' <summary>The StringFormat these options describe.</summary>
        Public Function GetStringFormat() As StringFormat
            Dim sf As New StringFormat()
            sf.Alignment = If(HAlignment = HorzAlignment.Center, StringAlignment.Center, If(HAlignment = HorzAlignment.Far, StringAlignment.Far, StringAlignment.Near))
            sf.LineAlignment = If(VAlignment = VertAlignment.Top, StringAlignment.Near, If(VAlignment = VertAlignment.Bottom, StringAlignment.Far, StringAlignment.Center))
            If WordWrap <> DevExpress.Utils.WordWrap.Wrap Then sf.FormatFlags = StringFormatFlags.NoWrap
            ' Character, Word and EllipsisPath all become EllipsisCharacter here, while DevExpress
            ' maps each Trimming value to the StringTrimming of the same name.
            sf.Trimming = If(Trimming = DevExpress.Utils.Trimming.None, StringTrimming.None, If(Trimming = DevExpress.Utils.Trimming.EllipsisWord, StringTrimming.EllipsisWord, StringTrimming.EllipsisCharacter))
            ' HKeyPrefix.Hide gives HotkeyPrefix.None here rather than HotkeyPrefix.Hide.
            sf.HotkeyPrefix = If(HotkeyPrefix = HKeyPrefix.Show, System.Drawing.Text.HotkeyPrefix.Show, System.Drawing.Text.HotkeyPrefix.None)
            Return sf
        End Function
    End Class

    ''' <summary>Colours, font, image and text layout of a control or a part of one. Changed is raised
    ''' whenever a colour, the font or the image is set, so an owner can apply it to its base control.</summary>
    Public Class AppearanceObject
        Private _back, _back2, _fore, _border As Color
        Private _font As Font
        Private _image As Image
        Public Event Changed As EventHandler
        Public ReadOnly Property Options As New AppearanceOptions()
        Public ReadOnly Property TextOptions As New TextOptions()
        Public Property ImageAlign As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property GradientMode As LinearGradientMode

        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                ' Setting a colour, the font or the image here leaves Options untouched; in
                ' DevExpress, setting BackColor for example also turns Options.UseBackColor on.
                _back = value : OnChanged()
            End Set
        End Property
        Public Property BackColor2 As Color
            Get
                Return _back2
            End Get
            Set(value As Color)
                _back2 = value : OnChanged()
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(value As Color)
                _fore = value : OnChanged()
            End Set
        End Property
        Public Property BorderColor As Color
            Get
                Return _border
            End Get
            Set(value As Color)
                _border = value : OnChanged()
            End Set
        End Property
        ''' <summary>The font set, or the default control font when none was set.</summary>
        Public Property Font As Font
            Get
                Return If(_font, Control.DefaultFont)
            End Get
            Set(value As Font)
                _font = value : OnChanged()
            End Set
        End Property
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value : OnChanged()
            End Set
        End Property
        Public ReadOnly Property FontSet As Boolean
            Get
                Return _font IsNot Nothing
            End Get
        End Property

        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Draws text in bounds with this appearance's font, colour and text options.</summary>
        Public Sub DrawString(cache As Drawing.GraphicsCache, text As String, bounds As Rectangle)
            Using sf = TextOptions.GetStringFormat(), br As New SolidBrush(If(_fore.IsEmpty, Color.Black, _fore))
                cache.Graphics.DrawString(text, Font, br, bounds, sf)
            End Using
        End Sub
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    ''' <summary>A keyboard shortcut (designer value).</summary>
    Public Class KeyShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
    End Class

    Public Class ImageCollectionStreamer
    End Class

    ''' <summary>Images by index and key name.</summary>
    Public Class ImageCollectionImages
        Inherits List(Of Image)
        Public ReadOnly Property Keys As New List(Of String)
        Public Sub SetKeyName(index As Integer, name As String)
            While Keys.Count <= index : Keys.Add("") : End While
            Keys(index) = name
        End Sub
    End Class

    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property Images As New ImageCollectionImages()
        ''' <summary>
        ''' ImageStream is kept but never read, so images the designer serialized into it are not
        ''' put into Images, unlike DevExpress, which loads them from the stream.
        ''' </summary>
        Public Property ImageStream As ImageCollectionStreamer
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Sub InsertImage(image As Image, name As String, resourceType As Type, index As Integer)
            Images.Insert(Math.Min(index, Images.Count), image)
            Images.SetKeyName(index, name)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' ---- super tool tips ----
    Public MustInherit Class BaseToolTipItem
    End Class
    Public Class ToolTipItem
        Inherits BaseToolTipItem
        Public Property Text As String = ""
        Public Property Image As Image
        Public Property LeftIndent As Integer
        Public ReadOnly Property Appearance As New AppearanceObject()
    End Class
    Public Class ToolTipTitleItem
        Inherits ToolTipItem
    End Class
    Public Class ToolTipSeparatorItem
        Inherits BaseToolTipItem
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of BaseToolTipItem)
        ''' <summary>The text of all items, one per line.</summary>
        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Items.OfType(Of ToolTipItem)().Select(Function(i) i.Text))
        End Function
    End Class

    Public Class ToolTipControllerShowEventArgs
        Inherits EventArgs
        Public Property SuperTip As SuperToolTip
        Public Property ToolTip As String = ""
        Public Property Title As String = ""
    End Class

    ''' <summary>Shows a hint window beside the mouse pointer: a super tool tip's title, text and footer
    ''' lines, or the plain title and text. It closes on a click or after AutoPopDelay milliseconds.</summary>
    Public Class ToolTipController
        Inherits Component
        Private _hint As HintForm
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property AppearanceTitle As New AppearanceObject()
        Public Property AutoPopDelay As Integer = 5000
        Public Property CloseOnClick As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowShadow As Boolean = True
        Public Property ToolTipType As ToolTipType

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Sub ShowHint(args As ToolTipControllerShowEventArgs)
            HideHint()
            Dim lines As New List(Of Tuple(Of String, Font))
            Dim titleFont = If(AppearanceTitle.FontSet, AppearanceTitle.Font, New Font(Appearance.Font, FontStyle.Bold))
            If args.SuperTip IsNot Nothing Then
                For Each it In args.SuperTip.Items
                    If TypeOf it Is ToolTipTitleItem Then
                        Dim t = DirectCast(it, ToolTipTitleItem)
                        lines.Add(Tuple.Create(t.Text, If(t.Appearance.FontSet, t.Appearance.Font, titleFont)))
                    ElseIf TypeOf it Is ToolTipItem Then
                        lines.Add(Tuple.Create(DirectCast(it, ToolTipItem).Text, Appearance.Font))
                    Else
                        lines.Add(Tuple.Create(CStr(Nothing), Appearance.Font))
                    End If
                Next
            Else
                If args.Title <> "" Then lines.Add(Tuple.Create(args.Title, titleFont))
                lines.Add(Tuple.Create(args.ToolTip, Appearance.Font))
            End If
            _hint = New HintForm(lines, If(Appearance.BackColor.IsEmpty, SystemColors.Info, Appearance.BackColor), AutoPopDelay)
            _hint.Location = Cursor.Position + New Size(12, 16)
            _hint.Show()
        End Sub

        Public Sub HideHint()
            If _hint IsNot Nothing AndAlso Not _hint.IsDisposed Then _hint.Close()
            _hint = Nothing
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then HideHint()
            MyBase.Dispose(disposing)
        End Sub

        Private Class HintForm
            Inherits Form
            Private ReadOnly _lines As List(Of Tuple(Of String, Font))
            Private WithEvents _timer As New Timer()
            Public Sub New(lines As List(Of Tuple(Of String, Font)), back As Color, delay As Integer)
                _lines = lines
                FormBorderStyle = FormBorderStyle.None
                ShowInTaskbar = False
                TopMost = True
                StartPosition = FormStartPosition.Manual
                BackColor = back
                Dim w = 0, h = 8
                Using g = CreateGraphics()
                    For Each l In lines
                        Dim sz = If(l.Item1 Is Nothing, New SizeF(0, 6), g.MeasureString(l.Item1, l.Item2, 360))
                        w = Math.Max(w, CInt(Math.Ceiling(sz.Width))) : h += CInt(Math.Ceiling(sz.Height)) + 2
                    Next
                End Using
                ClientSize = New Size(w + 16, h + 6)
                _timer.Interval = Math.Max(500, delay) : _timer.Start()
            End Sub
            Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
                Get
                    Return True
                End Get
            End Property
            Protected Overrides Sub OnPaint(e As PaintEventArgs)
                e.Graphics.DrawRectangle(Pens.Gray, 0, 0, Width - 1, Height - 1)
                Dim y = 6
                For Each l In _lines
                    If l.Item1 Is Nothing Then
                        e.Graphics.DrawLine(Pens.Silver, 6, y + 2, Width - 6, y + 2) : y += 8
                    Else
                        Dim sz = e.Graphics.MeasureString(l.Item1, l.Item2, 360)
                        ' Every line is drawn in black, so Appearance.ForeColor and
                        ' AppearanceTitle.ForeColor have no effect here, unlike DevExpress, which
                        ' draws with them.
                        e.Graphics.DrawString(l.Item1, l.Item2, Brushes.Black, New RectangleF(8, y, 362, sz.Height + 1))
                        y += CInt(Math.Ceiling(sz.Height)) + 2
                    End If
                Next
            End Sub
            ''' <summary>
            ''' Any click closes the hint whatever CloseOnClick says, and ShowShadow and ToolTipType
            ''' are never read; DevExpress honours all three.
            ''' </summary>
            Protected Overrides Sub OnClick(e As EventArgs)
                Close()
            End Sub
            Private Sub Tick(sender As Object, e As EventArgs) Handles _timer.Tick
                _timer.Stop() : Close()
            End Sub
            Protected Overrides Sub Dispose(disposing As Boolean)
                If disposing Then _timer.Dispose()
                MyBase.Dispose(disposing)
            End Sub
        End Class
    End Class

End Namespace

Namespace DevExpress.Utils.Drawing

    ''' <summary>A Graphics with cached brushes.</summary>
    Public Class GraphicsCache
        Implements IDisposable
        Private ReadOnly _brushes As New Dictionary(Of Color, SolidBrush)
        Public ReadOnly Property Graphics As Graphics
        Public Sub New(g As Graphics)
            Graphics = g
        End Sub
        Public Function GetSolidBrush(c As Color) As Brush
            Dim b As SolidBrush = Nothing
            If Not _brushes.TryGetValue(c, b) Then b = New SolidBrush(c) : _brushes(c) = b
            Return b
        End Function
        Public Sub Dispose() Implements IDisposable.Dispose
            For Each b In _brushes.Values : b.Dispose() : Next
            _brushes.Clear()
        End Sub
    End Class

    ''' <summary>Bounds and drawing surface of a painted element.</summary>
    Public Class ObjectInfoArgs
        Public Property Bounds As Rectangle
        Public Property Cache As GraphicsCache
        Public ReadOnly Property Graphics As Graphics
            Get
                Return Cache?.Graphics
            End Get
        End Property
    End Class

    Public Class FooterCellInfoArgs
        Inherits ObjectInfoArgs
        Public Property DisplayText As String = ""
    End Class

    ''' <summary>An inner part (text, image, sort glyph...) of a painted element.</summary>
    Public Class DrawElementInfo
        Public Property Visible As Boolean = True
        Public Property Bounds As Rectangle
    End Class

End Namespace

Namespace DevExpress.Utils.Menu
    ''' <summary>Something that supplies context menus to a control (BarManager).</summary>
    Public Interface IDXMenuManager
    End Interface
End Namespace
