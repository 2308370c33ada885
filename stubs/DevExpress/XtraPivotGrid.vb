' Stand-in for DevExpress.XtraPivotGrid: a PivotGridControl that aggregates its DataSource into row, column
' and data fields (with column totals, row and column grand totals and CustomSummary), shows the result in a
' DataGridView and exports it to .xls.
Imports DevExpress.Data.PivotGrid

Namespace DevExpress.XtraPivotGrid

    Public Enum PivotArea
        RowArea
        ColumnArea
        FilterArea
        DataArea
    End Enum

    Public Enum PivotGridValueType
        Value
        Total
        GrandTotal
        CustomTotal
    End Enum

    Public Class PivotGridFieldAppearances
        Public ReadOnly Property Cell As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Header As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Value As New DevExpress.Utils.AppearanceObject()
    End Class

    Public Class PivotGridField
        Public Sub New(fieldName As String, area As PivotArea)
            Me.FieldName = fieldName : Me.Area = area : Caption = fieldName
        End Sub
        Public Property FieldName As String
        Public Property Area As PivotArea
        Public Property Caption As String
        Public Property Width As Integer = 100
        Public Property SummaryType As PivotSummaryType = PivotSummaryType.Sum
        Public ReadOnly Property Appearance As New PivotGridFieldAppearances()
        Friend AutoWidth As Boolean
        ''' <summary>
        ''' BestFit only sets a flag in this stub and changes no column width, unlike DevExpress,
        ''' which resizes the field to fit its values.
        ''' </summary>
        Public Sub BestFit()
            AutoWidth = True
        End Sub
    End Class

    Public Class PivotGridFieldCollection
        Inherits System.Collections.ObjectModel.Collection(Of PivotGridField)
        Default Public Overloads ReadOnly Property Item(fieldName As String) As PivotGridField
            Get
                Return Me.FirstOrDefault(Function(f) f.FieldName = fieldName)
            End Get
        End Property
        Public Overloads Function Add(fieldName As String, area As PivotArea) As PivotGridField
            Dim f As New PivotGridField(fieldName, area)
            Add(f)
            Return f
        End Function
    End Class

    Public Class PivotGridOptionsView
        Public Property ShowColumnGrandTotals As Boolean = True
        Public Property ShowRowGrandTotals As Boolean = True
        Public Property ShowColumnTotals As Boolean = True
        Public Property ShowRowTotals As Boolean = True
        Public Property ShowColumnHeaders As Boolean = True
        ''' <summary>
        ''' ShowDataHeaders, ShowFilterHeaders, ShowHorzLines and ShowVertLines are only stored in
        ''' this stub and change nothing on screen, unlike DevExpress, which shows or hides those
        ''' elements by them.
        ''' </summary>
        Public Property ShowDataHeaders As Boolean = True
        Public Property ShowFilterHeaders As Boolean = True
        Public Property ShowHorzLines As Boolean = True
        Public Property ShowVertLines As Boolean = True
        Public Property ShowTotalsForSingleValues As Boolean
        Public Property ShowGrandTotalsForSingleValues As Boolean
        Public Property RowTreeWidth As Integer
    End Class

    Public Class PivotGridOptionsDataField
        Public Property RowHeaderWidth As Integer
    End Class

    ''' <summary>One source row of a summary cell (e.CreateDrillDownDataSource), indexed by field name.</summary>
    Public Class PivotDrillDownDataRow
        Private ReadOnly _row As DataRowView
        Friend Sub New(row As DataRowView)
            _row = row
        End Sub
        Default Public ReadOnly Property Item(fieldName As String) As Object
            Get
                Dim v = _row(fieldName)
                Return If(IsDBNull(v), Nothing, v)
            End Get
        End Property
    End Class

    Public Class PivotGridCustomSummaryEventArgs
        Inherits EventArgs
        Private ReadOnly _rows As List(Of DataRowView)
        Friend Sub New(field As PivotGridField, rows As List(Of DataRowView))
            DataField = field : _rows = rows
        End Sub
        Public ReadOnly Property DataField As PivotGridField
        Public ReadOnly Property FieldName As String
            Get
                Return DataField.FieldName
            End Get
        End Property
        Public Property CustomValue As Object
        Public Function CreateDrillDownDataSource() As List(Of PivotDrillDownDataRow)
            Return _rows.Select(Function(r) New PivotDrillDownDataRow(r)).ToList()
        End Function
    End Class

    Public Class PivotFieldDisplayTextEventArgs
        Inherits EventArgs
        Friend Sub New(field As PivotGridField, dataField As PivotGridField, value As Object, valueType As PivotGridValueType, displayText As String)
            Me.Field = field : Me.DataField = dataField : Me.Value = value : Me.ValueType = valueType : Me.DisplayText = displayText
        End Sub
        Public ReadOnly Property Field As PivotGridField
        Public ReadOnly Property DataField As PivotGridField
        Public ReadOnly Property Value As Object
        Public ReadOnly Property ValueType As PivotGridValueType
        Public Property DisplayText As String
    End Class

    Public Class PivotGridControl
        Inherits UserControl
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly _dgv As New DataGridView() With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
            .RowHeadersVisible = False, .BackgroundColor = SystemColors.Window, .BorderStyle = BorderStyle.None, .AllowUserToResizeRows = False,
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize}
        Private _dataSource As Object
        Private _pending As Boolean

        ''' <summary>
        ''' Adding fields or changing their Area does not refresh the table in this stub; it is
        ''' rebuilt only when DataSource is set, when the handle is created or when
        ''' BestFitColumnArea runs, whereas DevExpress refreshes the pivot when its fields change.
        ''' </summary>
        Public ReadOnly Property Fields As New PivotGridFieldCollection()
        Public ReadOnly Property OptionsView As New PivotGridOptionsView()
        Public ReadOnly Property OptionsDataField As New PivotGridOptionsDataField()
        Public Event CustomSummary As EventHandler(Of PivotGridCustomSummaryEventArgs)
        Public Event FieldValueDisplayText As EventHandler(Of PivotFieldDisplayTextEventArgs)

        Public Sub New()
            _dgv.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True
            Controls.Add(_dgv)
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                RequestBuild()
            End Set
        End Property

        ' Fields are added after the DataSource, so the table is built once the current message is done (or on demand).
        Private Sub RequestBuild()
            If _pending Then Return
            If IsHandleCreated Then
                _pending = True
                BeginInvoke(New MethodInvoker(Sub()
                                                  _pending = False
                                                  Build()
                                              End Sub))
            End If
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Build()
        End Sub

        ''' <summary>
        ''' AutoResizeColumns here sizes every column, the row field columns included, where
        ''' DevExpress best-fits only the column area.
        ''' </summary>
        Public Sub BestFitColumnArea()
            Build()
            _dgv.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
        End Sub

        Private Function Source() As DataView
            If TypeOf _dataSource Is DataView Then Return DirectCast(_dataSource, DataView)
            If TypeOf _dataSource Is DataTable Then Return DirectCast(_dataSource, DataTable).DefaultView
            Return Nothing
        End Function

        ' Key of a row for the given fields (values joined); prefixes of the key identify totals.
        Private Shared Function KeyOf(r As DataRowView, flds As List(Of PivotGridField), n As Integer) As String
            Return String.Join(ChrW(1), flds.Take(n).Select(Function(f) Convert.ToString(r(f.FieldName))))
        End Function

        Private Function Aggregate(df As PivotGridField, rows As List(Of DataRowView)) As Object
            If df.SummaryType = PivotSummaryType.Custom Then
                Dim e As New PivotGridCustomSummaryEventArgs(df, rows)
                RaiseEvent CustomSummary(Me, e)
                Return e.CustomValue
            End If
            Dim nums = rows.Select(Function(r) r(df.FieldName)).Where(Function(v) Not IsDBNull(v) AndAlso IsNumeric(v)).Select(Function(v) CDec(v)).ToList()
            Select Case df.SummaryType
                Case PivotSummaryType.Count : Return rows.Count
                Case PivotSummaryType.Average : Return If(nums.Count = 0, Nothing, CObj(nums.Average()))
                Case PivotSummaryType.Min : Return If(nums.Count = 0, Nothing, CObj(nums.Min()))
                Case PivotSummaryType.Max : Return If(nums.Count = 0, Nothing, CObj(nums.Max()))
            End Select
            Return If(rows.Count = 0, Nothing, CObj(nums.Sum()))
        End Function

        Private Function FieldText(field As PivotGridField, df As PivotGridField, value As Object, type As PivotGridValueType, text As String) As String
            Dim e As New PivotFieldDisplayTextEventArgs(field, df, value, type, text)
            RaiseEvent FieldValueDisplayText(Me, e)
            Return e.DisplayText
        End Function

        ' Header lines and data lines of the pivot table, as shown and exported.
        Friend Sub Compute(headers As List(Of String), lines As List(Of Object()))
            Dim src = Source()
            Dim rowF = Fields.Where(Function(f) f.Area = PivotArea.RowArea).ToList()
            Dim colF = Fields.Where(Function(f) f.Area = PivotArea.ColumnArea).ToList()
            ' Only the first data-area field is summarized in this stub, and filter-area fields
            ' filter nothing, unlike DevExpress, which shows a value column for each data field
            ' and applies the chosen filter values.
            Dim df = Fields.FirstOrDefault(Function(f) f.Area = PivotArea.DataArea)
            If src Is Nothing OrElse df Is Nothing Then Return
            Dim all = src.Cast(Of DataRowView)().ToList()
            ' Column slots: (key, depth) ordered with each first-level total after its members, then the grand total.
            Dim colSlots As New List(Of Tuple(Of String, Integer, String))
            ' Groups are ordered by their values joined as text, so numbers and dates sort as
            ' strings ("10" before "9"), whereas DevExpress sorts field values by their own type.
            Dim colGroups = all.GroupBy(Function(r) KeyOf(r, colF, 1)).OrderBy(Function(g) g.Key).ToList()
            For Each g In colGroups
                Dim inner = g.Select(Function(r) KeyOf(r, colF, colF.Count)).Distinct().OrderBy(Function(k) k).ToList()
                For Each k In inner
                    Dim first = all.First(Function(r) KeyOf(r, colF, colF.Count) = k)
                    colSlots.Add(Tuple.Create(k, colF.Count, String.Join(vbLf, colF.Select(Function(f) FieldText(f, df, first(f.FieldName), PivotGridValueType.Value, Convert.ToString(first(f.FieldName)))))))
                Next
                ' Totals are made only for the first column field, and the same holds for rows
                ' below, unlike DevExpress, which adds totals for each outer field level.
                If colF.Count > 1 AndAlso OptionsView.ShowColumnTotals AndAlso (inner.Count > 1 OrElse OptionsView.ShowTotalsForSingleValues) Then
                    colSlots.Add(Tuple.Create(g.Key, 1, FieldText(colF(0), df, g.First()(colF(0).FieldName), PivotGridValueType.Total, g.Key & " Total")))
                End If
            Next
            If OptionsView.ShowRowGrandTotals AndAlso colF.Count > 0 AndAlso (colSlots.Count > 1 OrElse OptionsView.ShowGrandTotalsForSingleValues) Then
                colSlots.Add(Tuple.Create("", 0, FieldText(Nothing, df, Nothing, PivotGridValueType.GrandTotal, "Grand Total")))
            End If
            If colF.Count = 0 Then colSlots.Add(Tuple.Create("", 0, df.Caption))
            ' Row slots: each distinct row key in order, a total after each first-level group, then the grand total row.
            Dim rowSlots As New List(Of Tuple(Of String, Integer))
            For Each g In all.GroupBy(Function(r) KeyOf(r, rowF, 1)).OrderBy(Function(x) x.Key)
                Dim inner = g.Select(Function(r) KeyOf(r, rowF, rowF.Count)).Distinct().OrderBy(Function(k) k).ToList()
                rowSlots.AddRange(inner.Select(Function(k) Tuple.Create(k, rowF.Count)))
                If rowF.Count > 1 AndAlso OptionsView.ShowRowTotals AndAlso (inner.Count > 1 OrElse OptionsView.ShowTotalsForSingleValues) Then rowSlots.Add(Tuple.Create(g.Key, 1))
            Next
            If OptionsView.ShowColumnGrandTotals AndAlso rowF.Count > 0 Then rowSlots.Add(Tuple.Create("", 0))
            headers.AddRange(rowF.Select(Function(f) If(OptionsView.ShowColumnHeaders, f.Caption, "")))
            headers.AddRange(colSlots.Select(Function(c) c.Item3))
            Dim prev As String() = {}
            For Each rs In rowSlots
                Dim rowsIn = all.Where(Function(r) KeyOf(r, rowF, rs.Item2) = rs.Item1).ToList()
                Dim line As New List(Of Object)
                If rs.Item2 = 0 Then
                    line.Add("Grand Total")
                    line.AddRange(Enumerable.Repeat(Of Object)("", rowF.Count - 1))
                ElseIf rs.Item2 < rowF.Count Then
                    line.Add(FieldText(rowF(0), df, rowsIn(0)(rowF(0).FieldName), PivotGridValueType.Total, rs.Item1 & " Total"))
                    line.AddRange(Enumerable.Repeat(Of Object)("", rowF.Count - 1))
                    prev = {}
                Else
                    Dim vals = rowF.Select(Function(f) Convert.ToString(rowsIn(0)(f.FieldName))).ToArray()
                    For i = 0 To rowF.Count - 1
                        Dim same = i < prev.Length AndAlso prev.Take(i + 1).SequenceEqual(vals.Take(i + 1))
                        line.Add(If(same, "", FieldText(rowF(i), df, rowsIn(0)(rowF(i).FieldName), PivotGridValueType.Value, vals(i))))
                    Next
                    prev = vals
                End If
                For Each cs In colSlots
                    Dim cells = rowsIn.Where(Function(r) KeyOf(r, colF, cs.Item2) = cs.Item1).ToList()
                    line.Add(If(cells.Count = 0, Nothing, Aggregate(df, cells)))
                Next
                lines.Add(line.ToArray())
            Next
        End Sub

        Private Sub Build()
            Dim headers As New List(Of String), lines As New List(Of Object())
            Compute(headers, lines)
            _dgv.Rows.Clear()
            _dgv.Columns.Clear()
            Dim rowFields = Fields.Where(Function(f) f.Area = PivotArea.RowArea).ToList()
            For i = 0 To headers.Count - 1
                Dim c As New DataGridViewTextBoxColumn() With {.HeaderText = headers(i), .SortMode = DataGridViewColumnSortMode.NotSortable}
                If i < rowFields.Count Then
                    c.Width = rowFields(i).Width
                    If rowFields(i).Appearance.Cell.TextOptions.WordWrap.ToString() = "Wrap" Then c.DefaultCellStyle.WrapMode = DataGridViewTriState.True
                    c.DefaultCellStyle.BackColor = SystemColors.Control
                End If
                _dgv.Columns.Add(c)
            Next
            For Each l In lines
                _dgv.Rows.Add(l)
            Next
            _dgv.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        End Sub

        Public Sub ExportToXls(path As String)
            Dim headers As New List(Of String), lines As New List(Of Object())
            Compute(headers, lines)
            DevExpress.XtraGrid.XlsWriter.Write(path, headers, lines)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
