' Stand-in for DevExpress.XtraGrid.Views.Grid: the GridView shown in a DataGridView (group rows, group and
' total footers, a new-item row, repository items as cell kinds) and the events it raises from the user's actions.
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>Appearance sets of a view (designer-set; the views read Row, HeaderPanel, FocusedRow, GroupRow, Empty, ViewCaption, FooterPanel).</summary>
    Public Class ViewAppearances
        ''' <summary>
        ''' Within this view only Row, HeaderPanel, FocusedRow, GroupRow, Empty, ViewCaption,
        ''' FooterPanel, EvenRow, OddRow and GroupFooter are read, and only for their colours or
        ''' font. The rest, such as FocusedCell, SelectedRow, GroupPanel, HorzLine, Preview and
        ''' FilterPanel, change nothing here. DevExpress draws each of these parts with its own
        ''' appearance.
        ''' </summary>
        Public ReadOnly Property Empty As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property EvenRow As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property OddRow As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property FocusedCell As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property FocusedRow As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property FooterPanel As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property GroupFooter As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property GroupPanel As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property GroupRow As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property HeaderPanel As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property HideSelectionRow As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property HorzLine As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Row As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property RowSeparator As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property SelectedRow As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property ViewCaption As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property FilterPanel As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Lines As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Preview As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Card As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property FieldCaption As New DevExpress.Utils.AppearanceObject()
    End Class

    ''' <summary>The view option groups (OptionsView, OptionsBehavior, ...): plain properties; the views act on the ones named in comments.</summary>
    Public Class ViewOptionSet
        ''' <summary>
        ''' In DevExpress each of these options changes the view, and setting one updates it at
        ''' once. This view reads only ShowIndicator, ShowColumnHeaders, ShowFooter,
        ''' ShowViewCaption, RowAutoHeight, ColumnAutoWidth, NewItemRowPosition, GroupFooterShowMode
        ''' and EnableAppearanceEvenRow/OddRow from OptionsView, and AllowAddRows,
        ''' AutoExpandAllGroups, ReadOnly and Editable from OptionsBehavior. Of these, only
        ''' NewItemRowPosition rebuilds the view when set; the others take effect at the next
        ''' rebuild. Options such as ShowGroupPanel, AllowSort, AllowFilter and the find and print
        ''' settings are only stored.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowIndicator As Boolean = True            ' row header column
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowFooter As Boolean                      ' total footer row
        Public Property ShowViewCaption As Boolean                 ' caption label above the grid
        Public Property RowAutoHeight As Boolean
        Public Property ColumnAutoWidth As Boolean = True
        Private _newItemRowPosition As DevExpress.XtraGrid.Views.Grid.NewItemRowPosition
        Friend Changed As Action                                   ' the view shows the new-item row again
        Public Property NewItemRowPosition As DevExpress.XtraGrid.Views.Grid.NewItemRowPosition
            Get
                Return _newItemRowPosition
            End Get
            Set(value As DevExpress.XtraGrid.Views.Grid.NewItemRowPosition)
                _newItemRowPosition = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property
        Public Property GroupFooterShowMode As DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Public Property ShowFilterPanelMode As ShowFilterPanelMode
        Public Property ShowHorizontalLines As Object
        Public Property ShowVerticalLines As Object
        Public Property ShowPreviewRowLines As Object
        Public Property ShowDetailButtons As Boolean = True
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property HeaderFilterButtonShowMode As Object
        Public Property AllowHotTrackFields As Boolean
        Public Property AnimationType As GridAnimationType
        Public Property CardArrangeRule As Object
        Public Property ShowCardCaption As Boolean = True
        Public Property ViewMode As Object
        Public Property AllowAddRows As Object                     ' the view adds the new-item row's row itself unless DefaultBoolean.False
        Public Property AllowDeleteRows As Object
        Public Property AllowFixedGroups As Object
        Public Property AutoExpandAllGroups As Boolean             ' groups start expanded
        Public Property [ReadOnly] As Boolean                      ' no cell editing
        Public Property Editable As Boolean = True
        Public Property SummariesIgnoreNullValues As Boolean
        Public Property AutoFocusCardOnScrolling As Boolean
        Public Property ScrollVisibility As ScrollVisibility
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowQuickHideColumns As Boolean = True
        Public Property AllowSort As Boolean = True
        Public Property UseAdvancedRuntimeCustomization As Boolean
        Public Property AllowFindPanel As Boolean = True
        Public Property FindDelay As Integer = 1000
        Public Property ShowFindButton As Boolean = True
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceFocusedRow As Boolean = True
        Public Property EnableAppearanceHideSelection As Boolean = True
        Public Property UseIndicatorForSelection As Boolean = True
        Public Property EnableColumnMenu As Boolean = True
        Public Property ExpandAllDetails As Boolean
        Public Property PrintHeader As Boolean = True
        Public Property PrintHorzLines As Boolean = True
        Public Property PrintVertLines As Boolean = True
        Public Property UsePrintStyles As Boolean
        Public Property AllowColumnMRUFilterList As Boolean = True
        Public Property AllowFilterEditor As Boolean = True
        Public Property AllowFilterIncrementalSearch As Boolean = True
        Public Property AllowMRUFilterList As Boolean = True
        Public Property AllowMultiSelectInCheckedFilterPopup As Boolean = True
        Public Property ShowAllTableValuesInCheckedFilterPopup As Boolean = True
        Public Property ShowCustomizeButton As Boolean = True
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum NewItemRowPosition
        None
        Top
        Bottom
    End Enum

    Public Enum GroupFooterShowMode
        Hidden
        VisibleIfExpanded
        VisibleAlways
    End Enum

    Public Enum DrawFocusRectStyle
        None
        CellFocus
        RowFocus
        RowFullFocus
    End Enum

    Public Class CustomRowCellEditEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, cellValue As Object, item As DevExpress.XtraEditors.Repository.RepositoryItem)
            Me.RowHandle = rowHandle : Me.Column = column : Me.CellValue = cellValue : RepositoryItem = item
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
        Public Property RepositoryItem As DevExpress.XtraEditors.Repository.RepositoryItem
    End Class

    Public Class FooterCellCustomDrawEventArgs
        Inherits EventArgs
        Public Sub New(cache As DevExpress.Utils.Drawing.GraphicsCache, graphics As Graphics, info As DevExpress.XtraGrid.Drawing.FooterCellInfoArgs, appearance As DevExpress.Utils.AppearanceObject, rowHandle As Integer)
            Me.Cache = cache : Me.Graphics = graphics : Me.Info = info : Me.Appearance = appearance : Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property Cache As DevExpress.Utils.Drawing.GraphicsCache
        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property Info As DevExpress.XtraGrid.Drawing.FooterCellInfoArgs
        Public ReadOnly Property Appearance As DevExpress.Utils.AppearanceObject
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Bounds As Rectangle
            Get
                Return Info.Bounds
            End Get
        End Property
        Public ReadOnly Property Column As GridColumn
            Get
                Return Info.Column
            End Get
        End Property
        Public Property Handled As Boolean
    End Class

    Public Class ColumnHeaderCustomDrawEventArgs
        Inherits EventArgs
        Public Sub New(graphics As Graphics, info As DevExpress.XtraGrid.Drawing.GridColumnInfoArgs)
            Me.Graphics = graphics : Me.Info = info
        End Sub
        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property Info As DevExpress.XtraGrid.Drawing.GridColumnInfoArgs
        Public ReadOnly Property Painter As New DevExpress.XtraGrid.Drawing.HeaderPainter()
        Public ReadOnly Property Column As GridColumn
            Get
                Return Info.Column
            End Get
        End Property
        Public ReadOnly Property Bounds As Rectangle
            Get
                Return Info.Bounds
            End Get
        End Property
        Public Property Handled As Boolean
    End Class

    Public Class InitNewRowEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property RowHandle As Integer
    End Class

    Public Class RowCellClickEventArgs
        Inherits MouseEventArgs
        Public Sub New(e As MouseEventArgs, rowHandle As Integer, column As GridColumn)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle : Me.Column = column
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
    End Class

    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, appearance As DevExpress.Utils.AppearanceObject)
            Me.RowHandle = rowHandle : Me.Column = column : Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Appearance As DevExpress.Utils.AppearanceObject
    End Class

    ''' <summary>A table view: shows the bound rows in a DataGridView and raises its events from the user's actions.</summary>
    Public Class GridView
        Inherits ColumnView

        Private WithEvents _dgv As New GridDataGridView()
        Private _sync As Integer
        Private _inCellChange As Boolean
        Private _syncPending As Boolean
        Private _cols As New List(Of GridColumn)

        Public ReadOnly Property Appearance As New ViewAppearances()
        Public ReadOnly Property AppearancePrint As New ViewAppearances()
        ''' <summary>
        ''' Every option group here is the same ViewOptionSet class, so each group carries all the
        ''' options. In DevExpress OptionsView, OptionsBehavior, OptionsFind and the rest are
        ''' separate classes, each with its own members.
        ''' </summary>
        Public ReadOnly Property OptionsView As New ViewOptionSet()
        Public ReadOnly Property OptionsBehavior As New ViewOptionSet()
        Public ReadOnly Property OptionsCustomization As New ViewOptionSet()
        Public ReadOnly Property OptionsFind As New ViewOptionSet()
        Public ReadOnly Property OptionsPrint As New ViewOptionSet()
        Public ReadOnly Property OptionsSelection As New ViewOptionSet()
        Public ReadOnly Property OptionsMenu As New ViewOptionSet()
        Public ReadOnly Property OptionsFilter As New ViewOptionSet()
        Public Property GroupFormat As String = "{0}: [#image]{1} {2}"

        Public Sub New()
            OptionsView.Changed = Sub() If _dgv.IsHandleCreated Then LayoutChanged() Else Rebuild()
        End Sub
        ''' <summary>
        ''' Of these sizes, only GroupRowHeight and ColumnPanelRowHeight are used when the rows are
        ''' built. RowSeparatorHeight, FooterPanelHeight, FixedLineWidth, LevelIndent, RowHeight and
        ''' FocusRectStyle are only stored, and group indents are a fixed 16 pixels per level.
        ''' DevExpress lays out and draws the view by these values.
        ''' </summary>
        Public Property GroupRowHeight As Integer
        Public Property RowSeparatorHeight As Integer
        Public Property ColumnPanelRowHeight As Integer = -1
        Public Property FooterPanelHeight As Integer
        Public Property FixedLineWidth As Integer
        Public Property LevelIndent As Integer = -1
        Public Property RowHeight As Integer = -1
        Public Property FocusRectStyle As DrawFocusRectStyle

        Public Event CustomDrawCell As EventHandler(Of RowCellCustomDrawEventArgs)
        Public Event CustomDrawColumnHeader As EventHandler(Of ColumnHeaderCustomDrawEventArgs)
        Public Event CustomDrawFooterCell As EventHandler(Of FooterCellCustomDrawEventArgs)
        Public Event CustomDrawRowFooterCell As EventHandler(Of FooterCellCustomDrawEventArgs)
        Public Event CustomRowCellEdit As EventHandler(Of CustomRowCellEditEventArgs)
        Public Event CustomRowCellEditForEditing As EventHandler(Of CustomRowCellEditEventArgs)
        Public Event InitNewRow As EventHandler(Of InitNewRowEventArgs)
        Public Event RowCellClick As EventHandler(Of RowCellClickEventArgs)
        Public Event RowCellStyle As EventHandler(Of RowCellStyleEventArgs)
        Public Event ShowingEditor As CancelEventHandler
        Public Event ShownEditor As EventHandler
        Public Event MouseMove As MouseEventHandler

        Friend Class GridDataGridView
            Inherits DataGridView
            Public Sub New()
                DoubleBuffered = True
                AllowUserToAddRows = False : AllowUserToDeleteRows = False : AllowUserToResizeRows = False
                AllowUserToOrderColumns = False
                SelectionMode = DataGridViewSelectionMode.CellSelect : MultiSelect = False
                EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
                BackgroundColor = SystemColors.Window : BorderStyle = BorderStyle.None
                ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            End Sub
        End Class

        ' A date editor's cell: shows the text cell's display text and edits with a drop-down date picker.
        Friend Class DateCell
            Inherits DataGridViewTextBoxCell
            Public Overrides ReadOnly Property EditType As Type
                Get
                    Return GetType(DateEditingControl)
                End Get
            End Property
            ' The picker takes the cell's text and fills the cell (Mono's text cell would put its own text box in).
            Public Overrides Sub InitializeEditingControl(rowIndex As Integer, initialFormattedValue As Object, style As DataGridViewCellStyle)
                CType(DataGridView.EditingControl, DateEditingControl).EditingControlFormattedValue = initialFormattedValue
            End Sub
            Public Overrides Sub PositionEditingControl(setLocation As Boolean, setSize As Boolean, cellBounds As Rectangle, cellClip As Rectangle, style As DataGridViewCellStyle,
                                                        singleVerticalBorderAdded As Boolean, singleHorizontalBorderAdded As Boolean, isFirstDisplayedColumn As Boolean, isFirstDisplayedRow As Boolean)
                DataGridView.EditingControl.Bounds = cellBounds
            End Sub
            ' The picked text as it is, which the view turns into the column's type ("" into no date): Mono's own parse
            ' reads "" as 1/1/0001 in a cell that holds a date.
            Public Overrides Function ParseFormattedValue(formattedValue As Object, style As DataGridViewCellStyle, formattedValueTypeConverter As TypeConverter, valueTypeConverter As TypeConverter) As Object
                Return formattedValue
            End Function
        End Class

        ' A date cell's editor: a picker with the date editor's calendar. Its value is the short date text ("" when
        ' empty, as Delete leaves it); a day or Today picked, or a date keyed in, is the cell's value at once.
        Friend Class DateEditingControl
            Inherits DateTimePicker
            Implements IDataGridViewEditingControl
            Private _setting As Boolean
            Public Sub New()
                Format = DateTimePickerFormat.Custom
                Dim calendar = DevExpress.XtraEditors.DateEdit.DropDownCalendar(Me)
                AddHandler calendar.DateSelected, Sub(s, e) Pick(e.Start.ToShortDateString())
                AddHandler ValueChanged, Sub(s, e) If Not _setting AndAlso Not calendar.Visible Then Pick(Value.ToShortDateString()) ' not the month scrolled to
                AddHandler KeyDown, Sub(s, e) If e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back Then Pick("")
            End Sub
            Private Sub Pick(text As String)
                EditingControlFormattedValue = text
                EditingControlValueChanged = True
                EditingControlDataGridView.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End Sub
            Public Property EditingControlFormattedValue As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
                Get
                    Return If(CustomFormat = " ", "", Value.ToShortDateString())
                End Get
                Set(v As Object)
                    _setting = True
                    If IsDate(v) Then Value = CDate(v)
                    CustomFormat = If(IsDate(v), Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern, " ")
                    _setting = False
                End Set
            End Property
            Public Function GetEditingControlFormattedValue(context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
                Return EditingControlFormattedValue
            End Function
            Public Property EditingControlDataGridView As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
            Public Property EditingControlRowIndex As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
            Public Property EditingControlValueChanged As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
            Public ReadOnly Property EditingPanelCursor As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
            Public ReadOnly Property RepositionEditingControlOnValueChange As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
            Public Sub ApplyCellStyleToEditingControl(style As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
                Font = style.Font
            End Sub
            Public Function EditingControlWantsInputKey(keyData As Keys, dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
                Return Not dataGridViewWantsInputKey
            End Function
            Public Sub PrepareEditingControlForEdit(selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
            End Sub
        End Class

        Friend Overrides ReadOnly Property HostControl As Control
            Get
                Return _dgv
            End Get
        End Property

        Protected Overrides ReadOnly Property AutoExpandGroups As Boolean
            Get
                Return OptionsBehavior.AutoExpandAllGroups
            End Get
        End Property

        Protected Overrides ReadOnly Property ShowGroupFooter(expanded As Boolean) As Boolean
            Get
                If Not GroupSummary.Any(Function(s) s.ShowInGroupColumnFooter IsNot Nothing) Then Return False
                Return OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways OrElse
                    (OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleIfExpanded AndAlso expanded)
            End Get
        End Property

        Protected Overrides ReadOnly Property NewItemRowOnTop As Boolean
            Get
                ' Top and Bottom both give True, so a Bottom setting is treated the same as Top.
                ' DevExpress shows the new-item row below the data rows when the position is
                ' Bottom.
                Return OptionsView.NewItemRowPosition <> NewItemRowPosition.None
            End Get
        End Property

        Protected Overrides ReadOnly Property ShowFooterRow As Boolean
            Get
                Return OptionsView.ShowFooter
            End Get
        End Property

        Public Property FocusedColumn As GridColumn
            Get
                Return If(_dgv.CurrentCell Is Nothing, Nothing, TryCast(_dgv.Columns(_dgv.CurrentCell.ColumnIndex).Tag, GridColumn))
            End Get
            Set(value As GridColumn)
                ' When no cell is current, or moving the current cell throws
                ' InvalidOperationException, the focused column stays as it was. DevExpress
                ' records the focused column even without a focused cell.
                Dim i = _cols.IndexOf(value)
                If i >= 0 AndAlso _dgv.CurrentCell IsNot Nothing Then
                    Try
                        _dgv.CurrentCell = _dgv.Rows(_dgv.CurrentCell.RowIndex).Cells(i)
                    Catch ex As InvalidOperationException
                    End Try
                End If
            End Set
        End Property

        Public Property TopRowIndex As Integer
            Get
                Return Math.Max(0, _dgv.FirstDisplayedScrollingRowIndex)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < _dgv.Rows.Count Then _dgv.FirstDisplayedScrollingRowIndex = value
            End Set
        End Property

        Public ReadOnly Property GroupedColumns As List(Of GridColumn)
            Get
                ' This returns the view's list of grouping columns as a plain List. DevExpress
                ' returns a read-only column collection, so changing this list changes the
                ' grouping state directly.
                Return GroupColumns
            End Get
        End Property

        Public Overrides ReadOnly Property ActiveEditor As Object
            Get
                Dim c = _dgv.CurrentCell
                If _richEdit IsNot Nothing Then Return _richEdit
                If c Is Nothing OrElse Not _dgv.IsCurrentCellInEditMode Then Return Nothing
                Return New EditorValue(If(TypeOf c Is DataGridViewComboBoxCell OrElse TypeOf c Is DataGridViewCheckBoxCell, c.EditedFormattedValue, If(_dgv.EditingControl IsNot Nothing, CObj(_dgv.EditingControl.Text), c.Value)))
            End Get
        End Property

        Public Sub Focus()
            _dgv.Focus()
        End Sub

        Public Function IsNewItemRow(rowHandle As Integer) As Boolean
            Return rowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle
        End Function

        ' Adds a row to the bound table, focuses it and raises InitNewRow.
        Public Sub AddNewRow()
            If List Is Nothing Then Return
            ' The new row goes straight into the DataTable's Rows, committed at once, and the
            ' row's position among the displayed rows becomes the handle passed to InitNewRow.
            ' DevExpress adds a pending new row through the data source. That row is committed
            ' only when the edit ends or focus leaves it, and it can be cancelled until then.
            Dim row = List.Table.NewRow()
            Busy += 1
            Try
                List.Table.Rows.Add(row)
            Finally
                Busy -= 1
            End Try
            Rebuild()
            Dim h = Enumerable.Range(0, Rows.Count).FirstOrDefault(Function(i) List(Rows(i)).Row Is row)
            SetFocus(h, False)
            RaiseInitNewRow(h)
        End Sub

        Private Sub RaiseInitNewRow(h As Integer)
            RaiseEvent InitNewRow(Me, New InitNewRowEventArgs(h))
        End Sub

        Public Sub DeleteSelectedRows()
            ' Only the focused row is deleted, and nothing happens when the focused handle has no
            ' DataRow, such as a group row. DevExpress deletes every selected row when multiple
            ' selection is on.
            Dim row = GetDataRow(FocusedRowHandle)
            If row Is Nothing Then Return
            Busy += 1
            Try
                row.Delete()
            Finally
                Busy -= 1
            End Try
            Rebuild()
        End Sub

        Public Overrides Function PostEditor() As Boolean
            Return Not _dgv.IsCurrentCellInEditMode OrElse _dgv.EndEdit()
        End Function

        Public Overrides Function CalcHitInfo(pt As Point) As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
            Dim hi As New DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo()
            Dim t = _dgv.HitTest(pt.X, pt.Y)
            If t.ColumnIndex >= 0 AndAlso t.ColumnIndex < _cols.Count Then hi.Column = _cols(t.ColumnIndex)
            hi.InColumnPanel = t.Type = DataGridViewHitTestType.ColumnHeader
            If t.RowIndex >= 0 Then
                Dim d = InfoOf(t.RowIndex)
                hi.RowHandle = d.Handle
                hi.InRow = True
                hi.InRowCell = t.Type = DataGridViewHitTestType.Cell AndAlso d.Kind = 0
            End If
            Return hi
        End Function

        ' ---- building the DataGridView ----

        Friend Overrides Sub ApplyLook()
            If GridControl Is Nothing Then Return
            GridControl.ShowCaption(ViewCaption, OptionsView.ShowViewCaption, If(Appearance.ViewCaption.FontSet, Appearance.ViewCaption.Font, Nothing), Appearance.ViewCaption.ForeColor)
        End Sub

        Private Function InfoOf(rowIndex As Integer) As RowInfo
            Return DirectCast(_dgv.Rows(rowIndex).Tag, RowInfo)
        End Function

        Friend Overrides Function EditorFor(h As Integer, col As GridColumn) As Object
            Dim e As New CustomRowCellEditEventArgs(h, col, GetRowCellValue(h, col), col.ColumnEdit)
            RaiseEvent CustomRowCellEdit(Me, e)
            ' Both events are raised together, with the same arguments, every time a cell's editor
            ' is looked up, including while cells are built and clicked. DevExpress raises
            ' CustomRowCellEditForEditing only when an in-place editor is about to open. A handler
            ' that sets RepositoryItem in either event therefore changes how the cell is shown
            ' here.
            RaiseEvent CustomRowCellEditForEditing(Me, e)
            Return e.RepositoryItem
        End Function

        ' A cell's editor, asked for after those of the row's other cells: rows may share one editor whose buttons the
        ' program sets for each row as it is asked, so clicks and painting read them as set for this row.
        Private Function RowEditorFor(h As Integer, col As GridColumn) As Object
            For Each c In _cols.Where(Function(x) x IsNot col)
                EditorFor(h, c)
            Next
            Return EditorFor(h, col)
        End Function

        Private Shared Function KindOf(item As Object) As String
            Return If(item Is Nothing, "", item.GetType().Name.Replace("RepositoryItem", ""))
        End Function

        Private Function MakeCell(d As RowInfo, col As GridColumn) As DataGridViewCell
            If d.Kind <> 0 Then Return New DataGridViewTextBoxCell() With {.Value = If(d.Kind = 4, "", Nothing)}
            Dim item As Object = EditorFor(d.Handle, col)
            Dim v = GetRowCellValue(d.Handle, col)
            Dim cell As DataGridViewCell
            Select Case KindOf(item)
                Case "CheckEdit"
                    cell = New DataGridViewCheckBoxCell()
                    v = Not (v Is Nothing OrElse IsDBNull(v)) AndAlso (If(IsNumeric(v), CDbl(v) <> 0, String.Equals(Convert.ToString(v), "True", StringComparison.OrdinalIgnoreCase)))
                Case "LookUpEdit", "TrackBar"
                    Dim combo As New DataGridViewComboBoxCell() With {.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing, .FlatStyle = FlatStyle.Flat}
                    Dim t As DataTable = If(KindOf(item) = "TrackBar", Nothing, LookupTable(item.DataSource))
                    If t IsNot Nothing AndAlso t.Columns.Contains(If(CStr(item.ValueMember), "")) Then
                        combo.DataSource = t : combo.DisplayMember = item.DisplayMember : combo.ValueMember = item.ValueMember
                        If Not (v Is Nothing OrElse IsDBNull(v)) Then v = ConvertTo(v, t.Columns(CStr(item.ValueMember)).DataType)
                    ElseIf KindOf(item) = "TrackBar" Then
                        Dim lo = 0, hi = 10
                        Try
                            lo = CInt(item.Minimum) : hi = CInt(item.Maximum)
                        Catch ex As Exception
                        End Try
                        Dim tp = If(v Is Nothing OrElse IsDBNull(v), GetType(Integer), v.GetType())
                        For i = lo To hi
                            combo.Items.Add(Convert.ChangeType(i, tp))
                        Next
                        If v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso Not combo.Items.Contains(v) Then combo.Items.Add(v)
                    Else
                        cell = New DataGridViewTextBoxCell()
                        Exit Select
                    End If
                    cell = combo
                Case "RadioGroup"
                    Dim t As New DataTable, vt = If(item.Items.Count > 0 AndAlso item.Items(0).Value IsNot Nothing, item.Items(0).Value.GetType(), GetType(String))
                    t.Columns.Add("Value", vt) : t.Columns.Add("Description")
                    For Each i In item.Items : t.Rows.Add(i.Value, i.Description) : Next
                    cell = New DataGridViewComboBoxCell() With {.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing, .FlatStyle = FlatStyle.Flat, .DataSource = t, .DisplayMember = "Description", .ValueMember = "Value"}
                    v = ConvertTo(v, vt)
                Case "DateEdit"
                    cell = New DateCell()
                Case "HyperLinkEdit"
                    cell = New DataGridViewLinkCell() With {.TrackVisitedState = False}
                Case "PictureEdit"
                    cell = New DataGridViewImageCell() With {.ImageLayout = DataGridViewImageCellLayout.Zoom}
                    cell.Style.NullValue = Nothing
                    If TypeOf v Is Byte() Then v = Image.FromStream(New IO.MemoryStream(DirectCast(v, Byte())))
                    If Not TypeOf v Is Image Then v = Nothing
                Case "MemoEdit", "MemoExEdit", "RichTextEdit"
                    cell = New DataGridViewTextBoxCell()
                    cell.Style.WrapMode = DataGridViewTriState.True
                Case Else
                    cell = New DataGridViewTextBoxCell()
            End Select
            cell.Tag = item
            cell.Value = v
            cell.ReadOnly = Not col.IsEditable OrElse (item IsNot Nothing AndAlso item.ReadOnly)
            Return cell
        End Function

        Protected Overrides Sub RebuildUI()
            _sync += 1
            Try
                _dgv.Rows.Clear()
                _dgv.Columns.Clear()
                _cols = VisibleColumnList
                _dgv.RowHeadersVisible = OptionsView.ShowIndicator
                _dgv.ColumnHeadersVisible = OptionsView.ShowColumnHeaders
                _dgv.ColumnHeadersHeightSizeMode = If(ColumnPanelRowHeight > 0, DataGridViewColumnHeadersHeightSizeMode.DisableResizing, DataGridViewColumnHeadersHeightSizeMode.AutoSize)
                If ColumnPanelRowHeight > 0 Then _dgv.ColumnHeadersHeight = ColumnPanelRowHeight
                If Appearance.HeaderPanel.FontSet Then _dgv.ColumnHeadersDefaultCellStyle.Font = Appearance.HeaderPanel.Font
                If Appearance.Row.FontSet Then _dgv.DefaultCellStyle.Font = Appearance.Row.Font
                If Appearance.Empty.BackColor <> Color.Empty Then _dgv.BackgroundColor = Appearance.Empty.BackColor
                _dgv.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True
                For Each c In _cols
                    Dim dc As New DataGridViewColumn(New DataGridViewTextBoxCell()) With {
                        .HeaderText = If(c.OptionsColumn.ShowCaption, c.Caption, ""), .Name = c.Name, .Tag = c,
                        .SortMode = DataGridViewColumnSortMode.NotSortable, .MinimumWidth = Math.Max(2, c.MinWidth),
                        .Width = Math.Max(Math.Max(2, c.MinWidth), c.Width)}
                    If OptionsView.ColumnAutoWidth AndAlso Not c.OptionsColumn.FixedWidth Then dc.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill : dc.FillWeight = Math.Max(1, c.Width)
                    _dgv.Columns.Add(dc)
                Next
                If _cols.Count = 0 Then Return
                Dim list As New List(Of DataGridViewRow)
                For Each d In Display
                    Dim r As New DataGridViewRow() With {.Tag = d}
                    For i = 0 To _cols.Count - 1
                        r.Cells.Add(MakeCell(d, _cols(i)))
                    Next
                    If d.Kind >= 1 AndAlso d.Kind <= 3 Then r.ReadOnly = True
                    If d.Kind = 1 AndAlso GroupRowHeight > 0 Then r.Height = GroupRowHeight
                    list.Add(r)
                Next
                _dgv.Rows.AddRange(list.ToArray())
            Finally
                _sync -= 1
            End Try
            SyncFocusUI()
            ApplyLook()
            FitRowHeights()
        End Sub

        ' With RowAutoHeight each data row is as high as its cells' text wrapped in their widths (Mono's own row
        ' sizing measures one line).
        Private Sub FitRowHeights() Handles _dgv.ColumnWidthChanged
            If Not OptionsView.RowAutoHeight OrElse _sync > 0 Then Return
            For Each r As DataGridViewRow In _dgv.Rows
                If InfoOf(r.Index).Kind <> 0 Then Continue For
                r.Height = r.Cells.Cast(Of DataGridViewCell).Where(Function(c) TypeOf c Is DataGridViewTextBoxCell).Select(Function(c) TextRenderer.MeasureText(Convert.ToString(c.FormattedValue), If(c.InheritedStyle.Font, _dgv.Font),
                           New Size(Math.Max(1, c.OwningColumn.Width - 4), 0), TextFormatFlags.WordBreak).Height + 6).Concat({_dgv.RowTemplate.Height}).Max()
            Next
        End Sub

        ' A rich-text cell clicked shows its document in a read-only rich editor over the cell, the ActiveEditor (its
        ' links follow a plain click) until the current cell changes or the grid scrolls.
        Private _richEdit As DevExpress.XtraEditors.RichTextEdit
        Private Sub ShowRichEditor(rowIndex As Integer, colIndex As Integer)
            CloseRichEditor()
            Dim cell = _dgv.Rows(rowIndex).Cells(colIndex), box As New DevExpress.XtraRichEdit.RichEditControl() With {.ReadOnly = True, .ScrollBars = RichTextBoxScrollBars.None, .BackColor = cell.InheritedStyle.BackColor}
            box.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
            box.Options.Hyperlinks.ModifierKeys = Keys.None
            If Convert.ToString(CObj(cell.Tag).DocumentFormat) = "Html" Then box.HtmlText = Convert.ToString(cell.Value) Else box.RtfText = Convert.ToString(cell.Value)
            box.ShowZoom(If(cell.InheritedStyle.Font, _dgv.Font).SizeInPoints / 10) ' the document's 10pt shown in the cell's font size
            _richEdit = New DevExpress.XtraEditors.RichTextEdit(box) With {.Bounds = _dgv.GetCellDisplayRectangle(colIndex, rowIndex, False)}
            _dgv.Controls.Add(_richEdit)
            RaiseEvent ShownEditor(Me, EventArgs.Empty)
        End Sub
        Private Sub CloseRichEditor() Handles _dgv.CurrentCellChanged, _dgv.Scroll
            If _richEdit Is Nothing Then Return
            _richEdit.Dispose()
            _richEdit = Nothing
        End Sub

        Friend Overrides Sub RefreshRowUI(rowHandle As Integer)
            Dim i = DisplayIndexOf(rowHandle)
            If i < 0 OrElse i >= _dgv.Rows.Count OrElse _cols.Count = 0 Then Return
            _sync += 1
            Try
                Dim d = InfoOf(i)
                For c = 0 To _cols.Count - 1
                    Dim cell = _dgv.Rows(i).Cells(c)
                    If _dgv.IsCurrentCellInEditMode AndAlso cell Is _dgv.CurrentCell Then Continue For
                    Dim fresh = MakeCell(d, _cols(c))
                    If fresh.GetType() Is cell.GetType() AndAlso fresh.Tag Is cell.Tag Then
                        If Not Equals(cell.Value, fresh.Value) Then cell.Value = fresh.Value
                        cell.ReadOnly = fresh.ReadOnly
                    ElseIf cell IsNot _dgv.CurrentCell Then
                        _dgv.Rows(i).Cells(c) = fresh
                    End If
                Next
            Finally
                _sync -= 1
            End Try
            _dgv.InvalidateRow(i)
            If ShowFooterRow OrElse GroupSummary.Count > 0 Then _dgv.Invalidate()
        End Sub

        Protected Overrides Sub SyncFocusUI()
            If _inCellChange AndAlso _dgv.IsHandleCreated Then
                _syncPending = True ' done once the grid's own cell change is over (a message box may open meanwhile)
                Return
            End If
            Dim i = DisplayIndexOf(FocusedRowHandle)
            If i < 0 OrElse i >= _dgv.Rows.Count OrElse _cols.Count = 0 Then Return
            If _dgv.CurrentCell IsNot Nothing AndAlso _dgv.CurrentCell.RowIndex = i Then Return
            _sync += 1
            Try
                Dim c = If(_dgv.CurrentCell Is Nothing, 0, _dgv.CurrentCell.ColumnIndex)
                _dgv.CurrentCell = _dgv.Rows(i).Cells(Math.Min(c, _cols.Count - 1))
            Catch ex As InvalidOperationException
            Finally
                _sync -= 1
            End Try
            _dgv.Invalidate()
        End Sub

        ' ---- user actions ----

        Private Sub Dgv_CurrentCellChanged(sender As Object, e As EventArgs) Handles _dgv.CurrentCellChanged
            If _sync > 0 OrElse _dgv.CurrentCell Is Nothing Then Return
            Dim d = InfoOf(_dgv.CurrentCell.RowIndex)
            If d.Kind = 0 OrElse d.Kind = 1 OrElse d.Kind = 4 Then
                Dim prev = FocusedRowHandle
                _inCellChange = True
                Try
                    SetFocus(d.Handle, False)
                Finally
                    _inCellChange = False
                End Try
                If _syncPending Then _syncPending = False : _dgv.BeginInvoke(New MethodInvoker(AddressOf SyncFocusUI))
                If prev <> d.Handle Then _dgv.Invalidate()
            End If
        End Sub

        Private Sub Dgv_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles _dgv.CellBeginEdit
            Dim d = InfoOf(e.RowIndex)
            Dim col = _cols(e.ColumnIndex)
            If d.Kind = 4 Then
                ' The new-item row: the step's ShownEditor handler (or this view) adds the real row.
                e.Cancel = True
                SetFocus(d.Handle, False) ' the cell the grid chose on its own when the rows were filled
                _dgv.BeginInvoke(New MethodInvoker(Sub()
                                                       Dim before = Rows.Count
                                                       RaiseEvent ShownEditor(Me, EventArgs.Empty)
                                                       If Rows.Count = before AndAlso IsNewItemRow(FocusedRowHandle) AndAlso Convert.ToString(OptionsBehavior.AllowAddRows) <> "False" Then AddNewRow()
                                                       FocusedColumn = col
                                                       If Not IsNewItemRow(FocusedRowHandle) Then _dgv.BeginEdit(True)
                                                   End Sub))
                Return
            End If
            Dim ce As New CancelEventArgs(Not col.IsEditable OrElse OptionsBehavior.ReadOnly OrElse Not OptionsBehavior.Editable OrElse d.Kind <> 0)
            If Not ce.Cancel Then RaiseEvent ShowingEditor(Me, ce)
            e.Cancel = ce.Cancel
        End Sub

        Private Sub Dgv_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles _dgv.EditingControlShowing
            ' Editors show the raw value, not the display text.
            Dim c = _dgv.CurrentCell
            If TypeOf e.Control Is TextBox AndAlso TypeOf c Is DataGridViewTextBoxCell Then
                Dim v = c.Value
                e.Control.Text = If(TypeOf v Is Date, CDate(v).ToShortDateString(), If(IsDBNull(v), "", Convert.ToString(v)))
            End If
            If _sync = 0 Then _dgv.BeginInvoke(New MethodInvoker(Sub() RaiseEvent ShownEditor(Me, EventArgs.Empty)))
        End Sub

        Private Sub Dgv_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles _dgv.CurrentCellDirtyStateChanged
            If _dgv.IsCurrentCellDirty AndAlso (TypeOf _dgv.CurrentCell Is DataGridViewCheckBoxCell OrElse TypeOf _dgv.CurrentCell Is DataGridViewComboBoxCell) Then
                _dgv.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End Sub

        Private Sub Dgv_CellParsing(sender As Object, e As DataGridViewCellParsingEventArgs) Handles _dgv.CellParsing
            If TypeOf _dgv.Rows(e.RowIndex).Cells(e.ColumnIndex) IsNot DataGridViewTextBoxCell Then Return
            Dim row = GetDataRow(InfoOf(e.RowIndex).Handle)
            Dim col = _cols(e.ColumnIndex)
            Try
                e.Value = If(row IsNot Nothing AndAlso row.Table.Columns.Contains(col.FieldName), ConvertTo(e.Value, row.Table.Columns(col.FieldName).DataType), e.Value)
            Catch ex As Exception
                e.Value = _dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            End Try
            e.ParsingApplied = True
        End Sub

        Private Sub Dgv_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles _dgv.CellValueChanged
            If _sync > 0 OrElse e.RowIndex < 0 Then Return
            Dim d = InfoOf(e.RowIndex)
            If d.Kind <> 0 Then Return
            Dim cell = _dgv.Rows(e.RowIndex).Cells(e.ColumnIndex)
            Dim v = cell.Value
            Dim combo = TryCast(cell, DataGridViewComboBoxCell), t = If(combo Is Nothing, Nothing, TryCast(combo.DataSource, DataTable))
            If t IsNot Nothing AndAlso TypeOf v Is String Then ' Mono's combo cell keeps the text picked: the row's value is its value member
                Dim hit = t.Rows.Cast(Of DataRow).FirstOrDefault(Function(r) Convert.ToString(r(combo.DisplayMember)) = CStr(v))
                If hit IsNot Nothing Then v = hit(combo.ValueMember)
            End If
            Dim old = GetRowCellValue(d.Handle, _cols(e.ColumnIndex))
            If CompareValues(old, v) = 0 AndAlso (old Is Nothing OrElse IsDBNull(old)) = (v Is Nothing OrElse IsDBNull(v)) Then Return
            If KindOf(cell.Tag) = "LookUpEdit" Then CObj(cell.Tag).RaiseEditValueChanged(New EditorValue(v), EventArgs.Empty)
            Try
                UserEdit(d.Handle, _cols(e.ColumnIndex), v)
            Catch ex As ArgumentException
                RefreshRowUI(d.Handle)
            Catch ex As FormatException
                RefreshRowUI(d.Handle)
            End Try
        End Sub

        Private Sub Dgv_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles _dgv.DataError
            e.ThrowException = False
        End Sub

        Private Sub Dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles _dgv.CellContentClick
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim cell = _dgv.Rows(e.RowIndex).Cells(e.ColumnIndex)
            Select Case KindOf(cell.Tag)
                Case "HyperLinkEdit" : CObj(cell.Tag).RaiseClick(New EditorValue(cell.Value), EventArgs.Empty)
            End Select
        End Sub

        Private Sub Dgv_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles _dgv.CellMouseClick
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim d = InfoOf(e.RowIndex)
            If d.Kind = 1 Then
                SetRowExpanded(d.Handle, Not d.Expanded)
            ElseIf d.Kind = 0 Then
                Dim r = _dgv.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
                RaiseEvent RowCellClick(Me, New RowCellClickEventArgs(New MouseEventArgs(e.Button, e.Clicks, r.X + e.X, r.Y + e.Y, e.Delta), d.Handle, _cols(e.ColumnIndex)))
                ' A click on one of a button editor's buttons (drawn at the cell's right) raises ButtonClick for that button.
                Dim item = TryCast(RowEditorFor(d.Handle, _cols(e.ColumnIndex)), DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit)
                Dim hit = If(item Is Nothing OrElse KindOf(item) <> "ButtonEdit", Nothing, EditorButtonRects(item, New Rectangle(0, 0, r.Width, r.Height)).FirstOrDefault(Function(b) b.Value.Contains(e.Location)).Key)
                If KindOf(_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Tag) = "RichTextEdit" Then ShowRichEditor(e.RowIndex, e.ColumnIndex) : Return
                If hit IsNot Nothing Then
                    PostEditor()
                    item.RaiseButtonClick(New EditorValue(GetRowCellValue(d.Handle, _cols(e.ColumnIndex))), New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(hit))
                    Return
                End If
            End If
            ' Editors open on a click, as in the original grid.
            If (d.Kind = 0 OrElse d.Kind = 4) AndAlso e.Button = MouseButtons.Left AndAlso Not _dgv.IsCurrentCellInEditMode AndAlso
               _dgv.CurrentCell IsNot Nothing AndAlso _dgv.CurrentCell.RowIndex = e.RowIndex AndAlso _dgv.CurrentCell.ColumnIndex = e.ColumnIndex Then _dgv.BeginEdit(True)
        End Sub

        ' The visible buttons of a button editor, from the right edge of bounds leftwards.
        Friend Shared Function EditorButtonRects(item As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit, bounds As Rectangle) As List(Of KeyValuePair(Of DevExpress.XtraEditors.Controls.EditorButton, Rectangle))
            Dim result As New List(Of KeyValuePair(Of DevExpress.XtraEditors.Controls.EditorButton, Rectangle))
            Dim x = bounds.Right
            For Each b In item.Buttons.Where(Function(eb) eb.Visible).Reverse()
                Dim w = If(b.Width > 0, b.Width, 18)
                x -= w
                result.Insert(0, New KeyValuePair(Of DevExpress.XtraEditors.Controls.EditorButton, Rectangle)(b, New Rectangle(x, bounds.Y + 1, w, bounds.Height - 2)))
            Next
            Return result
        End Function

        Private Sub Dgv_MouseMove(sender As Object, e As MouseEventArgs) Handles _dgv.MouseMove
            RaiseEvent MouseMove(Me, e)
        End Sub

        Private Sub Dgv_MouseLeave(sender As Object, e As EventArgs) Handles _dgv.MouseLeave
            If GridControl IsNot Nothing Then GridControl.ForwardMouseLeave(e)
        End Sub

        Private Sub Dgv_GotFocus(sender As Object, e As EventArgs) Handles _dgv.GotFocus
            If GridControl IsNot Nothing Then GridControl.ForwardGotFocus(e)
        End Sub

        Private Sub Dgv_KeyDown(sender As Object, e As KeyEventArgs) Handles _dgv.KeyDown
            If GridControl IsNot Nothing Then GridControl.RaiseProcessGridKey(e)
        End Sub

        ' ---- display text, colours and drawing hooks ----

        Private Function StyleFor(h As Integer, col As GridColumn) As DevExpress.Utils.AppearanceObject
            Dim a As New DevExpress.Utils.AppearanceObject()
            Dim source = If(h = FocusedRowHandle AndAlso Appearance.FocusedRow.BackColor <> Color.Empty, Appearance.FocusedRow,
                         If(OptionsView.EnableAppearanceEvenRow AndAlso h Mod 2 = 0, Appearance.EvenRow, If(OptionsView.EnableAppearanceOddRow AndAlso h Mod 2 <> 0, Appearance.OddRow, Appearance.Row)))
            a.BackColor = If(col.AppearanceCell.BackColor <> Color.Empty, col.AppearanceCell.BackColor, source.BackColor)
            If h = FocusedRowHandle AndAlso Appearance.FocusedRow.BackColor <> Color.Empty Then a.BackColor = Appearance.FocusedRow.BackColor
            a.ForeColor = If(col.AppearanceCell.ForeColor <> Color.Empty, col.AppearanceCell.ForeColor, Appearance.Row.ForeColor)
            a.Font = If(col.AppearanceCell.FontSet, col.AppearanceCell.Font, If(Appearance.Row.FontSet, Appearance.Row.Font, Nothing))
            RaiseEvent RowCellStyle(Me, New RowCellStyleEventArgs(h, col, a))
            Return a
        End Function

        Private Sub Dgv_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles _dgv.CellFormatting
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse e.ColumnIndex >= _cols.Count Then Return
            Dim d = InfoOf(e.RowIndex)
            Dim col = _cols(e.ColumnIndex)
            If d.Kind = 1 Then
                If Appearance.GroupRow.BackColor <> Color.Empty Then e.CellStyle.BackColor = Appearance.GroupRow.BackColor
                e.CellStyle.SelectionBackColor = e.CellStyle.BackColor
                Return
            ElseIf d.Kind <> 0 Then
                Return
            End If
            Dim cell = _dgv.Rows(e.RowIndex).Cells(e.ColumnIndex)
            If TypeOf cell Is DataGridViewTextBoxCell OrElse TypeOf cell Is DataGridViewLinkCell OrElse TypeOf cell Is DataGridViewButtonCell Then
                e.Value = DisplayTextOf(d.Handle, col, GetRowCellValue(d.Handle, col), TryCast(cell.Tag, DevExpress.XtraEditors.Repository.RepositoryItem))
                e.FormattingApplied = True
            End If
            Dim a = StyleFor(d.Handle, col)
            If a.BackColor <> Color.Empty Then e.CellStyle.BackColor = a.BackColor
            If a.ForeColor <> Color.Empty Then e.CellStyle.ForeColor = a.ForeColor
            If a.FontSet Then e.CellStyle.Font = a.Font
            e.CellStyle.SelectionBackColor = e.CellStyle.BackColor
            e.CellStyle.SelectionForeColor = e.CellStyle.ForeColor
            If TypeOf cell Is DataGridViewLinkCell Then DirectCast(cell, DataGridViewLinkCell).LinkColor = If(a.ForeColor <> Color.Empty, a.ForeColor, Color.Blue)
        End Sub

        Private Sub Dgv_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles _dgv.CellPainting
            If e.ColumnIndex < 0 OrElse e.ColumnIndex >= _cols.Count Then Return
            Dim col = _cols(e.ColumnIndex)
            Dim cache As New DevExpress.Utils.Drawing.GraphicsCache(e.Graphics)
            If e.RowIndex < 0 Then
                Dim he As New ColumnHeaderCustomDrawEventArgs(e.Graphics, New DevExpress.XtraGrid.Drawing.GridColumnInfoArgs(col, e.CellBounds))
                RaiseEvent CustomDrawColumnHeader(Me, he)
                e.Handled = he.Handled
                Return
            End If
            Dim d = InfoOf(e.RowIndex)
            Select Case d.Kind
                Case 0
                    Dim cell = _dgv.Rows(e.RowIndex).Cells(e.ColumnIndex)
                    If KindOf(cell.Tag) = "SparklineEdit" Then
                        e.PaintBackground(e.CellBounds, False)
                        DrawSparkline(e.Graphics, e.CellBounds, cell.Value)
                        e.Handled = True
                        Return
                    End If
                    If TypeOf cell Is DataGridViewComboBoxCell AndAlso Not cell.IsInEditMode Then
                        ' Mono's combo cell shows no text for its value: the editor's display text is drawn.
                        e.PaintBackground(e.CellBounds, False)
                        TextRenderer.DrawText(e.Graphics, DisplayTextOf(d.Handle, col, cell.Value, TryCast(cell.Tag, DevExpress.XtraEditors.Repository.RepositoryItem)), e.CellStyle.Font,
                                              Rectangle.Inflate(e.CellBounds, -2, 0), e.CellStyle.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                        e.Handled = True
                        Return
                    End If
                    Dim a = StyleFor(d.Handle, col)
                    Dim text = If(TypeOf cell Is DataGridViewTextBoxCell, Convert.ToString(e.FormattedValue), "")
                    Dim ce As New RowCellCustomDrawEventArgs(cache, e.Graphics, e.CellBounds, a, d.Handle, col, cell.Value, text)
                    Dim fore0 = a.ForeColor, font0 = If(a.FontSet, a.Font, Nothing)
                    RaiseEvent CustomDrawCell(Me, ce)
                    If ce.Handled Then
                        e.Handled = True
                    ElseIf TypeOf cell Is DataGridViewTextBoxCell AndAlso (ce.DisplayText <> text OrElse a.ForeColor <> fore0 OrElse (a.FontSet AndAlso a.Font IsNot font0)) Then
                        e.PaintBackground(e.CellBounds, False)
                        TextRenderer.DrawText(e.Graphics, ce.DisplayText, If(a.FontSet, a.Font, e.CellStyle.Font), e.CellBounds, If(a.ForeColor <> Color.Empty, a.ForeColor, e.CellStyle.ForeColor),
                                              TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak Or TextFormatFlags.EndEllipsis)
                        e.Handled = True
                    End If
                    If KindOf(cell.Tag) = "ButtonEdit" Then
                        If Not e.Handled Then e.Paint(e.ClipBounds, DataGridViewPaintParts.All)
                        For Each b In EditorButtonRects(If(TryCast(RowEditorFor(d.Handle, col), DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit), cell.Tag), e.CellBounds)
                            ButtonRenderer.DrawButton(e.Graphics, b.Value, System.Windows.Forms.VisualStyles.PushButtonState.Normal)
                            If b.Key.Image IsNot Nothing Then e.Graphics.DrawImage(b.Key.Image, Rectangle.Inflate(b.Value, -2, -2))
                            TextRenderer.DrawText(e.Graphics, If(b.Key.Caption, "").PadRight(1).Substring(0, 1), e.CellStyle.Font, b.Value, SystemColors.ControlText)
                        Next
                        e.Handled = True
                    End If
                Case 1
                    e.PaintBackground(e.CellBounds, False)
                    e.Handled = True
                Case 2, 3
                    ' A group footer cell shows the first group summary linked to its column. A
                    ' total footer cell shows only the column's first Summary item. DevExpress can
                    ' show several total summaries of one column stacked in its footer cell.
                    Dim item = If(d.Kind = 2, GroupSummary.FirstOrDefault(Function(s) s.ShowInGroupColumnFooter Is col), If(col.Summary.Count > 0, col.Summary(0), Nothing))
                    Dim text = ""
                    If item IsNot Nothing Then
                        Dim f = If(String.IsNullOrEmpty(item.FieldName), col, If(Columns(item.FieldName), col))
                        item.SummaryValue = item.Calculate(Enumerable.Range(d.First, Math.Max(0, d.Last - d.First + 1)).Select(Function(h) GetRowCellValue(h, f)).ToList())
                        text = item.FormatValue(item.SummaryValue)
                    End If
                    Dim a As New DevExpress.Utils.AppearanceObject()
                    a.BackColor = If(d.Kind = 2, Appearance.GroupFooter.BackColor, Appearance.FooterPanel.BackColor)
                    Dim fe As New FooterCellCustomDrawEventArgs(cache, e.Graphics, New DevExpress.XtraGrid.Drawing.FooterCellInfoArgs(col, text, e.CellBounds, cache), a, d.Handle)
                    If d.Kind = 2 Then RaiseEvent CustomDrawRowFooterCell(Me, fe) Else RaiseEvent CustomDrawFooterCell(Me, fe)
                    If Not fe.Handled Then
                        Using b As New SolidBrush(If(a.BackColor <> Color.Empty, a.BackColor, SystemColors.Control))
                            e.Graphics.FillRectangle(b, e.CellBounds)
                        End Using
                        TextRenderer.DrawText(e.Graphics, fe.Info.DisplayText, e.CellStyle.Font, e.CellBounds, SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.Right)
                    End If
                    e.Handled = True
            End Select
        End Sub

        Private Sub Dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles _dgv.RowPostPaint
            Dim d = InfoOf(e.RowIndex)
            If d.Kind <> 1 OrElse _cols.Count = 0 Then Return
            Dim text = GroupText(d.Level, d.Handle, d.First, d.Last)
            Dim r = _dgv.GetRowDisplayRectangle(e.RowIndex, False)
            r.X += 4 + d.Level * 16 + If(_dgv.RowHeadersVisible, _dgv.RowHeadersWidth, 0)
            Dim f = If(Appearance.GroupRow.FontSet, Appearance.GroupRow.Font, _dgv.DefaultCellStyle.Font)
            TextRenderer.DrawText(e.Graphics, If(d.Expanded, "▾ ", "▸ ") & text, f, r, If(Appearance.GroupRow.ForeColor <> Color.Empty, Appearance.GroupRow.ForeColor, SystemColors.ControlText),
                                  TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
        End Sub

        ' A group row's text: the group format over the column's caption, the group's value and its summaries (rows first to last).
        Friend Function GroupText(level As Integer, handle As Integer, first As Integer, last As Integer) As String
            Dim col = GroupColumns(level)
            Dim v = GetListValue(Rows(first), col)
            Dim summary = String.Join(", ", GroupSummary.Where(Function(s) s.ShowInGroupColumnFooter Is Nothing).Select(Function(s) s.FormatValue(s.Calculate(Enumerable.Range(first, last - first + 1).Select(Function(h) GetRowCellValue(h, If(Columns(s.FieldName), col))).ToList()))).Where(Function(t) t <> ""))
            ' The "[#image]" placeholder is removed from the format rather than filled with an
            ' image. Group rows therefore show only text, with a ▾ or ▸ character drawn before it
            ' instead of the DevExpress expand button.
            Return String.Format(GroupFormat.Replace("[#image]", ""), col.Caption, DisplayTextOf(handle, col, v), If(summary = "", "", "(" & summary & ")")).Trim()
        End Function

        Friend Shared Sub DrawSparkline(g As Graphics, bounds As Rectangle, value As Object)
            Dim vals = If(TryCast(value, IEnumerable), New Object() {}).Cast(Of Object)().Where(Function(v) IsNumeric(v)).Select(Function(v) CDbl(v)).ToList()
            If vals.Count < 2 Then Return
            Dim r = Rectangle.Inflate(bounds, -3, -3)
            Dim lo = vals.Min(), hi = vals.Max(), span = If(hi = lo, 1, hi - lo)
            Dim pts = vals.Select(Function(v, i) New PointF(r.Left + CSng(i * r.Width / (vals.Count - 1)), r.Bottom - CSng((v - lo) / span * r.Height))).ToArray()
            g.DrawLines(Pens.SteelBlue, pts)
        End Sub

        Friend Overrides Sub ExportRows(headers As List(Of String), rows As List(Of Object()))
            PostEditor()
            MyBase.ExportRows(headers, rows)
        End Sub
    End Class

End Namespace
