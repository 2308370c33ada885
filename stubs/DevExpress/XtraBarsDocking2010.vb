' Stand-in for DevExpress.XtraBars.Docking2010: WindowsUIButtonPanel and its buttons (which implement
' DevExpress.XtraEditors.ButtonPanel.IBaseButton, declared with the editors).
' Each button is a real flat Windows Forms Button; a click raises the panel's ButtonClick (and Click),
' and a check button's state change, by a click or from code, raises ButtonChecked / ButtonUnchecked.
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Docking2010

    Public Enum ButtonStyle
        PushButton
        CheckButton
    End Enum

    Public Enum ImageLocation
        [Default]
        BeforeText
        AfterText
        AboveText
        BelowText
    End Enum

    ''' <summary>The state of one button; every change is reported to the panel that shows it.</summary>
    Public Class WindowsUIButtonProperties
        Private _caption As String = "", _toolTip As String = "", _image As Image
        Private _enabled As Boolean = True, _visible As Boolean = True, _checked As Boolean
        Friend Event Changed As EventHandler
        ''' <summary>
        ''' Style, ImageLocation, UseCaption, UseImage, SuperTip and Tag are plain properties that
        ''' raise no Changed, so changing ImageLocation, UseCaption or UseImage after the button is
        ''' on a panel leaves its view stale until a notifying property changes, whereas DevExpress
        ''' redraws the panel for such changes.
        ''' </summary>
        Public Property Style As ButtonStyle
        Public Property ImageLocation As ImageLocation
        Public Property UseCaption As Boolean = True
        Public Property UseImage As Boolean = True
        ''' <summary>
        ''' Only ToolTip reaches the panel's ToolTip component; a SuperTip set here is kept but
        ''' never shown in this stub, unlike DevExpress, which shows the super tooltip on hover.
        ''' </summary>
        Public Property SuperTip As SuperToolTip
        Public Property Tag As Object
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ToolTip As String
            Get
                Return _toolTip
            End Get
            Set(value As String)
                _toolTip = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If value = _checked Then Return
                _checked = value : RaiseEvent Changed(Me, EventArgs.Empty)
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Friend Event CheckedChanged As EventHandler
    End Class

    Public Class WindowsUIButton
        Implements XtraEditors.ButtonPanel.IBaseButton
        Public ReadOnly Property Properties As New WindowsUIButtonProperties()

        Public Sub New()
        End Sub
        ''' <summary>
        ''' imageIndex and groupIndex are dropped in this stub, so no image list is consulted and
        ''' check buttons are never grouped, whereas DevExpress makes check buttons that share a
        ''' group index act as a mutually exclusive group.
        ''' </summary>
        Public Sub New(caption As String, image As Image, imageIndex As Integer, style As ButtonStyle, groupIndex As Integer)
            Properties.Caption = caption : Properties.Image = image : Properties.Style = style
        End Sub
        ''' <summary>
        ''' As with the shorter constructor, imageIndex and groupIndex are ignored here, so check
        ''' buttons built this way stay independent of one another, unlike DevExpress, where a
        ''' shared group index lets only one of them be checked at a time.
        ''' </summary>
        Public Sub New(caption As String, image As Image, imageIndex As Integer, imageLocation As ImageLocation, style As ButtonStyle,
                       toolTip As String, useCaption As Boolean, groupIndex As Integer, visible As Boolean, superTip As SuperToolTip,
                       useImage As Boolean, checked As Boolean, enabled As Boolean, tag As Object, a15 As Object, a16 As Integer, a17 As Boolean, a18 As Boolean)
            With Properties
                .Caption = caption : .Image = image : .ImageLocation = imageLocation : .Style = style : .ToolTip = toolTip
                .UseCaption = useCaption : .Visible = visible : .SuperTip = superTip : .UseImage = useImage
                .Checked = checked : .Enabled = enabled : .Tag = tag
            End With
        End Sub

        Public Property Caption As String
            Get
                Return Properties.Caption
            End Get
            Set(value As String)
                Properties.Caption = value
            End Set
        End Property
        Public Property Image As Image
            Get
                Return Properties.Image
            End Get
            Set(value As Image)
                Properties.Image = value
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return Properties.Enabled
            End Get
            Set(value As Boolean)
                Properties.Enabled = value
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return Properties.Visible
            End Get
            Set(value As Boolean)
                Properties.Visible = value
            End Set
        End Property
        Public Property Checked As Boolean
            Get
                Return Properties.Checked
            End Get
            Set(value As Boolean)
                Properties.Checked = value
            End Set
        End Property
        Public Property ToolTip As String
            Get
                Return Properties.ToolTip
            End Get
            Set(value As String)
                Properties.ToolTip = value
            End Set
        End Property
        Public Property Tag As Object
            Get
                Return Properties.Tag
            End Get
            Set(value As Object)
                Properties.Tag = value
            End Set
        End Property
        Public ReadOnly Property IsChecked As Boolean
            Get
                Return Properties.Checked
            End Get
        End Property
    End Class

    Public Class ButtonEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As WindowsUIButton
        Public Sub New(button As WindowsUIButton)
            Me.Button = button
        End Sub
    End Class
    Public Delegate Sub ButtonEventHandler(sender As Object, e As ButtonEventArgs)

    Public Class WindowsUIButtonCollection
        Implements IEnumerable(Of WindowsUIButton)
        Private ReadOnly _list As New List(Of WindowsUIButton)
        Private ReadOnly _owner As WindowsUIButtonPanel
        Friend Sub New(owner As WindowsUIButtonPanel)
            _owner = owner
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As WindowsUIButton
            Get
                Return _list(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property
        Public Sub Add(button As XtraEditors.ButtonPanel.IBaseButton)
            _list.Add(DirectCast(button, WindowsUIButton)) : _owner.AddButton(_list(_list.Count - 1))
        End Sub
        Public Sub AddRange(buttons As XtraEditors.ButtonPanel.IBaseButton())
            For Each b In buttons : Add(b) : Next
        End Sub
        Public Function IndexOf(button As XtraEditors.ButtonPanel.IBaseButton) As Integer
            Return _list.IndexOf(TryCast(button, WindowsUIButton))
        End Function
        Public Function GetEnumerator() As IEnumerator(Of WindowsUIButton) Implements IEnumerable(Of WindowsUIButton).GetEnumerator
            Return _list.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    ''' <summary>A row of image-and-caption buttons, centred in the panel.</summary>
    Public Class WindowsUIButtonPanel
        Inherits Control
        Private ReadOnly _views As New Dictionary(Of WindowsUIButton, Button)
        Private ReadOnly _tips As New System.Windows.Forms.ToolTip()
        Private _interval As Integer = 10
        Public ReadOnly Property Buttons As WindowsUIButtonCollection
        Public Event ButtonClick As ButtonEventHandler
        Public Event ButtonChecked As ButtonEventHandler
        Public Event ButtonUnchecked As ButtonEventHandler

        Public Sub New()
            Buttons = New WindowsUIButtonCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property ButtonInterval As Integer
            Get
                Return _interval
            End Get
            Set(value As Integer)
                _interval = value : PerformLayout()
            End Set
        End Property

        Friend Sub AddButton(b As WindowsUIButton)
            Dim v As New Button() With {.FlatStyle = FlatStyle.Flat, .BackColor = Color.Transparent, .UseVisualStyleBackColor = False}
            v.FlatAppearance.BorderSize = 0
            v.FlatAppearance.MouseOverBackColor = Color.FromArgb(40, Color.Gray)
            v.FlatAppearance.MouseDownBackColor = Color.FromArgb(80, Color.Gray)
            _views(b) = v
            AddHandler v.Click, Sub() OnButtonPressed(b)
            AddHandler b.Properties.Changed, Sub() UpdateView(b)
            AddHandler b.Properties.CheckedChanged, Sub() If b.Checked Then RaiseEvent ButtonChecked(Me, New ButtonEventArgs(b)) Else RaiseEvent ButtonUnchecked(Me, New ButtonEventArgs(b))
            Controls.Add(v)
            UpdateView(b)
        End Sub

        Private Sub UpdateView(b As WindowsUIButton)
            Dim v = _views(b), p = b.Properties
            v.Text = If(p.UseCaption, p.Caption, "")
            v.Image = If(p.UseImage, p.Image, Nothing)
            v.TextImageRelation = If(p.ImageLocation = ImageLocation.BeforeText, TextImageRelation.ImageBeforeText, If(p.ImageLocation = ImageLocation.AfterText, TextImageRelation.TextBeforeImage, If(p.ImageLocation = ImageLocation.BelowText, TextImageRelation.TextAboveImage, TextImageRelation.ImageAboveText)))
            v.Enabled = p.Enabled
            v.Visible = p.Visible
            v.FlatAppearance.BorderSize = If(p.Checked, 1, 0)
            v.FlatAppearance.BorderColor = Color.SteelBlue
            v.BackColor = If(p.Checked, Color.FromArgb(60, Color.SteelBlue), Color.Transparent)
            _tips.SetToolTip(v, p.ToolTip)
            PerformLayout()
        End Sub

        ''' <summary>A user's press: toggles a check button, then raises ButtonClick and Click.</summary>
        Private Sub OnButtonPressed(b As WindowsUIButton)
            If b.Properties.Style = ButtonStyle.CheckButton Then b.Checked = Not b.Checked
            RaiseEvent ButtonClick(Me, New ButtonEventArgs(b))
            OnClick(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim shown = Buttons.Where(Function(b) b.Visible).Select(Function(b) _views(b)).ToList()
            If shown.Count = 0 Then Return
            Dim sizes = shown.Select(Function(v) New Size(Math.Max(TextRenderer.MeasureText(v.Text, v.Font).Width, If(v.Image Is Nothing, 0, v.Image.Width)) + 12 + If(v.TextImageRelation = TextImageRelation.ImageBeforeText AndAlso v.Image IsNot Nothing, v.Image.Width, 0), Height)).ToList()
            Dim gap = _interval, total = sizes.Sum(Function(s) s.Width) + gap * (shown.Count - 1)
            If total > Width AndAlso shown.Count > 1 Then gap = Math.Max(0, (Width - sizes.Sum(Function(s) s.Width)) \ (shown.Count - 1)) : total = sizes.Sum(Function(s) s.Width) + gap * (shown.Count - 1)
            Dim x = Math.Max(0, (Width - total) \ 2)
            For i = 0 To shown.Count - 1
                shown(i).SetBounds(x, 0, Math.Min(sizes(i).Width, Width), Height)
                x += sizes(i).Width + gap
            Next
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _tips.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
