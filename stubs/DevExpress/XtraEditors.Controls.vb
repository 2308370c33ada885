' Stand-in for DevExpress.XtraEditors.Controls, .Mask, .ButtonPanel, .Drawing and .ViewInfo: the event
' arguments, item classes, editor buttons and enums the editors use, plus the check box painter.
Namespace DevExpress.XtraEditors.Controls

    Public Class ChangingEventArgs
        Inherits System.ComponentModel.CancelEventArgs
        Public Sub New(oldValue As Object, newValue As Object)
            Me.OldValue = oldValue : Me.NewValue = newValue
        End Sub
        Public ReadOnly Property OldValue As Object
        Public Property NewValue As Object
    End Class
    Public Delegate Sub ChangingEventHandler(sender As Object, e As ChangingEventArgs)

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class
    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class OpenLinkEventArgs
        Inherits EventArgs
        Public Sub New(editValue As Object)
            Me.EditValue = editValue
        End Sub
        Public Property EditValue As Object
        Public Property Handled As Boolean
    End Class
    Public Delegate Sub OpenLinkEventHandler(sender As Object, e As OpenLinkEventArgs)

    Public Class CloseUpEventArgs
        Inherits EventArgs
        Public Sub New(value As Object, accept As Boolean, closeMode As PopupCloseMode)
            Me.Value = value : Me.AcceptValue = accept : Me.CloseMode = closeMode
        End Sub
        Public Property Value As Object
        Public Property AcceptValue As Boolean
        Public ReadOnly Property CloseMode As PopupCloseMode
    End Class
    Public Delegate Sub CloseUpEventHandler(sender As Object, e As CloseUpEventArgs)

    Public Class CustomDisplayTextEventArgs
        Inherits EventArgs
        Public Sub New(value As Object, displayText As String)
            Me.Value = value : Me.DisplayText = displayText
        End Sub
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
    End Class
    Public Delegate Sub CustomDisplayTextEventHandler(sender As Object, e As CustomDisplayTextEventArgs)

    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum
    Public Enum ButtonPredefines
        Ellipsis
        Glyph
        Close
        Right
        Left
        Up
        Down
        OK
        Plus
        Minus
        Undo
        Redo
        Search
        Clear
        Separator
        Delete
        DropDown
        Combo
        SpinUp
        SpinDown
        SpinLeft
        SpinRight
    End Enum
    Public Enum CheckStyles
        Standard
        Radio
        UserDefined
    End Enum
    Public Enum EditValueChangedFiringMode
        [Default]
        Buffered
    End Enum
    Public Enum FilterButtonShowMode
        [Default]
        SmartTag
        Button
    End Enum
    Public Enum PopupBorderStyles
        [Default]
        Simple
        Flat
        Style3D
        NoBorder
    End Enum
    Public Enum ProgressViewStyle
        [Default]
        Broken
        Solid
    End Enum
    Public Enum ResizeMode
        [Default]
        FrameResize
        LiveResize
    End Enum
    Public Enum StyleIndeterminate
        Inactive
        Grayed
        Checked
        Unchecked
    End Enum
    Public Enum TextEditStyles
        Standard
        HideTextEditor
        DisableTextEditor
    End Enum

    ''' <summary>Display or edit format of an editor (designer-set).</summary>
    Public Class FormatInfo
        Public Property FormatType As DevExpress.Utils.FormatType
        Public Property FormatString As String = ""
    End Class

    Public Class EditorButton
        Public Sub New()
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        ''' <summary>
        ''' Only the kind, caption, width, enabled, visible, isLeft, image, toolTip and tag
        ''' arguments are kept here; imageLocation, shortcut, appearance, superTip and
        ''' enableImageTransparency are dropped, whereas DevExpress stores each of them on the
        ''' button.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageLocation As ImageLocation, image As Image, shortcut As Object, appearance As Object, toolTip As String,
                       tag As Object, superTip As Object, enableImageTransparency As Boolean)
            Me.Kind = kind : Me.Caption = caption : Me.Width = width : Me.Enabled = enabled : Me.Visible = visible
            Me.IsLeft = isLeft : Me.Image = image : Me.ToolTip = toolTip : Me.Tag = tag
        End Sub
        Public Property Kind As ButtonPredefines
        Public Property Caption As String
        Public Property Width As Integer = -1
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property IsLeft As Boolean
        Public Property Image As Image
        Public Property ToolTip As String
        Public Property Tag As Object
        Public Property Index As Integer
    End Class

    Public Class EditorButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of EditorButton)
        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            MyBase.InsertItem(index, item)
            For i = 0 To Count - 1
                Me(i).Index = i
            Next
        End Sub
    End Class

    Public Class LookUpColumnInfo
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName : Me.Caption = caption
        End Sub
        Public Sub New(fieldName As String, width As Integer, caption As String)
            Me.FieldName = fieldName : Me.Width = width : Me.Caption = caption
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As DevExpress.Utils.FormatType, formatString As String,
                       visible As Boolean, alignment As DevExpress.Utils.HorzAlignment, Optional sortOrder As Object = Nothing, Optional allowSort As Object = Nothing)
            ' The formatType, alignment, sortOrder and allowSort arguments are ignored, and the
            ' column here has no such properties, whereas DevExpress keeps them on the column.
            Me.FieldName = fieldName : Me.Caption = caption : Me.Width = width : Me.FormatString = formatString : Me.Visible = visible
        End Sub
        Public Property FieldName As String
        Public Property Caption As String
        Public Property Width As Integer
        Public Property FormatString As String
        Public Property Visible As Boolean = True
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits System.Collections.ObjectModel.Collection(Of LookUpColumnInfo)
        Public Sub AddRange(columns As LookUpColumnInfo())
            For Each c In columns
                Add(c)
            Next
        End Sub
    End Class

    Public Class RadioGroupItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value : Me.Description = description
        End Sub
        Public Property Value As Object
        Public Property Description As String
        Public Property Enabled As Boolean = True
    End Class

    Public Class RadioGroupItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of RadioGroupItem)
        Public Event Changed As EventHandler
        Public Sub AddRange(items As RadioGroupItem())
            For Each i In items
                Add(i)
            Next
        End Sub
        Public Function GetItemIndexByValue(value As Object) As Integer
            For i = 0 To Count - 1
                If Object.Equals(Me(i).Value, value) OrElse (value IsNot Nothing AndAlso Me(i).Value IsNot Nothing AndAlso Me(i).Value.ToString() = value.ToString()) Then Return i
            Next
            Return -1
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As RadioGroupItem)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class CheckedListBoxItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value : Me.Description = description
        End Sub
        Public Property Value As Object
        Public Property Description As String
        Public Property CheckState As CheckState
        Public Property Enabled As Boolean = True
        Public Overrides Function ToString() As String
            Return If(Description, If(Value Is Nothing, "", Value.ToString()))
        End Function
    End Class

    Public Class CheckedListBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of CheckedListBoxItem)
        ' The item whose Value equals value.
        Default Public Overloads ReadOnly Property Item(itemValue As Object) As CheckedListBoxItem
            Get
                Return Me.FirstOrDefault(Function(i) Object.Equals(i.Value, itemValue))
            End Get
        End Property
        Public Sub AddRange(items As CheckedListBoxItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    ''' <summary>Plain item list of a combo box editor.</summary>
    Public Class ComboBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of Object)
        Public Sub AddRange(items As Object())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum AutoCompleteType
        [Default]
        None
        Strong
        Optimistic
    End Enum
    Public Enum MaskType
        None
        DateTime
        DateTimeAdvancingCaret
        Numeric
        RegEx
        Regular
        Simple
        Custom
    End Enum
    Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property MaskType As MaskType
        Public Property AutoComplete As AutoCompleteType
        Public Property PlaceHolder As Char = "_"c
        Public Property ShowPlaceHolders As Boolean = True
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class
End Namespace

Namespace DevExpress.XtraEditors.ButtonPanel
    Public Interface IBaseButton
    End Interface
End Namespace

Namespace DevExpress.XtraEditors.ViewInfo
    Public Class CheckEditViewInfo
        Public Property EditValue As Object
        Public Property Bounds As Rectangle
        ''' <summary>
        ''' This method is empty in the stub, so Bounds keeps whatever the caller set; in DevExpress
        ''' this call computes the view info's layout.
        ''' </summary>
        Public Sub CalcViewInfo(g As Graphics)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Drawing
    Public Class ControlGraphicsInfoArgs
        Public Sub New(viewInfo As Object, cache As DevExpress.Utils.Drawing.GraphicsCache, bounds As Rectangle)
            Me.ViewInfo = viewInfo : Me.Cache = cache : Me.Bounds = bounds
        End Sub
        Public ReadOnly Property ViewInfo As Object
        Public ReadOnly Property Cache As DevExpress.Utils.Drawing.GraphicsCache
        Public ReadOnly Property Bounds As Rectangle
    End Class

    ''' <summary>Draws a check box for a CheckEditViewInfo.</summary>
    Public Class CheckEditPainter
        ''' <summary>
        ''' DevExpress paints the check box from the active skin and the editor's check style. This
        ''' stub instead draws a flat Windows Forms check box centred in the bounds, at most 13
        ''' pixels square, and treats Nothing or DBNull as unchecked. For example, a 20×10 area
        ''' gives a 10-pixel box at offset (5, 0).
        ''' </summary>
        Public Sub Draw(args As ControlGraphicsInfoArgs)
            Dim info = TryCast(args.ViewInfo, ViewInfo.CheckEditViewInfo)
            If info Is Nothing OrElse args.Cache Is Nothing Then Return
            Dim b = If(info.Bounds.IsEmpty, args.Bounds, info.Bounds)
            Dim size = Math.Min(13, Math.Min(b.Width, b.Height))
            Dim r As New Rectangle(b.X + (b.Width - size) \ 2, b.Y + (b.Height - size) \ 2, size, size)
            Dim isChecked = info.EditValue IsNot Nothing AndAlso Not IsDBNull(info.EditValue) AndAlso CBool(info.EditValue)
            ControlPaint.DrawCheckBox(args.Cache.Graphics, r, If(isChecked, ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
        End Sub
    End Class
End Namespace
