' Stand-in for DevExpress.XtraGrid.Views.Base (BaseView, ColumnView, their event arguments),
' DevExpress.XtraGrid.Views.Grid.ViewInfo and DevExpress.XtraGrid.Drawing: the row-handle model over the
' bound DataView (filter, find, sort, custom sort, grouping, unbound columns, display text).
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>
    ''' Maps row handles onto the bound DataView by filtering, matching find words and
    ''' stable-sorting list indices, then lays groups out over the result. Concrete views are told
    ''' of changes through RebuildUI, SyncFocusUI and RefreshRowUI. Filtering, sorting and grouping
    ''' all run in memory on each Rebuild.
    ''' </summary>
    Public Enum ShowButtonModeEnum
        [Default]
        ShowAlways
        ShowForFocusedRow
        ShowOnlyInEditor
    End Enum

    Public Enum ShowFilterPanelMode
        [Default]
        ShowAlways
        Never
    End Enum

    Public Enum ScrollVisibility
        Never
        Always
        Auto
    End Enum

    Public Enum GridAnimationType
        [Default]
        AnimateAllContent
        AnimateFocusedItem
        NeverAnimate
    End Enum

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle : Me.Column = column : Me.Value = value
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
    End Class

    Public Class CustomColumnDataEventArgs
        Inherits EventArgs
        Public Sub New(column As GridColumn, listSourceRowIndex As Integer, value As Object, isGetData As Boolean)
            Me.Column = column : Me.ListSourceRowIndex = listSourceRowIndex : Me.Value = value : Me.IsGetData = isGetData
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property ListSourceRowIndex As Integer
        Public ReadOnly Property IsGetData As Boolean
        Public ReadOnly Property IsSetData As Boolean
            Get
                Return Not IsGetData
            End Get
        End Property
        Public Property Value As Object
    End Class

    Public Class CustomColumnDisplayTextEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object, displayText As String)
            Me.RowHandle = rowHandle : Me.Column = column : Me.Value = value : Me.DisplayText = displayText
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
    End Class

    Public Class CustomColumnSortEventArgs
        Inherits EventArgs
        Public Sub New(column As GridColumn, index1 As Integer, index2 As Integer, value1 As Object, value2 As Object, sortOrder As DevExpress.Data.ColumnSortOrder)
            Me.Column = column : ListSourceRowIndex1 = index1 : ListSourceRowIndex2 = index2 : Me.Value1 = value1 : Me.Value2 = value2 : Me.SortOrder = sortOrder
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property ListSourceRowIndex1 As Integer
        Public ReadOnly Property ListSourceRowIndex2 As Integer
        Public ReadOnly Property Value1 As Object
        Public ReadOnly Property Value2 As Object
        Public ReadOnly Property SortOrder As DevExpress.Data.ColumnSortOrder
        Public Property Result As Integer
        Public Property Handled As Boolean
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle : Me.FocusedRowHandle = focusedRowHandle
        End Sub
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

    Public Class RowCellCustomDrawEventArgs
        Inherits EventArgs
        Public Sub New(cache As DevExpress.Utils.Drawing.GraphicsCache, graphics As Graphics, bounds As Rectangle, appearance As DevExpress.Utils.AppearanceObject,
                       rowHandle As Integer, column As GridColumn, cellValue As Object, displayText As String)
            Me.Cache = cache : Me.Graphics = graphics : Me.Bounds = bounds : Me.Appearance = appearance
            Me.RowHandle = rowHandle : Me.Column = column : Me.CellValue = cellValue : Me.DisplayText = displayText
            Cell = New DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo(bounds)
        End Sub
        Public ReadOnly Property Cache As DevExpress.Utils.Drawing.GraphicsCache
        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property Bounds As Rectangle
        Public ReadOnly Property Appearance As DevExpress.Utils.AppearanceObject
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
        Public ReadOnly Property Cell As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo
        Public Property DisplayText As String
        Public Property Handled As Boolean
    End Class

    ''' <summary>The object ActiveEditor returns and the sender of a repository item's EditValueChanged.</summary>
    Public Class EditorValue
        Public Sub New(value As Object)
            EditValue = value
        End Sub
        Public Property EditValue As Object
    End Class

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _grid As GridControl
        Public Property Name As String
        Public Property Tag As Object
        Public Property PaintStyleName As String
        Public Property BorderStyle As Object
        Private _caption As String = ""

        Public Overridable Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                _grid = value
                If value IsNot Nothing AndAlso value.MainView Is Nothing Then value.MainView = Me
            End Set
        End Property

        Public Property ViewCaption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                ApplyLook()
            End Set
        End Property

        Friend MustOverride ReadOnly Property HostControl As Control
        Friend MustOverride Sub DataSourceChanged()
        Friend Overridable Sub RefreshData()
            DataSourceChanged()
        End Sub
        Friend MustOverride Sub ExportRows(headers As List(Of String), rows As List(Of Object()))
        Friend Overridable Sub ApplyLook()
        End Sub

        Public MustOverride Property FocusedRowHandle As Integer
        Public MustOverride ReadOnly Property DataRowCount As Integer
        Public MustOverride Function GetRowCellValue(rowHandle As Integer, field As Object) As Object
        Public MustOverride Sub SetRowCellValue(rowHandle As Integer, field As Object, value As Object)
        Public MustOverride Function GetRowCellDisplayText(rowHandle As Integer, field As Object) As String
        Public MustOverride Function GetVisibleIndex(rowHandle As Integer) As Integer
        Public Overridable Function CalcHitInfo(pt As Point) As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
            Return New DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo()
        End Function
        ' Both return True when the value was posted (the steps write "If Not view.PostEditor() Then Exit Sub").
        Public Overridable Function PostEditor() As Boolean
            ' This always returns True here. DevExpress returns False when the active editor's
            ' value fails validation and is not posted.
            Return True
        End Function
        Public Overridable Sub CloseEditor()
            PostEditor()
        End Sub
        Public Overridable Function UpdateCurrentRow() As Boolean
            Return PostEditor()
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Row handles 0..DataRowCount-1 index the bound rows after filter, find and sort; group rows get -1, -2, ...</summary>
    Public Class ColumnView
        Inherits BaseView

        Friend Class RowInfo
            Public Kind As Integer ' 0 data, 1 group, 2 group footer, 3 footer, 4 new item row
            Public Handle As Integer
            Public Level As Integer
            Public First As Integer
            Public Last As Integer
            Public Key As String
            Public Expanded As Boolean
        End Class

        Friend List As DataView
        Friend ReadOnly Rows As New List(Of Integer)
        Friend ReadOnly Display As New List(Of RowInfo)
        Friend ReadOnly Groups As New Dictionary(Of Integer, RowInfo)
        Private ReadOnly _expanded As New Dictionary(Of String, Boolean)
        Private _defaultExpanded As Boolean?
        Private ReadOnly _unbound As New Dictionary(Of DataRow, Dictionary(Of GridColumn, Object))
        Private _focused As Integer = DevExpress.XtraGrid.GridControl.InvalidRowHandle
        Private _filter As String = ""
        Private _find As String = ""
        Private _updating As Integer
        Friend Busy As Integer
        Private _rebuildPending As Boolean

        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property SortInfo As GridColumnSortInfoCollection
        Public ReadOnly Property GroupSummary As New List(Of GridSummaryItem)
        Public ReadOnly Property FormatConditions As New List(Of StyleFormatCondition)
        Public Property ShowButtonMode As ShowButtonModeEnum

        Public Event CellValueChanged As EventHandler(Of CellValueChangedEventArgs)
        Public Event CellValueChanging As EventHandler(Of CellValueChangedEventArgs)
        Public Event FocusedRowChanged As EventHandler(Of FocusedRowChangedEventArgs)
        Public Event CustomColumnSort As EventHandler(Of CustomColumnSortEventArgs)
        Public Event CustomUnboundColumnData As EventHandler(Of CustomColumnDataEventArgs)
        Public Event CustomColumnDisplayText As EventHandler(Of CustomColumnDisplayTextEventArgs)
        Public Event RowCountChanged As EventHandler

        Public Sub New()
            Columns = New GridColumnCollection(Me)
            SortInfo = New GridColumnSortInfoCollection(Me)
        End Sub

        Public ReadOnly Property DataSource As Object
            Get
                Return List
            End Get
        End Property

        Public Overridable ReadOnly Property ActiveEditor As Object
            Get
                ' This is always Nothing here, so code that reads the editor being typed in gets
                ' nothing. DevExpress returns the open in-place editor.
                Return Nothing
            End Get
        End Property

        Public Property GroupCount As Integer
            Get
                Return SortInfo.GroupCount
            End Get
            Set(value As Integer)
                SortInfo.GroupCount = value
            End Set
        End Property

        Public Property ActiveFilterString As String
            Get
                Return _filter
            End Get
            Set(value As String)
                ' The string is applied as a DataView RowFilter expression, not in the DevExpress
                ' criteria language, so criteria functions such as StartsWith do not work. A
                ' string that fails to parse is dropped in Rebuild, and every row shows.
                _filter = If(value, "")
                Rebuild()
            End Set
        End Property

        Public ReadOnly Property ActiveFilter As New ActiveFilterHolder(Me)

        Public Class ActiveFilterHolder
            Private ReadOnly _view As ColumnView
            Friend Sub New(view As ColumnView)
                _view = view
            End Sub
            Public Sub Clear()
                _view.ActiveFilterString = ""
            End Sub
        End Class

        Public Sub ApplyFindFilter(text As String)
            _find = If(text, "").Trim()
            Rebuild()
        End Sub

        Public Sub BeginUpdate()
            _updating += 1
        End Sub

        Public Sub EndUpdate()
            _updating = Math.Max(0, _updating - 1)
            If _updating = 0 Then Rebuild()
        End Sub

        Public Sub PopulateColumns()
            Columns.Clear()
            If GridControl Is Nothing OrElse GridControl.SourceList() Is Nothing Then Return
            For Each dc As DataColumn In GridControl.SourceList().Table.Columns
                Columns.AddField(dc.ColumnName).Visible = True
            Next
        End Sub

        Friend Overridable ReadOnly Property VisibleColumnList As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.RawVisibleIndex).ThenBy(Function(c) c.Order).ToList()
            End Get
        End Property

        Public Function VisibleColumns(index As Integer) As GridColumn
            Dim l = VisibleColumnList
            Return If(index >= 0 AndAlso index < l.Count, l(index), Nothing)
        End Function

        ' ---- data source and rows ----

        Friend Overrides Sub DataSourceChanged()
            Dim newList = If(GridControl Is Nothing, Nothing, GridControl.SourceList())
            If newList IsNot List Then
                If List IsNot Nothing Then RemoveHandler List.ListChanged, AddressOf OnListChanged
                List = newList
                If List IsNot Nothing Then AddHandler List.ListChanged, AddressOf OnListChanged
                If Columns.Count = 0 AndAlso List IsNot Nothing Then PopulateColumns()
            End If
            _unbound.Clear()
            _focused = DevExpress.XtraGrid.GridControl.InvalidRowHandle ' new rows: none was left, as on the first binding
            Rebuild()
            If Rows.Count > 0 Then SetFocus(0, True) Else SetFocus(DevExpress.XtraGrid.GridControl.InvalidRowHandle, True)
        End Sub

        ' Re-reads the rows (RefreshDataSource) keeping the focused handle.
        Friend Overrides Sub RefreshData()
            If List IsNot If(GridControl Is Nothing, Nothing, GridControl.SourceList()) Then DataSourceChanged() : Return
            _unbound.Clear()
            Rebuild()
        End Sub

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            If Busy > 0 Then Return
            If e.ListChangedType = ListChangedType.ItemChanged Then
                Dim row = If(e.NewIndex >= 0 AndAlso e.NewIndex < List.Count, List(e.NewIndex).Row, Nothing)
                If row IsNot Nothing Then _unbound.Remove(row)
                RefreshRowUI(Rows.IndexOf(e.NewIndex))
            ElseIf Not HostControl.IsHandleCreated Then
                Rebuild()
            Else
                LayoutChanged()
            End If
        End Sub

        ' Rebuilds once the current message is handled (column visibility, list changes from elsewhere).
        Friend Sub LayoutChanged()
            Dim host = HostControl
            If host Is Nothing OrElse Not host.IsHandleCreated OrElse _rebuildPending Then Return
            _rebuildPending = True
            host.BeginInvoke(New MethodInvoker(Sub()
                                                   _rebuildPending = False
                                                   Rebuild()
                                               End Sub))
        End Sub

        Friend Sub Rebuild()
            If _updating > 0 Then Return
            Rows.Clear()
            If List IsNot Nothing Then
                Dim keep As HashSet(Of DataRow) = Nothing
                If _filter.Trim() <> "" Then
                    Try
                        keep = New HashSet(Of DataRow)(New DataView(List.Table, _filter, "", DataViewRowState.CurrentRows).Cast(Of DataRowView)().Select(Function(r) r.Row))
                    Catch ex As Exception
                        keep = Nothing
                    End Try
                End If
                Dim words = _find.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                Dim findCols = VisibleColumnList
                For i = 0 To List.Count - 1
                    If keep IsNot Nothing AndAlso Not keep.Contains(List(i).Row) Then Continue For
                    Dim idx = i
                    If words.Length > 0 AndAlso Not words.All(Function(w) findCols.Any(Function(c) FormatValue(c, GetListValue(idx, c)).IndexOf(w, StringComparison.CurrentCultureIgnoreCase) >= 0)) Then Continue For
                    Rows.Add(i)
                Next
                If SortInfo.Count > 0 Then
                    Dim arr = Rows.ToArray()
                    Dim keys = Enumerable.Range(0, arr.Length).ToArray()
                    Array.Sort(keys, Function(a, b) CompareRows(arr(a), arr(b), a, b))
                    Rows.Clear()
                    Rows.AddRange(keys.Select(Function(k) arr(k)))
                End If
            End If
            BuildDisplay()
            If _focused >= Rows.Count OrElse (_focused < 0 AndAlso Not Groups.ContainsKey(_focused) AndAlso _focused <> DevExpress.XtraGrid.GridControl.NewItemRowHandle AndAlso Rows.Count > 0) Then
                SetFocus(If(Rows.Count > 0, 0, DevExpress.XtraGrid.GridControl.InvalidRowHandle), False)
            End If
            RebuildUI()
            RaiseEvent RowCountChanged(Me, EventArgs.Empty)
        End Sub

        Private Function CompareRows(i1 As Integer, i2 As Integer, p1 As Integer, p2 As Integer) As Integer
            For Each si In SortInfo
                If si.Column Is Nothing Then Continue For
                Dim v1 = GetListValue(i1, si.Column), v2 = GetListValue(i2, si.Column)
                Dim r As Integer
                If si.Column.SortMode = ColumnSortMode.Custom Then
                    Dim e As New CustomColumnSortEventArgs(si.Column, i1, i2, v1, v2, si.SortOrder)
                    RaiseEvent CustomColumnSort(Me, e)
                    r = If(e.Handled, e.Result, CompareValues(v1, v2))
                ElseIf si.Column.SortMode = ColumnSortMode.DisplayText Then
                    r = String.Compare(FormatValue(si.Column, v1), FormatValue(si.Column, v2), StringComparison.CurrentCulture)
                Else
                    r = CompareValues(v1, v2)
                End If
                If si.SortOrder = DevExpress.Data.ColumnSortOrder.Descending Then r = -r
                If r <> 0 Then Return r
            Next
            Return p1.CompareTo(p2)
        End Function

        Friend Shared Function CompareValues(v1 As Object, v2 As Object) As Integer
            Dim n1 = v1 Is Nothing OrElse IsDBNull(v1), n2 = v2 Is Nothing OrElse IsDBNull(v2)
            If n1 OrElse n2 Then Return If(n1, 0, 1) - If(n2, 0, 1)
            If TypeOf v1 Is Boolean Then v1 = If(CBool(v1), 1, 0)
            If TypeOf v2 Is Boolean Then v2 = If(CBool(v2), 1, 0)
            If TypeOf v1 Is String OrElse TypeOf v2 Is String Then Return String.Compare(v1.ToString(), v2.ToString(), StringComparison.CurrentCulture)
            If IsNumeric(v1) AndAlso IsNumeric(v2) Then Return CDec(v1).CompareTo(CDec(v2))
            If TypeOf v1 Is IComparable AndAlso v1.GetType() Is v2.GetType() Then Return DirectCast(v1, IComparable).CompareTo(v2)
            Return String.Compare(v1.ToString(), v2.ToString(), StringComparison.CurrentCulture)
        End Function

        ' ---- grouping ----

        Protected Overridable ReadOnly Property AutoExpandGroups As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overridable ReadOnly Property ShowGroupFooter(expanded As Boolean) As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overridable ReadOnly Property NewItemRowOnTop As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overridable ReadOnly Property ShowFooterRow As Boolean
            Get
                Return False
            End Get
        End Property

        Friend ReadOnly Property GroupColumns As List(Of GridColumn)
            Get
                Return SortInfo.Take(SortInfo.GroupCount).Where(Function(s) s.Column IsNot Nothing).Select(Function(s) s.Column).ToList()
            End Get
        End Property

        Private Sub BuildDisplay()
            Display.Clear() : Groups.Clear()
            If NewItemRowOnTop Then Display.Add(New RowInfo With {.Kind = 4, .Handle = DevExpress.XtraGrid.GridControl.NewItemRowHandle})
            Dim gcols = GroupColumns
            Dim counter = 0
            AddLevel(gcols, 0, 0, Rows.Count - 1, "", counter)
            If ShowFooterRow Then Display.Add(New RowInfo With {.Kind = 3, .Handle = DevExpress.XtraGrid.GridControl.InvalidRowHandle, .First = 0, .Last = Rows.Count - 1})
        End Sub

        Private Sub AddLevel(gcols As List(Of GridColumn), level As Integer, first As Integer, last As Integer, parentKey As String, ByRef counter As Integer)
            If level >= gcols.Count Then
                For h = first To last
                    Display.Add(New RowInfo With {.Kind = 0, .Handle = h, .Level = level, .First = h, .Last = h})
                Next
                Return
            End If
            Dim col = gcols(level)
            Dim i = first
            While i <= last
                Dim v = GetListValue(Rows(i), col)
                Dim j = i
                While j < last AndAlso CompareValues(GetListValue(Rows(j + 1), col), v) = 0
                    j += 1
                End While
                counter += 1
                Dim key = parentKey & "|" & Convert.ToString(v)
                Dim expanded As Boolean
                If Not _expanded.TryGetValue(key, expanded) Then expanded = If(_defaultExpanded, AutoExpandGroups)
                ' Only groups that are reached get a handle. The children of a collapsed group are
                ' skipped, so they have no Groups entry, and later groups' handles shift as groups
                ' expand or collapse. DevExpress keeps handles for nested groups inside collapsed
                ' ones.
                Dim g As New RowInfo With {.Kind = 1, .Handle = -counter, .Level = level, .First = i, .Last = j, .Key = key, .Expanded = expanded}
                Display.Add(g)
                Groups(g.Handle) = g
                If expanded Then AddLevel(gcols, level + 1, i, j, key, counter)
                If ShowGroupFooter(expanded) Then Display.Add(New RowInfo With {.Kind = 2, .Handle = g.Handle, .Level = level, .First = i, .Last = j})
                i = j + 1
            End While
        End Sub

        Public Sub ExpandAllGroups()
            _expanded.Clear() : _defaultExpanded = True : Rebuild()
        End Sub

        Public Sub CollapseAllGroups()
            _expanded.Clear() : _defaultExpanded = False : Rebuild()
        End Sub

        Public Sub SetRowExpanded(rowHandle As Integer, expanded As Boolean)
            Dim g As RowInfo = Nothing
            If Groups.TryGetValue(rowHandle, g) Then _expanded(g.Key) = expanded : Rebuild()
        End Sub

        Public Function IsGroupRow(rowHandle As Integer) As Boolean
            Return Groups.ContainsKey(rowHandle)
        End Function

        Public Function GetRowLevel(rowHandle As Integer) As Integer
            Dim g As RowInfo = Nothing
            Return If(Groups.TryGetValue(rowHandle, g), g.Level, GroupColumns.Count)
        End Function

        Public Function GetDataRowHandleByGroupRowHandle(groupRowHandle As Integer) As Integer
            Dim g As RowInfo = Nothing
            If Groups.TryGetValue(groupRowHandle, g) Then Return g.First
            Return groupRowHandle
        End Function

        ' ---- values ----

        Friend Function ColumnOf(field As Object) As GridColumn
            If TypeOf field Is GridColumn Then Return DirectCast(field, GridColumn)
            Return Columns(Convert.ToString(field))
        End Function

        Private Function IsUnbound(col As GridColumn) As Boolean
            ' A column marked unbound whose field the bound table has still shows that field.
            Return List Is Nothing OrElse Not List.Table.Columns.Contains(col.FieldName)
        End Function

        Friend Function GetListValue(listIndex As Integer, col As GridColumn) As Object
            If List Is Nothing OrElse listIndex < 0 OrElse listIndex >= List.Count Then Return Nothing
            Dim row = List(listIndex).Row
            If Not IsUnbound(col) Then Return row(col.FieldName)
            Dim cache As Dictionary(Of GridColumn, Object) = Nothing
            If Not _unbound.TryGetValue(row, cache) Then cache = New Dictionary(Of GridColumn, Object) : _unbound(row) = cache
            Dim v As Object = Nothing
            If cache.TryGetValue(col, v) Then Return v
            Dim e As New CustomColumnDataEventArgs(col, listIndex, Nothing, True)
            RaiseEvent CustomUnboundColumnData(Me, e)
            If e.Value Is Nothing AndAlso Not String.IsNullOrEmpty(col.UnboundExpression) Then e.Value = Evaluate(col.UnboundExpression, row)
            cache(col) = e.Value
            Return e.Value
        End Function

        ' An unbound column's expression on a row: DateDiffDay and [fields] become literals and DataTable.Compute does
        ' the arithmetic; a blank field makes the result blank.
        Private Shared Function Evaluate(expression As String, row As DataRow) As Object
            Dim blank = False, inv = Globalization.CultureInfo.InvariantCulture
            Dim field = Function(name As String) As Object
                            Dim v = If(row.Table.Columns.Contains(name), row(name), DBNull.Value)
                            If IsDBNull(v) Then blank = True
                            Return v
                        End Function
            ' Only DateDiffDay and [field] references are rewritten. Any other criteria function
            ' goes to DataTable.Compute as written, and if Compute cannot evaluate it the result
            ' is DBNull. DevExpress evaluates its full criteria language.
            expression = Text.RegularExpressions.Regex.Replace(expression, "DateDiffDay\(\s*\[(\w+)\]\s*,\s*\[(\w+)\]\s*\)",
                Function(m) If(IsDBNull(field(m.Groups(1).Value)) Or IsDBNull(field(m.Groups(2).Value)), "0", CStr((CDate(row(m.Groups(2).Value)).Date - CDate(row(m.Groups(1).Value)).Date).Days)))
            expression = Text.RegularExpressions.Regex.Replace(expression, "\[(\w+)\]",
                Function(m)
                    Dim v = field(m.Groups(1).Value)
                    If TypeOf v Is String Then Return "'" & CStr(v).Replace("'", "''") & "'"
                    If TypeOf v Is Date Then Return "#" & CDate(v).ToString("MM/dd/yyyy", inv) & "#"
                    Return If(IsDBNull(v), "0", Convert.ToString(v, inv))
                End Function)
            ' Any blank field blanks the whole result, even where the expression is meant to
            ' handle nulls, as IsNull or Iif would in a DevExpress expression.
            If blank Then Return DBNull.Value
            Try
                Return New DataTable().Compute(expression, "")
            Catch ex As Exception
                Return DBNull.Value
            End Try
        End Function

        Public Function GetListSourceRowCellValue(listSourceRowIndex As Integer, field As Object) As Object
            Dim col = ColumnOf(field)
            If col Is Nothing Then
                If List Is Nothing OrElse listSourceRowIndex < 0 OrElse listSourceRowIndex >= List.Count Then Return Nothing
                Return List(listSourceRowIndex)(Convert.ToString(field))
            End If
            Return GetListValue(listSourceRowIndex, col)
        End Function

        Public Function GetRowHandle(listSourceRowIndex As Integer) As Integer
            Dim h = Rows.IndexOf(listSourceRowIndex)
            Return If(h < 0, DevExpress.XtraGrid.GridControl.InvalidRowHandle, h)
        End Function

        Friend Function ListIndexOf(rowHandle As Integer) As Integer
            Dim g As RowInfo = Nothing
            If Groups.TryGetValue(rowHandle, g) Then rowHandle = g.First
            Return If(rowHandle >= 0 AndAlso rowHandle < Rows.Count, Rows(rowHandle), -1)
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Dim i = If(rowHandle >= 0, ListIndexOf(rowHandle), -1)
            Return If(i < 0, Nothing, List(i).Row)
        End Function

        Public Function GetRow(rowHandle As Integer) As Object
            Dim i = If(rowHandle >= 0, ListIndexOf(rowHandle), -1)
            Return If(i < 0, Nothing, List(i))
        End Function

        Public Overrides Function GetRowCellValue(rowHandle As Integer, field As Object) As Object
            Dim col = ColumnOf(field)
            Dim i = ListIndexOf(rowHandle)
            If i < 0 Then Return Nothing
            If rowHandle < 0 AndAlso (col Is Nothing OrElse Not GroupColumns.Contains(col)) Then Return Nothing
            If col Is Nothing Then Return If(List.Table.Columns.Contains(Convert.ToString(field)), List(i)(Convert.ToString(field)), Nothing)
            Return GetListValue(i, col)
        End Function

        Public Function GetFocusedRowCellValue(field As Object) As Object
            Return GetRowCellValue(_focused, field)
        End Function

        Public Overrides Sub SetRowCellValue(rowHandle As Integer, field As Object, value As Object)
            Dim col = ColumnOf(field)
            Dim row = GetDataRow(rowHandle)
            If row Is Nothing Then Return
            If col IsNot Nothing AndAlso IsUnbound(col) Then
                Dim e As New CustomColumnDataEventArgs(col, ListIndexOf(rowHandle), value, False)
                RaiseEvent CustomUnboundColumnData(Me, e)
                If Not _unbound.ContainsKey(row) Then _unbound(row) = New Dictionary(Of GridColumn, Object)
                _unbound(row)(col) = value
            Else
                Dim name = If(col Is Nothing, Convert.ToString(field), col.FieldName)
                If Not row.Table.Columns.Contains(name) Then Return
                Busy += 1
                Try
                    row(name) = ConvertTo(value, row.Table.Columns(name).DataType)
                Finally
                    Busy -= 1
                End Try
                _unbound.Remove(row)
            End If
            RefreshRowUI(rowHandle)
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, col, value))
        End Sub

        Public Sub SetFocusedRowCellValue(field As Object, value As Object)
            SetRowCellValue(_focused, field, value)
        End Sub

        ' A value the user typed or picked: CellValueChanging, then the row is written and CellValueChanged raised.
        Friend Sub UserEdit(rowHandle As Integer, col As GridColumn, value As Object)
            RaiseEvent CellValueChanging(Me, New CellValueChangedEventArgs(rowHandle, col, value))
            SetRowCellValue(rowHandle, col, value)
        End Sub

        Friend Shared Function ConvertTo(value As Object, type As Type) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return DBNull.Value
            If type Is GetType(Object) OrElse type.IsInstanceOfType(value) Then Return value
            If TypeOf value Is String Then
                Dim s = CStr(value).Trim()
                If s = "" AndAlso type IsNot GetType(String) Then Return DBNull.Value
                Dim d As Double
                If type IsNot GetType(String) AndAlso type IsNot GetType(Boolean) AndAlso type IsNot GetType(Date) AndAlso
                   Double.TryParse(s.Replace("%", ""), Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, d) Then value = d
            End If
            If type Is GetType(Boolean) AndAlso IsNumeric(value) Then Return CDbl(value) <> 0
            If TypeOf value Is Boolean AndAlso type IsNot GetType(String) Then value = If(CBool(value), 1, 0)
            If IsNumeric(value) AndAlso (type Is GetType(Integer) OrElse type Is GetType(Long) OrElse type Is GetType(Short)) Then value = Math.Round(CDbl(value))
            Return Convert.ChangeType(value, type, Globalization.CultureInfo.CurrentCulture)
        End Function

        ' Column display format first, else the cell's repository item (look-up display member, null text, ...).
        Friend Function FormatValue(col As GridColumn, value As Object, Optional item As DevExpress.XtraEditors.Repository.RepositoryItem = Nothing) As String
            If item Is Nothing Then item = col.ColumnEdit
            If TypeOf value Is Image Then Return ""
            If Not String.IsNullOrEmpty(col.DisplayFormat.FormatString) OrElse item Is Nothing Then
                If value Is Nothing OrElse IsDBNull(value) Then Return ""
                If TypeOf value Is Date AndAlso String.IsNullOrEmpty(col.DisplayFormat.FormatString) Then Return CDate(value).ToShortDateString()
                Return GridFormat.Apply(col.DisplayFormat.FormatString, value)
            End If
            Return item.GetDisplayText(value)
        End Function

        Friend Shared Function LookupTable(source As Object) As DataTable
            If TypeOf source Is DataTable Then Return DirectCast(source, DataTable)
            If TypeOf source Is DataView Then Return DirectCast(source, DataView).ToTable()
            If TypeOf source Is BindingSource Then Return LookupTable(DirectCast(source, BindingSource).List)
            Return Nothing
        End Function

        Public Overrides Function GetRowCellDisplayText(rowHandle As Integer, field As Object) As String
            Dim col = ColumnOf(field)
            If col Is Nothing Then Return Convert.ToString(GetRowCellValue(rowHandle, field))
            Return DisplayTextOf(rowHandle, col, GetRowCellValue(rowHandle, col), TryCast(EditorFor(rowHandle, col), DevExpress.XtraEditors.Repository.RepositoryItem))
        End Function

        ' The editor a row's cell shows its value with: the column's, unless the view asks the program per row.
        Friend Overridable Function EditorFor(h As Integer, col As GridColumn) As Object
            Return col.ColumnEdit
        End Function

        Friend Function DisplayTextOf(rowHandle As Integer, col As GridColumn, value As Object, Optional item As DevExpress.XtraEditors.Repository.RepositoryItem = Nothing) As String
            Dim e As New CustomColumnDisplayTextEventArgs(rowHandle, col, value, FormatValue(col, value, item))
            RaiseEvent CustomColumnDisplayText(Me, e)
            Return e.DisplayText
        End Function

        ' ---- focus and counts ----

        Public Overrides Property FocusedRowHandle As Integer
            Get
                Return _focused
            End Get
            Set(value As Integer)
                SetFocus(value, False)
            End Set
        End Property

        Friend Sub SetFocus(handle As Integer, force As Boolean)
            If handle = _focused AndAlso Not force Then Return
            Dim prev = _focused
            _focused = handle
            SyncFocusUI()
            If prev <> handle Then RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, handle))
        End Sub

        Public Overrides ReadOnly Property DataRowCount As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return Display.Where(Function(d) d.Kind <= 1).Count()
            End Get
        End Property

        Public ReadOnly Property IsLastRow As Boolean
            Get
                Return Rows.Count > 0 AndAlso _focused = Rows.Count - 1
            End Get
        End Property

        Public Overrides Function GetVisibleIndex(rowHandle As Integer) As Integer
            Dim n = 0
            For Each d In Display
                If d.Kind <= 1 OrElse d.Kind = 4 Then
                    If d.Handle = rowHandle Then Return n
                    n += 1
                End If
            Next
            Return -1
        End Function

        Friend Function DisplayIndexOf(rowHandle As Integer) As Integer
            Return Display.FindIndex(Function(d) d.Handle = rowHandle AndAlso (d.Kind <= 1 OrElse d.Kind = 4))
        End Function

        ' ---- UI hooks the concrete views fill ----

        Friend Overrides ReadOnly Property HostControl As Control
            Get
                Return Nothing
            End Get
        End Property
        Protected Overridable Sub RebuildUI()
        End Sub
        Protected Overridable Sub SyncFocusUI()
        End Sub
        Friend Overridable Sub RefreshRowUI(rowHandle As Integer)
        End Sub

        Friend Overrides Sub ExportRows(headers As List(Of String), rows As List(Of Object()))
            Dim cols = VisibleColumnList
            headers.AddRange(cols.Select(Function(c) c.Caption))
            For h = 0 To Me.Rows.Count - 1
                Dim hh = h
                rows.Add(cols.Select(Function(c)
                                         Dim v = GetRowCellValue(hh, c)
                                         Dim t = DisplayTextOf(hh, c, v)
                                         If v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso IsNumeric(v) AndAlso Not TypeOf v Is Boolean AndAlso t = Convert.ToString(v) AndAlso String.IsNullOrEmpty(c.DisplayFormat.FormatString) Then Return v
                                         Return CObj(t)
                                     End Function).ToArray())
            Next
        End Sub

        Friend Shared Sub RaiseButtonClick(item As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit, value As Object)
            item.RaiseButtonClick(New EditorValue(value), New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(If(item.Buttons.Count > 0, item.Buttons(0), Nothing)))
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo

    Public Class GridCellInfo
        Public Sub New(bounds As Rectangle)
            Me.Bounds = bounds
        End Sub
        Public ReadOnly Property Bounds As Rectangle
    End Class

    Public Class GridHitInfo
        Public Property RowHandle As Integer = DevExpress.XtraGrid.GridControl.InvalidRowHandle
        Public Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public Property InRowCell As Boolean
        Public Property InRow As Boolean
        Public Property InColumnPanel As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Drawing

    ''' <summary>e.Info of a footer cell draw: the column and the summary text.</summary>
    Public Class FooterCellInfoArgs
        Inherits DevExpress.Utils.Drawing.FooterCellInfoArgs
        Public Sub New(column As DevExpress.XtraGrid.Columns.GridColumn, displayText As String, bounds As Rectangle, cache As DevExpress.Utils.Drawing.GraphicsCache)
            Me.Column = column : Me.DisplayText = displayText : Me.Bounds = bounds : Me.Cache = cache
        End Sub
        Public ReadOnly Property Column As DevExpress.XtraGrid.Columns.GridColumn
    End Class

    ''' <summary>e.Info of a column header draw: its caption element.</summary>
    Public Class GridColumnInfoArgs
        Public Sub New(column As DevExpress.XtraGrid.Columns.GridColumn, bounds As Rectangle)
            Me.Column = column : Me.Bounds = bounds
            InnerElements.Add(New DevExpress.Utils.Drawing.DrawElementInfo())
        End Sub
        Public ReadOnly Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public ReadOnly Property Bounds As Rectangle
        Public ReadOnly Property InnerElements As New List(Of DevExpress.Utils.Drawing.DrawElementInfo)
    End Class

    Public Class HeaderPainter
        ''' <summary>
        ''' This does nothing here, so the info's inner elements keep the bounds they were created
        ''' with. DevExpress painters compute those bounds in this call.
        ''' </summary>
        Public Sub CalcObjectBounds(info As Object)
        End Sub
    End Class

End Namespace
