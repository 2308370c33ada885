' Stand-in for DevExpress.XtraGrid and DevExpress.XtraGrid.Columns: a GridControl (UserControl) that hosts its
' main view's Windows Forms control, the column, sort-info and summary types, and an .xls writer (NPOI).
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    Public Enum ColumnSortMode
        [Default]
        Value
        DisplayText
        Custom
    End Enum

    Public Enum FormatConditionEnum
        None
        Equal
        NotEqual
        Less
        Greater
    End Enum

    Public Class StyleFormatCondition
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public Property Column As Columns.GridColumn
        Public Property Condition As FormatConditionEnum
        Public Property Value1 As Object
    End Class

    Public Class GridSummaryItem
        Public Property SummaryType As DevExpress.Data.SummaryItemType
        Public Property FieldName As String
        Public Property DisplayFormat As String
        Public Property Tag As Object
        Public Property ShowInGroupColumnFooter As Columns.GridColumn
        Public Property SummaryValue As Object

        ' Sum/Average/Count/Min/Max over the given values; Custom and None give Nothing.
        Friend Function Calculate(values As IEnumerable(Of Object)) As Object
            Dim nums = values.Where(Function(v) v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso IsNumeric(v)).Select(Function(v) CDec(v)).ToList()
            Select Case SummaryType
                Case DevExpress.Data.SummaryItemType.Sum : Return nums.Sum()
                Case DevExpress.Data.SummaryItemType.Average : Return If(nums.Count = 0, CObj(Nothing), nums.Average())
                Case DevExpress.Data.SummaryItemType.Count : Return values.Count()
                Case DevExpress.Data.SummaryItemType.Min : Return If(nums.Count = 0, CObj(Nothing), nums.Min())
                Case DevExpress.Data.SummaryItemType.Max : Return If(nums.Count = 0, CObj(Nothing), nums.Max())
            End Select
            Return Nothing
        End Function

        Friend Function FormatValue(v As Object) As String
            If v Is Nothing Then Return ""
            Return GridFormat.Apply(If(String.IsNullOrEmpty(DisplayFormat), "{0}", DisplayFormat), v)
        End Function
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As DevExpress.Data.SummaryItemType)
            Me.SummaryType = summaryType
        End Sub
        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String)
            Me.New(summaryType, fieldName, displayFormat, Nothing)
        End Sub
        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String, tag As Object)
            Me.SummaryType = summaryType : Me.FieldName = fieldName : Me.DisplayFormat = displayFormat : Me.Tag = tag
        End Sub
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, showInColumn As Columns.GridColumn, displayFormat As String)
            Me.New(summaryType, fieldName, showInColumn, displayFormat, Nothing)
        End Sub
        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, showInColumn As Columns.GridColumn, displayFormat As String, tag As Object)
            Me.SummaryType = summaryType : Me.FieldName = fieldName : ShowInGroupColumnFooter = showInColumn : Me.DisplayFormat = displayFormat : Me.Tag = tag
        End Sub
    End Class

    ' Designer-only option holders.
    Public Class LookAndFeelSettings
        Public Property SkinName As String
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property Style As Object
    End Class

    Public Class NavigatorSettings
        Public Property Margin As Padding
    End Class

    ''' <summary>Hosts the main view's control (a DataGridView for a GridView, a card panel for a LayoutView).</summary>
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Public Const NewItemRowHandle As Integer = Integer.MinValue + 1
        Public Const AutoFilterRowHandle As Integer = Integer.MinValue + 2

        Private _mainView As BaseView
        Private _dataSource As Object
        Private ReadOnly _caption As New Label With {.Dock = DockStyle.Top, .AutoSize = False, .Height = 24, .Visible = False, .TextAlign = ContentAlignment.MiddleCenter}

        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property RepositoryItems As New List(Of DevExpress.XtraEditors.Repository.RepositoryItem)
        Public ReadOnly Property LookAndFeel As New LookAndFeelSettings()
        Public ReadOnly Property EmbeddedNavigator As New NavigatorSettings()
        Public Property ShowOnlyPredefinedDetails As Boolean
        Public Property IsPrinting As Boolean
        Public Property DataMember As String
        Public Event ProcessGridKey As KeyEventHandler

        Public Sub New()
            Controls.Add(_caption)
        End Sub

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                If _mainView Is value Then Return
                If _mainView IsNot Nothing Then Controls.Remove(_mainView.HostControl)
                _mainView = value
                If value Is Nothing Then Return
                If Not ViewCollection.Contains(value) Then ViewCollection.Add(value)
                value.GridControl = Me
                Dim host = value.HostControl
                host.Dock = DockStyle.Fill
                Controls.Add(host)
                host.BringToFront()
                value.DataSourceChanged()
            End Set
        End Property

        ''' <summary>
        ''' Always the main view here; DevExpress reports a detail view when one has focus.
        ''' </summary>
        Public ReadOnly Property FocusedView As BaseView
            Get
                Return _mainView
            End Get
        End Property

        Public ReadOnly Property DefaultView As BaseView
            Get
                Return _mainView
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                If _mainView IsNot Nothing Then _mainView.DataSourceChanged()
            End Set
        End Property

        ' The list the views read: a DataView over the DataSource (DataTable, DataView or DataSet + DataMember).
        Friend Function SourceList() As DataView
            Dim ds = _dataSource
            If TypeOf ds Is BindingSource Then ds = DirectCast(ds, BindingSource).List
            If TypeOf ds Is DataView Then Return DirectCast(ds, DataView)
            If TypeOf ds Is DataTable Then Return DirectCast(ds, DataTable).DefaultView
            If TypeOf ds Is DataSet Then
                Dim set1 = DirectCast(ds, DataSet)
                If set1.Tables.Count = 0 Then Return Nothing
                Return If(String.IsNullOrEmpty(DataMember), set1.Tables(0), set1.Tables(DataMember)).DefaultView
            End If
            ' Only DataTable, DataView and DataSet sources give rows, directly or through a
            ' BindingSource; any other list, which DevExpress would bind, yields Nothing and so no
            ' rows.
            Return Nothing
        End Function

        Friend Sub ShowCaption(text As String, visible As Boolean, font As Font, foreColor As Color)
            _caption.Text = text
            _caption.Visible = visible
            If font IsNot Nothing Then _caption.Font = font
            If foreColor <> Color.Empty Then _caption.ForeColor = foreColor
        End Sub

        Friend Sub RaiseProcessGridKey(e As KeyEventArgs)
            RaiseEvent ProcessGridKey(Me, e)
        End Sub

        Friend Sub ForwardMouseLeave(e As EventArgs)
            OnMouseLeave(e)
        End Sub

        Friend Sub ForwardGotFocus(e As EventArgs)
            OnGotFocus(e)
        End Sub

        Public Sub RefreshDataSource()
            If _mainView IsNot Nothing Then _mainView.RefreshData()
        End Sub

        ''' <summary>
        ''' This only refreshes the main view's data, as there is no deferred initialization to
        ''' finish here.
        ''' </summary>
        Public Sub ForceInitialize()
            If _mainView IsNot Nothing Then _mainView.RefreshData()
        End Sub

        ''' <summary>
        ''' The file is written with NPOI from the headers and rows the main view supplies, not by
        ''' the DevExpress exporter, so only cell values reach the workbook, without appearance or
        ''' summaries.
        ''' </summary>
        Public Sub ExportToXls(path As String)
            If _mainView Is Nothing Then Return
            Dim headers As New List(Of String), rows As New List(Of Object())
            _mainView.ExportRows(headers, rows)
            XlsWriter.Write(path, headers, rows)
        End Sub

        ''' <summary>
        ''' Both init calls do nothing here, so changes made between them take effect at once rather
        ''' than being deferred until EndInit as in DevExpress.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Display formats as the designers write them: "{0:C0}", "C2", "{0:d}%".</summary>
    Friend Module GridFormat
        Function Apply(format As String, value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If String.IsNullOrEmpty(format) Then Return Convert.ToString(value)
            Try
                If format.Contains("{0") Then Return String.Format(format, value)
                Return String.Format("{0:" & format & "}", value)
            Catch ex As FormatException
                Return Convert.ToString(value)
            End Try
        End Function
    End Module

    ''' <summary>Writes a header row and data rows to a real .xls workbook (NPOI HSSF).</summary>
    Friend Module XlsWriter
        Sub Write(path As String, headers As IList(Of String), rows As IList(Of Object()))
            Dim wb As New NPOI.HSSF.UserModel.HSSFWorkbook()
            Dim sheet = wb.CreateSheet("Sheet1")
            Dim r = sheet.CreateRow(0)
            For i = 0 To headers.Count - 1
                r.CreateCell(i).SetCellValue(headers(i))
            Next
            For n = 0 To rows.Count - 1
                r = sheet.CreateRow(n + 1)
                For i = 0 To rows(n).Length - 1
                    Dim v = rows(n)(i)
                    Dim c = r.CreateCell(i)
                    If v Is Nothing OrElse IsDBNull(v) Then
                        Continue For
                    ElseIf TypeOf v Is String Then
                        c.SetCellValue(CStr(v))
                    ElseIf TypeOf v Is Boolean Then
                        c.SetCellValue(CBool(v))
                    ElseIf TypeOf v Is Date Then
                        ' Dates are written as text in the current culture's short date format,
                        ' not as date cells; a null or DBNull value leaves its created cell empty.
                        c.SetCellValue(CDate(v).ToShortDateString())
                    ElseIf IsNumeric(v) Then
                        c.SetCellValue(CDbl(v))
                    Else
                        c.SetCellValue(v.ToString())
                    End If
                Next
            Next
            Using fs As New IO.FileStream(path, IO.FileMode.Create, IO.FileAccess.Write)
                wb.Write(fs)
            End Using
        End Sub
    End Module

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowMove As Boolean = True
        Public Property ShowCaption As Boolean = True
        Public Property AllowGroup As Object
        Public Property AllowIncrementalSearch As Boolean = True
        Public Property AllowMerge As Object
        Public Property AllowShowHide As Boolean = True
        Public Property AllowSize As Boolean = True
        Public Property AllowSort As Object
        Public Property FixedWidth As Boolean
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property ShowInExpressionEditor As Boolean = True
        Public Property TabStop As Boolean = True
    End Class

    Public Class OptionsColumnFilter
        Public Property AllowAutoFilter As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowFilterModeChanging As Object
    End Class

    Public Class FormatInfo
        Public Property FormatString As String = ""
        Public Property FormatType As Object
    End Class

    Public Class GridColumn
        Inherits Component

        Private _visible As Boolean
        Private _visibleIndex As Integer = -1
        Friend View As ColumnView
        Friend Order As Integer

        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property CustomizationCaption As String
        Public Property ToolTip As String
        Public Property Tag As Object
        Public Property Width As Integer = 75
        Public Property MinWidth As Integer
        Public Property MaxWidth As Integer
        Public Property ColumnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
        Public Property SortMode As ColumnSortMode = ColumnSortMode.Default
        Public Property UnboundType As DevExpress.Data.UnboundColumnType
        Public Property UnboundExpression As String
        Public ReadOnly Property AppearanceCell As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property AppearanceHeader As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property OptionsColumn As New OptionsColumn()
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter()
        Public ReadOnly Property DisplayFormat As New FormatInfo()
        Public ReadOnly Property GroupFormat As New FormatInfo()
        Public ReadOnly Property Summary As New List(Of GridSummaryItem)

        Public ReadOnly Property SummaryItem As GridSummaryItem
            Get
                If Summary.Count = 0 Then Summary.Add(New GridColumnSummaryItem())
                ' The value over the rows as they are now, not only as the footer last painted it.
                Dim item = Summary(0), f = If(String.IsNullOrEmpty(item.FieldName), FieldName, item.FieldName)
                If View IsNot Nothing Then item.SummaryValue = item.Calculate(Enumerable.Range(0, View.DataRowCount).Select(Function(h) View.GetRowCellValue(h, f)).ToList())
                Return item
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Not value Then _visibleIndex = -1 Else If _visibleIndex < 0 Then _visibleIndex = Integer.MaxValue
                If View IsNot Nothing Then View.LayoutChanged()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                If Not _visible Then Return -1
                If View IsNot Nothing Then Return View.VisibleColumnList.IndexOf(Me)
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = value
                _visible = value >= 0
                If View IsNot Nothing Then View.LayoutChanged()
            End Set
        End Property

        Friend ReadOnly Property RawVisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
        End Property

        ' -1 unless the view groups by this column (the first GroupCount sort infos).
        Public Property GroupIndex As Integer
            Get
                If View Is Nothing Then Return -1
                Dim i = View.SortInfo.IndexOf(Me)
                Return If(i >= 0 AndAlso i < View.SortInfo.GroupCount, i, -1)
            End Get
            Set(value As Integer)
                If View IsNot Nothing Then View.SortInfo.SetGroupIndex(Me, value)
            End Set
        End Property

        Friend ReadOnly Property IsEditable As Boolean
            Get
                Return OptionsColumn.AllowEdit AndAlso Not OptionsColumn.ReadOnly AndAlso
                    (ColumnEdit Is Nothing OrElse Not ColumnEdit.ReadOnly)
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return If(String.IsNullOrEmpty(Caption), FieldName, Caption)
        End Function
    End Class

    Public Class LayoutViewColumn
        Inherits GridColumn
        Private _field As DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Public Property LayoutViewField As DevExpress.XtraGrid.Views.Layout.LayoutViewField
            Get
                Return _field
            End Get
            Set(value As DevExpress.XtraGrid.Views.Layout.LayoutViewField)
                _field = value
                If value IsNot Nothing Then value.Column = Me
            End Set
        End Property
    End Class

    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)
        Private ReadOnly _view As ColumnView

        Friend Sub New(view As ColumnView)
            _view = view
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return If(Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase)),
                    Me.FirstOrDefault(Function(c) c.Name = fieldName))
            End Get
        End Property

        Public Sub AddRange(columns As IEnumerable(Of GridColumn))
            For Each c In columns
                Add(c)
            Next
        End Sub

        Public Function AddField(fieldName As String) As GridColumn
            Dim c As New GridColumn With {.FieldName = fieldName, .Caption = fieldName, .Name = "col" & fieldName}
            Add(c)
            Return c
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.View = _view
            item.Order = Count
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class GridColumnSortInfo
        Public Sub New(column As GridColumn, sortOrder As DevExpress.Data.ColumnSortOrder)
            Me.Column = column : Me.SortOrder = sortOrder
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As DevExpress.Data.ColumnSortOrder
    End Class

    ''' <summary>The view's sort columns; the first GroupCount of them group the rows.</summary>
    Public Class GridColumnSortInfoCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumnSortInfo)
        Private ReadOnly _view As ColumnView
        Public Property GroupCount As Integer

        Friend Sub New(view As ColumnView)
            _view = view
        End Sub

        Public Sub AddRange(infos As IEnumerable(Of GridColumnSortInfo))
            For Each i In infos
                Add(i)
            Next
            _view.Rebuild()
        End Sub

        Public Sub ClearAndAddRange(infos As IEnumerable(Of GridColumnSortInfo), groupCount As Integer)
            Clear()
            Me.GroupCount = groupCount
            AddRange(infos)
        End Sub

        Public Sub ClearAndAddRange(infos As IEnumerable(Of GridColumnSortInfo))
            ClearAndAddRange(infos, 0)
        End Sub

        Public Overloads Function IndexOf(column As GridColumn) As Integer
            For i = 0 To Count - 1
                If Me(i).Column Is column Then Return i
            Next
            Return -1
        End Function

        Friend Sub SetGroupIndex(column As GridColumn, index As Integer)
            Dim i = IndexOf(column)
            If i >= 0 AndAlso i < GroupCount Then RemoveAt(i) : GroupCount -= 1
            If index >= 0 Then
                Insert(Math.Min(index, GroupCount), New GridColumnSortInfo(column, DevExpress.Data.ColumnSortOrder.Ascending))
                GroupCount += 1
            End If
            _view.Rebuild()
        End Sub
    End Class

End Namespace
