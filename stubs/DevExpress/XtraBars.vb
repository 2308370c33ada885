' Stand-in for DevExpress.XtraBars (bar manager, bars, bar items) and DevExpress.XtraBars.Ribbon.
' A BarManager shows each of its bars as a ToolStrip in the dock control on the bar's side; a click
' on a button calls the item's PerformClick, which raises ItemClick.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars

    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class
    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    ''' <summary>A command shown on bars; derived command items run their command from PerformClick.</summary>
    Public Class BarItem
        Inherits Component
        Private _caption As String = "", _enabled As Boolean = True, _visible As Boolean = True
        Friend ReadOnly Shown As New List(Of ToolStripItem)
        Public Event ItemClick As ItemClickEventHandler
        Public Property Id As Integer
        Public Property Name As String = ""
        Public Property Glyph As Image
        Public Property LargeGlyph As Image
        Public Property SuperTip As SuperToolTip
        Public Property Hint As String = ""
        Public Property Tag As Object
        Public Property Manager As BarManager

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                For Each t In Shown : t.Text = value : Next
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                For Each t In Shown : t.Enabled = value : Next
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                For Each t In Shown : t.Visible = value : Next
            End Set
        End Property

        Public Overridable Sub PerformClick()
            OnItemClick(New ItemClickEventArgs(Me))
        End Sub
        Protected Overridable Sub OnItemClick(e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub

        ''' <summary>The tool strip entry that shows this item.</summary>
        Friend Overridable Function CreateToolStripItem() As ToolStripItem
            Dim b As New ToolStripButton(If(_caption = "" AndAlso Glyph Is Nothing, Name, _caption), Glyph)
            b.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            b.ToolTipText = If(SuperTip?.ToString(), Hint)
            AddHandler b.Click, Sub() PerformClick()
            Return b
        End Function
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarLargeButtonItem
        Inherits BarButtonItem
    End Class

    Public Class BarStaticItem
        Inherits BarItem
    End Class

    Public Class BarCheckItem
        Inherits BarItem
        Private _checked As Boolean
        Public Event CheckedChanged As ItemClickEventHandler
        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If value = _checked Then Return
                _checked = value
                For Each t In Shown.OfType(Of ToolStripButton)() : t.Checked = value : Next
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me))
            End Set
        End Property
        Public Overrides Sub PerformClick()
            Checked = Not Checked
            MyBase.PerformClick()
        End Sub
    End Class

    ''' <summary>An item whose editor is a repository item (kept as set).</summary>
    Public Class BarEditItem
        Inherits BarItem
        ''' <summary>
        ''' The item still appears as a plain tool strip button and the editor in Edit is never
        ''' shown, unlike DevExpress, which hosts that editor in the bar.
        ''' </summary>
        Public Property Edit As Object
        Public Property EditValue As Object
        Public Property Width As Integer
    End Class

    ''' <summary>A drop-down of further items.</summary>
    Public Class BarSubItem
        Inherits BarItem
        Public ReadOnly Property LinksPersistInfo As New LinksInfo()
        ''' <summary>
        ''' Drop-down entries are not added to the item's Shown list and BeginGroup adds no
        ''' separator, so later Caption, Enabled or Visible changes never reach them and groups are
        ''' not divided, unlike in DevExpress.
        ''' </summary>
        Friend Overrides Function CreateToolStripItem() As ToolStripItem
            Dim d As New ToolStripDropDownButton(If(Caption = "", Name, Caption), Glyph)
            For Each l In LinksPersistInfo
                d.DropDownItems.Add(l.Item.CreateToolStripItem())
            Next
            Return d
        End Function
    End Class

    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item : Me.BeginGroup = beginGroup
        End Sub
    End Class

    Public Class LinksInfo
        Inherits List(Of LinkPersistInfo)
    End Class

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DisableClose As Boolean
        Public Property DisableCustomization As Boolean
        Public Property DrawBorder As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property UseWholeRow As Boolean
        Public Property MultiLine As Boolean
    End Class

    Public Class Bar
        Inherits Component
        Public Property BarName As String = ""
        Public Property Text As String = ""
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property Visible As Boolean = True
        Public ReadOnly Property LinksPersistInfo As New LinksInfo()
        Public ReadOnly Property OptionsBar As New BarOptions()
        Public Property Manager As BarManager
    End Class

    ''' <summary>The strip along one side of the form where bars are docked.</summary>
    Public Class BarDockControl
        Inherits Panel
    End Class

    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize, Menu.IDXMenuManager
        Public ReadOnly Property Bars As New List(Of Bar)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property RepositoryItems As New List(Of Object)
        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public Property AllowMoveBarOnToolbar As Boolean = True
        Public Property AllowQuickCustomization As Boolean = True
        Public Property AllowShowToolbarsPopup As Boolean = True
        Public Property AllowCustomization As Boolean = True
        Public Property Images As Object

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Puts each visible bar, as a ToolStrip, into the dock control on its side.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' The strips are built once, here, so bars or links added later and later Glyph
            ' changes never show, whereas the DevExpress BarManager updates its bars at run time.
            For Each it In Items : it.Manager = Me : Next
            For Each b In Bars
                b.Manager = Me
                ' None and Standalone bars land in the top dock control here, where DevExpress
                ' floats None bars and puts Standalone ones in a StandaloneBarDockControl; DockRow
                ' and DockCol are ignored, so bars that share a side all fill the same host.
                Dim side = If(b.DockStyle = BarDockStyle.Bottom, DockStyle.Bottom, If(b.DockStyle = BarDockStyle.Left, DockStyle.Left, If(b.DockStyle = BarDockStyle.Right, DockStyle.Right, DockStyle.Top)))
                Dim host = DockControls.FirstOrDefault(Function(d) d.Dock = side)
                If host Is Nothing OrElse Not b.Visible Then Continue For
                Dim ts As New ToolStrip() With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Fill, .CanOverflow = True}
                For Each l In b.LinksPersistInfo
                    If l.BeginGroup Then ts.Items.Add(New ToolStripSeparator())
                    Dim t = l.Item.CreateToolStripItem()
                    t.Enabled = l.Item.Enabled : t.Visible = l.Item.Visible
                    l.Item.Shown.Add(t)
                    ts.Items.Add(t)
                Next
                host.Controls.Add(ts)
                If side = DockStyle.Top OrElse side = DockStyle.Bottom Then host.Height = Math.Max(host.Height, ts.PreferredSize.Height)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Ribbon

    Public Class RibbonPageGroup
        Inherits Component
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
    End Class

    Public Class RibbonPage
        Inherits Component
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public ReadOnly Property Groups As New List(Of RibbonPageGroup)
    End Class

End Namespace
