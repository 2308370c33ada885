' Stand-in for the DevExpress.XtraEditors value editors (TextEdit, MemoEdit, ButtonEdit, SpinEdit, DateEdit,
' LookUpEdit, ComboBoxEdit, CheckedComboBoxEdit, PopupContainerEdit, HyperLinkEdit, RadioGroup, PictureEdit,
' ZoomTrackBarControl, RichTextEdit): a control hosting one Windows Forms editor. EditValue is the shown
' value; EditValueChanging (cancellable) and EditValueChanged are raised whenever it changes.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Class BaseEdit
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        Protected ReadOnly Editor As Control
        Private ReadOnly _props As RepositoryItem
        Private _value As Object
        Private _tip As ToolTip
        ''' <summary>True while the editor is being filled from EditValue, so its change events are not user changes.</summary>
        Protected Updating As Boolean
        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Property EnterMoveNextControl As Boolean
        Public Property MenuManager As Object
        Public Property ToolTip As String
        Public Property BorderStyle As BorderStyles

        Public Sub New(editor As Control, properties As RepositoryItem)
            Me.Editor = editor : _props = properties
            properties.OwnerEdit = Me
            editor.Dock = DockStyle.Fill
            SuspendLayout()
            Controls.Add(editor)
            ResumeLayout(False)
            AddHandler editor.Click, Sub(s, e) OnClick(e)
            AddHandler editor.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler editor.MouseEnter, Sub(s, e) OnMouseEnter(e)
            AddHandler editor.MouseLeave, Sub(s, e) OnMouseLeave(e)
            AddHandler editor.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler editor.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler editor.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler editor.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler editor.KeyDown, Sub(s, e)
                                           OnKeyDown(e)
                                           If EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter AndAlso Parent IsNot Nothing Then Parent.SelectNextControl(Me, True, True, True, True)
                                       End Sub
            AddHandler properties.Appearance.Changed, Sub(s, e) ApplyAppearance()
        End Sub

        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return _props
            End Get
        End Property

        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                SetEditValue(value, True)
                ShowValue()
            End Set
        End Property

        ''' <summary>Changes the value through EditValueChanging and EditValueChanged (shown first when show); False when a handler cancels.</summary>
        Protected Function SetEditValue(value As Object, show As Boolean) As Boolean
            value = NormalizeValue(value)
            If Object.Equals(value, _value) Then Return True
            Dim e As New ChangingEventArgs(_value, value)
            RaiseEvent EditValueChanging(Me, e)
            If e.Cancel Then Return False
            _value = e.NewValue
            If show Then ShowValue()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            _props.RaiseEditValueChanged(Me, EventArgs.Empty)
            Return True
        End Function

        ''' <summary>Called by the editors when the user changes the hosted control (shown anew when show).</summary>
        Protected Sub UserChanged(value As Object, Optional show As Boolean = False)
            If Updating Then Return
            If Not SetEditValue(value, show) Then ShowValue()
        End Sub

        Protected Overridable Function NormalizeValue(value As Object) As Object
            Return value
        End Function

        ''' <summary>Puts EditValue into the hosted control.</summary>
        Protected Sub ShowValue()
            Updating = True
            Try
                DisplayValue(_value)
            Finally
                Updating = False
            End Try
        End Sub
        Protected Overridable Sub DisplayValue(value As Object)
        End Sub

        ''' <summary>The text shown for the current value.</summary>
        Public ReadOnly Property DisplayText As String
            Get
                Return _props.GetDisplayText(_value)
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return Editor.Text
            End Get
            Set(value As String)
                Editor.Text = value
            End Set
        End Property

        Protected Overridable Sub ApplyProperties()
        End Sub
        Protected Sub ApplyAppearance()
            Apply(Editor, If(Enabled, _props.Appearance, _props.AppearanceDisabled))
        End Sub
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ApplyProperties()
            ApplyAppearance()
            ShowValue()
        End Sub
        ' A text box keeps its own window colour rather than the page's; its appearance can still set one.
        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            If Not TypeOf Editor Is TextBoxBase Then Editor.BackColor = BackColor
        End Sub
        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            ApplyAppearance()
        End Sub
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Editor.Focus()
        End Sub
        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            If Not String.IsNullOrEmpty(ToolTip) Then
                If _tip Is Nothing Then _tip = New ToolTip()
                _tip.SetToolTip(Editor, ToolTip)
            End If
            MyBase.OnMouseEnter(e)
        End Sub
    End Class

    Public Class TextEdit
        Inherits BaseEdit
        Public Sub New()
            Me.New(New TextBox(), New RepositoryItemTextEdit())
        End Sub
        Protected Sub New(editor As Control, properties As RepositoryItemTextEdit)
            MyBase.New(editor, properties)
            If TypeOf editor Is TextBox Then AddHandler editor.TextChanged, Sub(s, e) UserChanged(editor.Text)
        End Sub
        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property
        Protected ReadOnly Property Box As TextBox
            Get
                Return TryCast(Editor, TextBox)
            End Get
        End Property
        Protected Overrides Sub DisplayValue(value As Object)
            If Box IsNot Nothing Then Box.Text = Properties.GetDisplayText(value)
        End Sub
        Protected Overrides Sub ApplyProperties()
            If Box Is Nothing Then Return
            Box.PasswordChar = Properties.PasswordChar
            If Properties.MaxLength > 0 Then Box.MaxLength = Properties.MaxLength
            Box.ReadOnly = Properties.ReadOnly
            Box.AcceptsTab = Properties.AcceptsTab
            Box.BorderStyle = If(BorderStyle = BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            Box.TextAlign = If(Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far, HorizontalAlignment.Right, If(Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center, HorizontalAlignment.Center, HorizontalAlignment.Left))
        End Sub
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            ApplyProperties()
            MyBase.OnLayout(e)
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            MyBase.New(New TextBox() With {.Multiline = True, .ScrollBars = ScrollBars.Vertical}, New RepositoryItemMemoEdit())
        End Sub
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property
        Public Property UseOptimizedRendering As Boolean
        Public Property SelectionStart As Integer
            Get
                Return Box.SelectionStart
            End Get
            Set(value As Integer)
                Box.SelectionStart = value
            End Set
        End Property
        Public Property SelectionLength As Integer
            Get
                Return Box.SelectionLength
            End Get
            Set(value As Integer)
                Box.SelectionLength = value
            End Set
        End Property
        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Box.ScrollBars = Properties.ScrollBars
            Box.WordWrap = Properties.WordWrap
        End Sub
    End Class

    Public Class ButtonEdit
        Inherits TextEdit
        Public Event ButtonClick As ButtonPressedEventHandler
        Private ReadOnly _buttons As New FlowLayoutPanel With {.Dock = DockStyle.Right, .AutoSize = True, .WrapContents = False, .Margin = Padding.Empty}
        Public Sub New()
            MyBase.New(New TextBox(), New RepositoryItemButtonEdit())
            Controls.Add(_buttons)
        End Sub
        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property
        ''' <summary>
        ''' Buttons are built once, when the handle is created, from Properties.Buttons as they are
        ''' at that moment. Buttons added or changed later are not shown, whereas DevExpress lays
        ''' its buttons out again whenever the collection changes.
        ''' </summary>
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            _buttons.Controls.Clear()
            For Each b In Properties.Buttons
                Dim eb = b
                Dim btn As New Button With {.Text = If(String.IsNullOrEmpty(eb.Caption), Glyph(eb.Kind), eb.Caption),
                    .Image = eb.Image, .Visible = eb.Visible, .Enabled = eb.Enabled, .Margin = Padding.Empty, .Width = If(eb.Width > 0, eb.Width, 22), .Height = Height,
                    .BackColor = SystemColors.Control, .ForeColor = SystemColors.ControlText}
                AddHandler btn.Click, Sub(s, a)
                                          Dim args As New ButtonPressedEventArgs(eb)
                                          RaiseEvent ButtonClick(Me, args)
                                          Properties.RaiseButtonClick(Me, args)
                                      End Sub
                _buttons.Controls.Add(btn)
            Next
        End Sub
        ' The mark a button of this kind shows when it has no caption.
        Private Shared Function Glyph(kind As ButtonPredefines) As String
            Select Case kind
                Case ButtonPredefines.Ellipsis : Return "..."
                Case ButtonPredefines.Right : Return "▸"
                Case ButtonPredefines.Delete : Return "✕"
                Case Else : Return "▾"
            End Select
        End Function
    End Class

    Public Class SpinEdit
        Inherits TextEdit
        Public Sub New()
            MyBase.New(New NumericUpDown() With {.Minimum = -999999999D, .Maximum = 999999999D}, New RepositoryItemSpinEdit())
            AddHandler Spin.ValueChanged, Sub(s, e) UserChanged(Spin.Value)
            ' Mono's box keeps a lone typed key as text only: the typed number is taken when the box is left.
            AddHandler Spin.Leave, Sub(s, e) If IsNumeric(Spin.Text) Then Spin.Value = Math.Max(Spin.Minimum, Math.Min(Spin.Maximum, CDec(Spin.Text)))
        End Sub
        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property
        Private ReadOnly Property Spin As NumericUpDown
            Get
                Return CType(Editor, NumericUpDown)
            End Get
        End Property
        Public Property Value As Decimal
            Get
                Return If(IsNumeric(EditValue), CDec(EditValue), 0D)
            End Get
            Set(v As Decimal)
                EditValue = v
            End Set
        End Property
        ' The value is a number: a blank response read from the database gives 0 (the payer mix adds the values up).
        Protected Overrides Function NormalizeValue(value As Object) As Object
            Return If(value IsNot Nothing AndAlso IsNumeric(value), CDec(value), 0D)
        End Function
        Protected Overrides Sub DisplayValue(value As Object)
            Dim d = If(value IsNot Nothing AndAlso IsNumeric(value), CDec(value), 0D)
            Spin.Value = Math.Max(Spin.Minimum, Math.Min(Spin.Maximum, d))
        End Sub
        Protected Overrides Sub ApplyProperties()
            Dim p = Properties
            ' In DevExpress, a MinValue and MaxValue both of zero leave the value unlimited. Here
            ' the box then keeps its starting range of ±999,999,999, and the shown value is
            ' clamped to that range.
            If p.MinValue <> 0D OrElse p.MaxValue <> 0D Then
                Spin.Minimum = Math.Min(p.MinValue, p.MaxValue) : Spin.Maximum = p.MaxValue
            End If
            ' The number of decimals is fixed: two when IsFloatValue is set and none otherwise,
            ' while DevExpress takes them from the edit mask or display format.
            Spin.DecimalPlaces = If(p.IsFloatValue, 2, 0)
            If p.Increment > 0D Then Spin.Increment = p.Increment
            Spin.ReadOnly = p.ReadOnly
        End Sub
    End Class

    ''' <summary>A date picker; EditValue is a Date, or Nothing when empty (shown blank; Delete clears it).</summary>
    Public Class DateEdit
        Inherits TextEdit
        Public Sub New()
            MyBase.New(New DateTimePicker() With {.Format = DateTimePickerFormat.Custom, .CustomFormat = " "}, New RepositoryItemDateEdit())
            AddHandler Picker.ValueChanged, Sub(s, e) UserChanged(Picker.Value.Date, True)
            AddHandler DropDownCalendar(Picker).DateSelected, Sub(s, e) UserChanged(e.Start.Date, True)
            AddHandler Picker.KeyDown, Sub(s, e) If e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back Then UserChanged(Nothing, True)
        End Sub
        ' A picker's drop-down calendar with its day text laid out: Mono's lays out none in its cells (each line must
        ' fit whole). A click on a day or on Today raises the calendar's DateSelected, not the picker's CloseUp.
        Friend Shared Function DropDownCalendar(picker As DateTimePicker) As MonthCalendar
            Dim calendar = CType(GetType(DateTimePicker).GetField("month_calendar", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(picker), MonthCalendar)
            Dim cellFormat = CType(GetType(MonthCalendar).GetField("centered_format", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(calendar), StringFormat)
            cellFormat.FormatFlags = cellFormat.FormatFlags And Not StringFormatFlags.LineLimit
            Return calendar
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property
        Private ReadOnly Property Picker As DateTimePicker
            Get
                Return CType(Editor, DateTimePicker)
            End Get
        End Property
        Public Property DateTime As Date
            Get
                Return If(EditValue Is Nothing, Date.MinValue, CDate(EditValue))
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property
        Protected Overrides Function NormalizeValue(value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) OrElse Not IsDate(value) Then Return Nothing
            Return CDate(value)
        End Function
        Protected Overrides Sub DisplayValue(value As Object)
            If value Is Nothing Then
                Picker.CustomFormat = " "
            Else
                Picker.CustomFormat = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
                Dim d = CDate(value)
                ' A date outside the picker's MinDate–MaxDate range is not shown: the picker keeps
                ' its previous date while EditValue holds the new one. DevExpress displays the
                ' date it is given.
                If d >= Picker.MinDate AndAlso d <= Picker.MaxDate Then Picker.Value = d
            End If
        End Sub
    End Class

    ''' <summary>A drop-down list over Properties.DataSource: shows DisplayMember, EditValue is the ValueMember.</summary>
    Public Class LookUpEdit
        Inherits TextEdit
        Private ReadOnly _keys As New List(Of Object)
        Public Sub New()
            MyBase.New(New ComboBox() With {.DropDownStyle = ComboBoxStyle.DropDownList}, New RepositoryItemLookUpEdit())
            AddHandler Combo.SelectedIndexChanged, Sub(s, e) If Combo.SelectedIndex >= 0 AndAlso Combo.SelectedIndex < _keys.Count Then UserChanged(_keys(Combo.SelectedIndex))
            AddHandler Properties.DataSourceChanged, Sub(s, e) FillList()
            AddHandler Combo.DropDown, Sub(s, e) FillList()
        End Sub
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property
        Private ReadOnly Property Combo As ComboBox
            Get
                Return CType(Editor, ComboBox)
            End Get
        End Property
        Private Sub FillList()
            Updating = True
            Try
                Combo.Items.Clear() : _keys.Clear()
                Dim rows = Properties.GetRows()
                If rows IsNot Nothing Then
                    For Each r In rows
                        _keys.Add(RepositoryItemLookUpEdit.FieldOf(r, Properties.ValueMember))
                        Dim d = RepositoryItemLookUpEdit.FieldOf(r, Properties.DisplayMember)
                        ' Only the DisplayMember field of each row is listed, whereas DevExpress
                        ' shows the rows in its popup as a grid of the lookup's columns.
                        Combo.Items.Add(If(d Is Nothing OrElse IsDBNull(d), "", d.ToString()))
                    Next
                End If
            Finally
                Updating = False
            End Try
            ShowValue()
        End Sub
        Protected Overrides Sub DisplayValue(value As Object)
            Dim r = Properties.GetDataSourceRowByKeyValue(value)
            Dim i = -1
            If r IsNot Nothing Then i = _keys.IndexOf(RepositoryItemLookUpEdit.FieldOf(r, Properties.ValueMember))
            If Combo.SelectedIndex <> i Then Combo.SelectedIndex = i
        End Sub
        ''' <summary>Index of the selected row in the data source (-1 for none).</summary>
        Public Property ItemIndex As Integer
            Get
                Return Combo.SelectedIndex
            End Get
            Set(value As Integer)
                Combo.SelectedIndex = value
            End Set
        End Property
        Public Function GetSelectedDataRow() As Object
            Return Properties.GetDataSourceRowByKeyValue(EditValue)
        End Function
        Protected Overrides Sub ApplyProperties()
            If _keys IsNot Nothing AndAlso Combo.Items.Count = 0 Then FillList()
            Combo.MaxDropDownItems = Math.Max(1, Properties.DropDownRows)
            If Properties.PopupWidth > 0 Then Combo.DropDownWidth = Properties.PopupWidth
        End Sub
    End Class

    Public Class ComboBoxEdit
        Inherits TextEdit
        Public Event SelectedIndexChanged As EventHandler
        Public Sub New()
            MyBase.New(New ComboBox(), New RepositoryItemComboBox())
            AddHandler Combo.TextChanged, Sub(s, e) UserChanged(Combo.Text)
            ' A pick from the list (Mono changes no text of a drop-down list for it) is the value before the event.
            AddHandler Combo.SelectedIndexChanged, Sub(s, e)
                                                       If Updating Then Return
                                                       If Combo.SelectedIndex >= 0 Then UserChanged(Combo.SelectedItem)
                                                       RaiseEvent SelectedIndexChanged(Me, e)
                                                   End Sub
            AddHandler Combo.DropDown, Sub(s, e) FillList()
        End Sub
        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property
        Private ReadOnly Property Combo As ComboBox
            Get
                Return CType(Editor, ComboBox)
            End Get
        End Property
        Public Property SelectedIndex As Integer
            Get
                Return Combo.SelectedIndex
            End Get
            Set(value As Integer)
                Combo.SelectedIndex = value
            End Set
        End Property
        Private Sub FillList()
            ' The list is refilled only when its count differs from Properties.Items, so replacing
            ' an item without changing the count leaves the old entry listed. DevExpress shows the
            ' current items each time its popup opens.
            If Combo.Items.Count = Properties.Items.Count Then Return
            Dim keep = Combo.Text
            Combo.Items.Clear()
            For Each i In Properties.Items
                Combo.Items.Add(i)
            Next
            Combo.Text = keep
        End Sub
        Protected Overrides Sub DisplayValue(value As Object)
            FillList()
            Dim t = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString())
            Dim i = Combo.FindStringExact(t)
            If i >= 0 Then Combo.SelectedIndex = i Else Combo.Text = t
        End Sub
        Protected Overrides Sub ApplyProperties()
            ' Both HideTextEditor and DisableTextEditor become a drop-down list that cannot be
            ' typed in; in DevExpress, HideTextEditor also hides the text box itself.
            Combo.DropDownStyle = If(Properties.TextEditStyle = TextEditStyles.Standard, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
        End Sub
    End Class

    ''' <summary>Shows a popup control under a read-only text box when clicked.</summary>
    Public Class PopupBaseEdit
        Inherits TextEdit
        Private _drop As ToolStripDropDown
        Public Event CloseUp As CloseUpEventHandler
        Protected Sub New(properties As RepositoryItemPopupBase)
            MyBase.New(New TextBox() With {.ReadOnly = True, .BackColor = SystemColors.Window}, properties)
            AddHandler Editor.Click, Sub(s, e) ShowPopup()
        End Sub
        Protected Overridable Function CreatePopupContent() As Control
            Return Nothing
        End Function
        Public Sub ShowPopup()
            Dim content = CreatePopupContent()
            If content Is Nothing Then Return
            _drop = New ToolStripDropDown With {.Padding = Padding.Empty}
            _drop.Items.Add(New ToolStripControlHost(content) With {.Padding = Padding.Empty, .Margin = Padding.Empty})
            AddHandler _drop.Closed, Sub(s, e)
                                         Dim mode = If(e.CloseReason = ToolStripDropDownCloseReason.Keyboard, PopupCloseMode.Cancel, PopupCloseMode.Normal)
                                         OnPopupClosed(mode)
                                         ' The CloseUp arguments carry the current EditValue, and
                                         ' nothing reads Value or AcceptValue back afterwards, so
                                         ' a handler cannot change what is stored. In DevExpress,
                                         ' a CloseUp handler can set Value or AcceptValue to
                                         ' decide the new EditValue.
                                         RaiseEvent CloseUp(Me, New CloseUpEventArgs(EditValue, mode = PopupCloseMode.Normal, mode))
                                     End Sub
            _drop.Show(Me, New Point(0, Height))
        End Sub
        Public Sub ClosePopup()
            If _drop IsNot Nothing Then _drop.Close()
        End Sub
        Protected Overridable Sub OnPopupClosed(mode As PopupCloseMode)
        End Sub
        Protected Overrides Sub ApplyProperties()
        End Sub
    End Class

    Public Class PopupContainerControl
        Inherits PanelControl
        Public Sub New()
            Visible = False
        End Sub
    End Class

    Public Class PopupContainerEdit
        Inherits PopupBaseEdit
        Public Sub New()
            MyBase.New(New RepositoryItemPopupContainerEdit())
            AddHandler Editor.TextChanged, Sub(s, e) UserChanged(Editor.Text)
        End Sub
        Public Shadows ReadOnly Property Properties As RepositoryItemPopupContainerEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemPopupContainerEdit)
            End Get
        End Property
        Protected Overrides Function CreatePopupContent() As Control
            Dim c = Properties.PopupControl
            If c IsNot Nothing Then c.Visible = True
            Return c
        End Function
    End Class

    ''' <summary>A checked list in a popup; EditValue is the checked values joined with ", ".</summary>
    Public Class CheckedComboBoxEdit
        Inherits PopupBaseEdit
        Private _list As CheckedListBox
        Public Sub New()
            MyBase.New(New RepositoryItemCheckedComboBoxEdit())
        End Sub
        Public Shadows ReadOnly Property Properties As RepositoryItemCheckedComboBoxEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemCheckedComboBoxEdit)
            End Get
        End Property
        Protected Overrides Function CreatePopupContent() As Control
            _list = New CheckedListBox With {.CheckOnClick = True, .Width = Math.Max(Width, 150), .IntegralHeight = False}
            For Each i In Properties.Items
                _list.Items.Add(i, i.CheckState)
            Next
            _list.Height = Math.Min(Properties.DropDownRows, Math.Max(1, _list.Items.Count)) * _list.ItemHeight + 6
            Return _list
        End Function
        Protected Overrides Sub OnPopupClosed(mode As PopupCloseMode)
            If _list Is Nothing OrElse mode <> PopupCloseMode.Normal Then Return
            For k = 0 To _list.Items.Count - 1
                CType(_list.Items(k), CheckedListBoxItem).CheckState = _list.GetItemCheckState(k)
            Next
            UserChanged(CheckedText(), True)
        End Sub
        Private Function CheckedText() As String
            Return String.Join(Properties.SeparatorChar & " ", Properties.Items.Where(Function(i) i.CheckState = CheckState.Checked).Select(Function(i) Convert.ToString(i.Value)))
        End Function
        Protected Overrides Sub DisplayValue(value As Object)
            Dim parts = Convert.ToString(value).Split(Properties.SeparatorChar).Select(Function(p) p.Trim()).ToList()
            ' An empty value leaves every item's check state as it was, so setting EditValue to
            ' Nothing or an empty string still shows the items that were checked before.
            ' DevExpress unchecks all items for an empty value.
            If Not String.IsNullOrEmpty(Convert.ToString(value)) Then
                For Each i In Properties.Items
                    i.CheckState = If(parts.Contains(Convert.ToString(i.Value)), CheckState.Checked, CheckState.Unchecked)
                Next
            End If
            Box.Text = String.Join(Properties.SeparatorChar & " ", Properties.Items.Where(Function(i) i.CheckState = CheckState.Checked).Select(Function(i) i.ToString()))
        End Sub
    End Class

    ''' <summary>A link: a click on it raises Click and then OpenLink; unhandled web links are opened.</summary>
    Public Class HyperLinkEdit
        Inherits TextEdit
        Public Event OpenLink As OpenLinkEventHandler
        Public Sub New()
            MyBase.New(New LinkLabel() With {.AutoSize = False, .TextAlign = ContentAlignment.MiddleLeft}, New RepositoryItemHyperLinkEdit())
        End Sub
        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            PerformOpenLink()
        End Sub
        Public Shadows ReadOnly Property Properties As RepositoryItemHyperLinkEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemHyperLinkEdit)
            End Get
        End Property
        Private ReadOnly Property Link As LinkLabel
            Get
                Return CType(Editor, LinkLabel)
            End Get
        End Property
        Public Sub PerformOpenLink()
            Dim e As New OpenLinkEventArgs(EditValue)
            RaiseEvent OpenLink(Me, e)
            Properties.RaiseOpenLink(Me, e)
            Dim url = Convert.ToString(e.EditValue)
            If Not e.Handled AndAlso (url.StartsWith("http://") OrElse url.StartsWith("https://") OrElse url.StartsWith("mailto:")) Then Process.Start(url)
        End Sub
        Protected Overrides Sub DisplayValue(value As Object)
            Link.Text = Properties.GetDisplayText(value)
        End Sub
        Protected Overrides Sub ApplyProperties()
            If Not Properties.Appearance.ForeColor.IsEmpty Then Link.LinkColor = Properties.Appearance.ForeColor
            If Not Properties.AppearanceDisabled.ForeColor.IsEmpty Then Link.DisabledLinkColor = Properties.AppearanceDisabled.ForeColor
            Link.AccessibleName = Properties.AccessibleName
            Link.AccessibleDescription = Properties.AccessibleDescription
        End Sub
    End Class

    ''' <summary>Radio buttons for Properties.Items; EditValue is the checked item's Value.</summary>
    Public Class RadioGroup
        Inherits BaseEdit
        Public Event SelectedIndexChanged As EventHandler
        Private _index As Integer = -1
        Public Sub New()
            MyBase.New(New Panel(), New RepositoryItemRadioGroup())
            AddHandler Properties.Items.Changed, Sub(s, e) BuildButtons()
        End Sub
        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return CType(MyBase.Properties, RepositoryItemRadioGroup)
            End Get
        End Property
        Private Sub BuildButtons()
            Editor.Controls.Clear()
            For k = 0 To Properties.Items.Count - 1
                Dim index = k
                Dim rb As New Choice With {.Text = Properties.Items(k).Description, .AutoSize = False, .Enabled = Properties.Items(k).Enabled}
                AddHandler rb.CheckedChanged, Sub(s, e) If rb.Checked Then UserChanged(Properties.Items(index).Value)
                Editor.Controls.Add(rb)
            Next
            LayoutButtons()
            ShowValue()
        End Sub
        Private Sub LayoutButtons()
            Dim n = Editor.Controls.Count
            If n = 0 Then Return
            Dim itemH = Font.Height + 8
            Dim cols = If(Properties.Columns > 0, Properties.Columns, CInt(Math.Ceiling(n / Math.Max(1, Math.Min(n, Height \ itemH)))))
            Dim rows = CInt(Math.Ceiling(n / cols))
            Dim w = Math.Max(20, (Width - 4) \ cols), h = Math.Max(itemH, (Height - 4) \ rows)
            For k = 0 To n - 1
                Editor.Controls(k).SetBounds(2 + (k Mod cols) * w, 2 + (k \ cols) * Math.Min(h, itemH + 4), w, itemH)
            Next
        End Sub
        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            LayoutButtons()
        End Sub
        Protected Overrides Sub DisplayValue(value As Object)
            Dim i = Properties.Items.GetItemIndexByValue(value)
            For k = 0 To Editor.Controls.Count - 1
                CType(Editor.Controls(k), RadioButton).Checked = (k = i)
            Next
            If i <> _index Then
                _index = i
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End If
        End Sub
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            AddHandler EditValueChanged, Sub(s, a) ShowValue()
        End Sub
        Public Property SelectedIndex As Integer
            Get
                Return Properties.Items.GetItemIndexByValue(EditValue)
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value).Value, Nothing)
                DisplayValue(EditValue)
            End Set
        End Property
        Protected Overrides Sub ApplyProperties()
            Editor.BackColor = If(Properties.Appearance.BackColor.IsEmpty, BackColor, Properties.Appearance.BackColor)
        End Sub
        ' A choice whose SelectedIndexChanged closes the form: Mono still touches the disposed button after the click.
        Private Class Choice
            Inherits RadioButton
            Protected Overrides Sub WndProc(ByRef m As Message)
                Try
                    MyBase.WndProc(m)
                Catch ex As ObjectDisposedException When IsDisposed
                End Try
            End Sub
        End Class
    End Class

    ''' <summary>A picture; EditValue is the Image.</summary>
    Public Class PictureEdit
        Inherits BaseEdit
        Public Sub New()
            MyBase.New(New PictureBox() With {.SizeMode = PictureBoxSizeMode.CenterImage}, New RepositoryItemPictureEdit())
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub
        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemPictureEdit)
            End Get
        End Property
        Public Property Image As Image
            Get
                Return TryCast(EditValue, Image)
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property
        Protected Overrides Function NormalizeValue(value As Object) As Object
            If TypeOf value Is Byte() Then
                Using ms As New IO.MemoryStream(CType(value, Byte()))
                    Return New Bitmap(Image.FromStream(ms))
                End Using
            End If
            Return value
        End Function
        Protected Overrides Sub DisplayValue(value As Object)
            CType(Editor, PictureBox).Image = TryCast(value, Image)
        End Sub
        Protected Overrides Sub ApplyProperties()
            CType(Editor, PictureBox).BorderStyle = If(Properties.BorderStyle = BorderStyles.NoBorder OrElse Properties.BorderStyle = BorderStyles.Default, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            If Not Properties.Appearance.BackColor.IsEmpty Then Editor.BackColor = Properties.Appearance.BackColor
        End Sub
    End Class

    ''' <summary>A track bar whose EditValue is its position.</summary>
    Public Class ZoomTrackBarControl
        Inherits BaseEdit
        Private _valueTip As ToolTip
        Public Sub New()
            ' This is a plain track bar with its ticks hidden; DevExpress's zoom track bar also
            ' draws zoom-out and zoom-in buttons at its ends, which this stub lacks.
            MyBase.New(New TrackBar() With {.TickStyle = TickStyle.None, .AutoSize = False}, New RepositoryItemZoomTrackBar())
            AddHandler Bar.ValueChanged, Sub(s, e)
                                             UserChanged(Bar.Value)
                                             ShowValueTip()
                                         End Sub
        End Sub
        Public Shadows ReadOnly Property Properties As RepositoryItemZoomTrackBar
            Get
                Return CType(MyBase.Properties, RepositoryItemZoomTrackBar)
            End Get
        End Property
        Private ReadOnly Property Bar As TrackBar
            Get
                Return CType(Editor, TrackBar)
            End Get
        End Property
        Public Property Value As Integer
            Get
                Return If(IsNumeric(EditValue), CInt(EditValue), 0)
            End Get
            Set(v As Integer)
                EditValue = v
            End Set
        End Property
        Private Sub ShowValueTip()
            If Updating OrElse Not Properties.ShowValueToolTip Then Return
            Dim e As New TrackBarValueToolTipEventArgs(Bar.Value.ToString())
            Properties.RaiseBeforeShowValueToolTip(Me, e)
            If _valueTip Is Nothing Then _valueTip = New ToolTip()
            _valueTip.Show(e.ShowArgs.ToolTip, Me, 0, -20, 1000)
        End Sub
        Protected Overrides Sub DisplayValue(value As Object)
            Dim n = If(value IsNot Nothing AndAlso IsNumeric(value), CInt(value), Bar.Minimum)
            Bar.Value = Math.Max(Bar.Minimum, Math.Min(Bar.Maximum, n))
        End Sub
        Protected Overrides Sub ApplyProperties()
            Dim p = Properties
            Updating = True
            Try
                Bar.Minimum = Math.Min(p.Minimum, p.Maximum) : Bar.Maximum = p.Maximum
                Bar.SmallChange = p.SmallChange : Bar.LargeChange = p.LargeChange
            Finally
                Updating = False
            End Try
        End Sub
    End Class

    ''' <summary>Editor of a rich-text cell; the grid passes the control that shows the document.</summary>
    Public Class RichTextEdit
        Inherits BaseEdit
        Public Sub New()
            ' In DevExpress this editor edits and formats rich text. Here it is an empty panel
            ' unless the caller passes the control to show, and nothing in it sets EditValue.
            Me.New(New Panel())
        End Sub
        Public Sub New(editor As Control)
            MyBase.New(editor, New RepositoryItemRichTextEdit())
        End Sub
    End Class

    ''' <summary>A scroll bar's range (read through reflection from the rich editor's view).</summary>
    Public Class ScrollBarBase
        Inherits VScrollBar
    End Class

End Namespace
