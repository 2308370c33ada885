' Stand-in for DevExpress.XtraEditors.Repository: the editors' settings objects (an editor's Properties,
' or a grid column's cell editor). They hold what the designers set; events are raised by the editor or
' grid that uses them through the public Raise* methods.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItem
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public Property Name As String
        Public Property AutoHeight As Boolean = True
        Public Property NullText As String = ""
        Public Property [ReadOnly] As Boolean
        Public Property BorderStyle As BorderStyles
        Public Property AccessibleName As String
        Public Property AccessibleDescription As String
        Public Property AccessibleRole As AccessibleRole
        Public Property AllowHtmlDraw As DefaultBoolean
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode
        ''' <summary>The editor control these settings belong to (Nothing for a grid column's editor).</summary>
        Public Property OwnerEdit As Control

        Public Event EditValueChanged As EventHandler
        Public Event Click As EventHandler
        Public Event CustomDisplayText As CustomDisplayTextEventHandler

        Public Sub RaiseEditValueChanged(sender As Object, e As EventArgs)
            RaiseEvent EditValueChanged(sender, e)
        End Sub
        Public Sub RaiseClick(sender As Object, e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub
        Public Sub RaiseCustomDisplayText(sender As Object, e As CustomDisplayTextEventArgs)
            RaiseEvent CustomDisplayText(sender, e)
        End Sub

        ''' <summary>Text shown for a value: the display format, then the CustomDisplayText handlers.</summary>
        Public Overridable Function GetDisplayText(value As Object) As String
            Dim text As String
            If value Is Nothing OrElse IsDBNull(value) Then
                text = NullText
            ElseIf Not String.IsNullOrEmpty(DisplayFormat.FormatString) AndAlso TypeOf value Is IFormattable Then
                text = If(DisplayFormat.FormatString.Contains("{"), String.Format(DisplayFormat.FormatString, value), CType(value, IFormattable).ToString(DisplayFormat.FormatString, Nothing))
            Else
                text = value.ToString()
            End If
            Dim e As New CustomDisplayTextEventArgs(value, text)
            RaiseEvent CustomDisplayText(Me, e)
            Return e.DisplayText
        End Function

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, so every setting takes effect as soon as
        ''' it is assigned, whereas DevExpress holds back updates between BeginInit and EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public ReadOnly Property Mask As New Mask.MaskProperties
        Public Property MaxLength As Integer
        Private _passwordChar As Char
        Public Property PasswordChar As Char
            Get
                Return _passwordChar
            End Get
            Set(value As Char)
                _passwordChar = value
                If OwnerEdit IsNot Nothing Then OwnerEdit.PerformLayout()
            End Set
        End Property
        Public Property AcceptsTab As Boolean
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
        Public Property ScrollBars As ScrollBars = ScrollBars.Vertical
        Public Property WordWrap As Boolean = True
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public ReadOnly Property AppearanceDropDown As New AppearanceObject
        Public Property TextEditStyle As TextEditStyles
        Public Event ButtonClick As ButtonPressedEventHandler
        Public Sub RaiseButtonClick(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
        Public Property PopupSizeable As Boolean = True
        Public Property ShowPopupShadow As Boolean = True
        Public Property PopupFormMinSize As Size
        Public Property PopupResizeMode As ResizeMode
        Public Property PopupBorderStyle As PopupBorderStyles
        Public Property CloseUpKey As Object
        Public Property AllowNullInput As DefaultBoolean
        Public Property DropDownRows As Integer = 7
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemPopupBase
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase
        Public Sub New()
            DisplayFormat.FormatString = "d" ' a date shows as a short date unless the designer sets a format
        End Sub
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
        Public ReadOnly Property VistaTimeProperties As New RepositoryItemTimeEdit
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property AppearanceDropDownHeader As New AppearanceObject
        Public ReadOnly Property Columns As New LookUpColumnInfoCollection
        Public Property DisplayMember As String = ""
        Public Property ValueMember As String = ""
        Public Property PopupWidth As Integer
        Public Property ShowFooter As Boolean = True
        Public Property ShowHeader As Boolean = True
        Public Property ShowLines As Boolean = True
        Public Property SortColumnIndex As Integer
        Public Event DataSourceChanged As EventHandler
        Private _dataSource As Object
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The rows of the data source, as DataRowView or plain objects.</summary>
        Public Function GetRows() As IList
            Dim src = _dataSource
            If TypeOf src Is DataTable Then Return CType(src, DataTable).DefaultView
            If TypeOf src Is DataSet AndAlso CType(src, DataSet).Tables.Count > 0 Then Return CType(src, DataSet).Tables(0).DefaultView
            If TypeOf src Is System.ComponentModel.IListSource Then Return CType(src, System.ComponentModel.IListSource).GetList()
            Return TryCast(src, IList)
        End Function

        ''' <summary>Value of a named field of one data source row.</summary>
        Public Shared Function FieldOf(row As Object, member As String) As Object
            If row Is Nothing Then Return Nothing
            If String.IsNullOrEmpty(member) Then Return row
            If TypeOf row Is DataRowView Then Return CType(row, DataRowView)(member)
            If TypeOf row Is DataRow Then Return CType(row, DataRow)(member)
            Dim p = System.ComponentModel.TypeDescriptor.GetProperties(row)(member)
            Return If(p Is Nothing, row, p.GetValue(row))
        End Function

        Private Shared Function SameKey(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse IsDBNull(a) OrElse b Is Nothing OrElse IsDBNull(b) Then Return False
            If Object.Equals(a, b) Then Return True
            If IsNumeric(a) AndAlso IsNumeric(b) Then Return CDec(a) = CDec(b)
            Return String.Equals(a.ToString(), b.ToString(), StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>The data source row whose value member equals the key (a DataRowView for tables).</summary>
        Public Function GetDataSourceRowByKeyValue(keyValue As Object) As Object
            Dim rows = GetRows()
            If rows Is Nothing Then Return Nothing
            For Each r In rows
                If SameKey(FieldOf(r, ValueMember), keyValue) Then Return r
            Next
            Return Nothing
        End Function

        Public Function GetDisplayValueByKeyValue(keyValue As Object) As Object
            Dim r = GetDataSourceRowByKeyValue(keyValue)
            Return If(r Is Nothing, Nothing, FieldOf(r, DisplayMember))
        End Function

        Public Overrides Function GetDisplayText(value As Object) As String
            Dim r = GetDataSourceRowByKeyValue(value)
            Return MyBase.GetDisplayText(If(r Is Nothing, value, FieldOf(r, DisplayMember)))
        End Function
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Items As New ComboBoxItemCollection
    End Class

    Public Class RepositoryItemCheckedComboBoxEdit
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Items As New CheckedListBoxItemCollection
        Public Property SelectAllItemCaption As String = "(Select All)"
        Public Property SelectAllItemVisible As Boolean = True
        Public Property SeparatorChar As Char = ","c
    End Class

    Public Class RepositoryItemPopupContainerEdit
        Inherits RepositoryItemPopupBase
        Public Property PopupControl As PopupContainerControl
        Public Property ShowPopupCloseButton As Boolean = True
    End Class

    Public Class RepositoryItemFontEdit
        Inherits RepositoryItemPopupBase
    End Class

    Public Class RepositoryItemMemoExEdit
        Inherits RepositoryItemPopupBase
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Public Property IsFloatValue As Boolean = True
        Public Property MinValue As Decimal
        Public Property MaxValue As Decimal
        Public Property Increment As Decimal = 1D
    End Class

    Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItemButtonEdit
        Public Property Caption As String = ""
        Public Property SingleClick As Boolean
        Public Property StartLinkOnClickingEmptySpace As Boolean = True
        Public Event OpenLink As OpenLinkEventHandler
        Public Sub RaiseOpenLink(sender As Object, e As OpenLinkEventArgs)
            RaiseEvent OpenLink(sender, e)
        End Sub
        Public Overrides Function GetDisplayText(value As Object) As String
            If Not String.IsNullOrEmpty(Caption) Then Return MyBase.GetDisplayText(Caption)
            Return MyBase.GetDisplayText(value)
        End Function
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Public Property Caption As String = ""
        Public Property CheckStyle As CheckStyles
        Public Property ImageIndexChecked As Integer = -1
        Public Property ImageIndexGrayed As Integer = -1
        Public Property ImageIndexUnchecked As Integer = -1
        Public Property Images As Object
        Public Property NullStyle As StyleIndeterminate
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property ValueGrayed As Object
        ''' <summary>
        ''' Returns a view info that is not tied to this item, so it sees none of these settings,
        ''' unlike DevExpress, where the view info is built for the repository item that creates it.
        ''' </summary>
        Public Function CreateViewInfo() As ViewInfo.CheckEditViewInfo
            Return New ViewInfo.CheckEditViewInfo()
        End Function
        Public Function CreatePainter() As Drawing.CheckEditPainter
            Return New Drawing.CheckEditPainter()
        End Function
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public ReadOnly Property Items As New RadioGroupItemCollection
        Public Property Columns As Integer
        Public Overrides Function GetDisplayText(value As Object) As String
            Dim i = Items.GetItemIndexByValue(value)
            Return MyBase.GetDisplayText(If(i < 0, value, Items(i).Description))
        End Function
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Public Property PictureAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property SizeMode As PictureBoxSizeMode
    End Class

    Public Class RichTextScrollbarOptions
        Public Property Visibility As Object
    End Class

    Public Class RepositoryItemRichTextEdit
        Inherits RepositoryItem
        Public Property DocumentFormat As Object
        Public ReadOnly Property OptionsVerticalScrollbar As New RichTextScrollbarOptions
        Public Property ShowCaretInReadOnly As Boolean = True
        ' HTML content shows as its text: a line break for each <br>, other tags dropped.
        Public Overrides Function GetDisplayText(value As Object) As String
            Dim shown = MyBase.GetDisplayText(value)
            If Convert.ToString(DocumentFormat) <> "Html" Then Return shown
            Return Net.WebUtility.HtmlDecode(Text.RegularExpressions.Regex.Replace(Text.RegularExpressions.Regex.Replace(shown, "<br\s*/?>", vbCrLf, Text.RegularExpressions.RegexOptions.IgnoreCase), "<[^>]*>", ""))
        End Function
    End Class

    Public Class RepositoryItemSparklineEdit
        Inherits RepositoryItem
        Public Property View As Object
        Public Property Padding As Padding
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
        Public Property StartColor As Color
        Public Property EndColor As Color
        Public Property ProgressViewStyle As ProgressViewStyle
        Public Property ShowTitle As Boolean
    End Class

    Public Enum ScrollThumbStyle
        Rectangle
        ArrowDownRight
        ArrowUpLeft
        FixedThumb
    End Enum

    Public Class TrackBarLabel
        Public Property Label As String
        Public Property Value As Integer
        Public Property Visible As Boolean = True
    End Class

    Public Class TrackBarLabelCollection
        Inherits System.Collections.ObjectModel.Collection(Of TrackBarLabel)
        Public Sub AddRange(labels As TrackBarLabel())
            For Each l In labels
                Add(l)
            Next
        End Sub
    End Class

    Public Class RepositoryItemTrackBar
        Inherits RepositoryItem
        Public ReadOnly Property LabelAppearance As New AppearanceObject
        Public ReadOnly Property Labels As New TrackBarLabelCollection
        Public Property AutoSize As Boolean = True
        Public Property DistanceFromTickToLabel As Integer
        Public Property Minimum As Integer
        Public Property Maximum As Integer = 10
        Public Property Middle As Integer = 5
        Public Property SmallChange As Integer = 1
        Public Property LargeChange As Integer = 5
        Public Property TickFrequency As Integer = 1
        Public Property AllowUseMiddleValue As Boolean
        Public Property ShowLabels As Boolean
        Public Property ShowLabelsForHiddenTicks As Boolean
        Public Property ShowValueToolTip As Boolean
        Public Property ScrollThumbStyle As ScrollThumbStyle
        Public Event BeforeShowValueToolTip As TrackBarValueToolTipEventHandler
        Public Sub RaiseBeforeShowValueToolTip(sender As Object, e As TrackBarValueToolTipEventArgs)
            RaiseEvent BeforeShowValueToolTip(sender, e)
        End Sub
        Public Overrides Function GetDisplayText(value As Object) As String
            For Each l In Labels
                If value IsNot Nothing AndAlso IsNumeric(value) AndAlso l.Value = CInt(value) Then Return MyBase.GetDisplayText(l.Label)
            Next
            Return MyBase.GetDisplayText(value)
        End Function
    End Class

    Public Class RepositoryItemZoomTrackBar
        Inherits RepositoryItemTrackBar
    End Class

End Namespace

Namespace DevExpress.XtraEditors
    Public Class TrackBarToolTipShowArgs
        Public Property ToolTip As String
    End Class
    Public Class TrackBarValueToolTipEventArgs
        Inherits EventArgs
        Public Sub New(toolTip As String)
            ShowArgs.ToolTip = toolTip
        End Sub
        Public ReadOnly Property ShowArgs As New TrackBarToolTipShowArgs
    End Class
    Public Delegate Sub TrackBarValueToolTipEventHandler(sender As Object, e As TrackBarValueToolTipEventArgs)
End Namespace
