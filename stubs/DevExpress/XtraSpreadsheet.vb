' Stand-in for DevExpress.XtraSpreadsheet (and .UI): SpreadsheetControl keeps an NPOI workbook
' (.xlsx / .xls), shows the active sheet in a DataGridView of cells and raises CellValueChanged
' when the user edits a cell. Written from this program's calls only.
Imports System.IO
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util
Imports NPOI.XSSF.UserModel
Imports NPOI.HSSF.UserModel
Imports DevExpress.Spreadsheet

Namespace DevExpress.XtraSpreadsheet

    Public Enum DocumentCapability
        [Default]
        Disabled
        Enabled
        Hidden
    End Enum

    Public Class SpreadsheetCellEventArgs
        Inherits EventArgs
        Public Sub New(rowIndex As Integer, columnIndex As Integer)
            Me.RowIndex = rowIndex : Me.ColumnIndex = columnIndex
        End Sub
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property ColumnIndex As Integer
    End Class

    Public Class SpreadsheetControl
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public Event CellValueChanged(sender As Object, e As SpreadsheetCellEventArgs)

        Private _wb As IWorkbook
        Private _path As String = ""
        Private _active As Worksheet
        Private ReadOnly _styles As New Dictionary(Of String, ICellStyle)
        ''' <summary>
        ''' Undo and redo hold only values typed into the grid, each as {sheet, row, column, old
        ''' value, new value}; DevExpress also undoes formatting and other edits.
        ''' </summary>
        Private ReadOnly _undo As New Stack(Of Object()), _redo As New Stack(Of Object())
        Private ReadOnly _grid As New DataGridView With {.Dock = DockStyle.Fill, .VirtualMode = True, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .AllowUserToResizeRows = False, .RowHeadersWidth = 56, .BackgroundColor = SystemColors.Window}
        Private ReadOnly _tabs As New TabControl With {.Dock = DockStyle.Bottom, .Height = 24, .Alignment = TabAlignment.Bottom}
        Private ReadOnly _sf As New StringFormat With {.LineAlignment = StringAlignment.Center, .FormatFlags = StringFormatFlags.NoWrap}
        Friend Evaluator As IFormulaEvaluator
        Friend ReadOnly Formatter As New DataFormatter(Globalization.CultureInfo.CurrentCulture)

        Public Property MenuManager As Object
        Public ReadOnly Property Options As New SpreadsheetControlOptions

        Public Sub New()
            Controls.Add(_grid) : Controls.Add(_tabs)
            AddHandler _grid.CellValueNeeded, Sub(s, e) e.Value = ActiveWorksheet.Cells(e.RowIndex, e.ColumnIndex).DisplayText
            AddHandler _grid.CellValuePushed, AddressOf GridCellPushed
            AddHandler _grid.CellFormatting, AddressOf GridCellFormatting
            AddHandler _grid.CellPainting, AddressOf GridCellPainting
            AddHandler _tabs.SelectedIndexChanged, Sub(s, e) If _tabs.SelectedIndex >= 0 AndAlso _wb IsNot Nothing Then ShowSheet(_tabs.SelectedIndex)
            Dim wb As New XSSFWorkbook()
            wb.CreateSheet("Sheet1")
            Attach(wb)
        End Sub

        Public ReadOnly Property ActiveWorksheet As Worksheet
            Get
                Return _active
            End Get
        End Property

        ''' <summary>Loads an .xlsx or .xls file (format from its content) into the control.</summary>
        Public Sub LoadDocument(fileName As String)
            Dim ms As New MemoryStream(File.ReadAllBytes(fileName))
            Attach(WorkbookFactory.Create(ms))
            _path = fileName
        End Sub

        ''' <summary>Saves the workbook; the file's extension picks .xls or .xlsx.</summary>
        Public Sub SaveDocument(fileName As String)
            Dim wantXls = Path.GetExtension(fileName).Equals(".xls", StringComparison.OrdinalIgnoreCase)
            Dim wb = _wb
            ' When the extension asks for the other format, ConvertTo copies only values, formulas
            ' and the widths of the first 41 columns, so styles, fills and merged cells are lost,
            ' unlike DevExpress, which keeps formatting when saving.
            If wantXls <> (TypeOf _wb Is HSSFWorkbook) Then wb = ConvertTo(If(wantXls, CType(New HSSFWorkbook(), IWorkbook), New XSSFWorkbook()))
            Using fs As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                wb.Write(fs)
            End Using
        End Sub

        Private Sub Attach(wb As IWorkbook)
            _wb = wb
            _styles.Clear() : _undo.Clear() : _redo.Clear()
            Evaluator = wb.GetCreationHelper().CreateFormulaEvaluator()
            _tabs.TabPages.Clear()
            For i = 0 To wb.NumberOfSheets - 1
                _tabs.TabPages.Add(wb.GetSheetName(i))
            Next
            ' The sheet tab strip is hidden for a workbook of one sheet; DevExpress shows the tab
            ' even then.
            _tabs.Visible = wb.NumberOfSheets > 1
            Dim idx = Math.Max(0, Math.Min(wb.ActiveSheetIndex, wb.NumberOfSheets - 1))
            If _tabs.TabCount > 0 Then _tabs.SelectedIndex = idx
            ShowSheet(idx)
        End Sub

        Private Sub ShowSheet(index As Integer)
            If _active IsNot Nothing AndAlso _active.Sheet Is _wb.GetSheetAt(index) Then Return
            _active = New Worksheet(Me, _wb.GetSheetAt(index))
            Dim sh = _active.Sheet, cols = 0
            For r = 0 To sh.LastRowNum
                Dim row = sh.GetRow(r)
                If row IsNot Nothing Then cols = Math.Max(cols, row.LastCellNum)
            Next
            _grid.Rows.Clear() : _grid.Columns.Clear()
            ' Only max(used columns + 3, 12) columns are made, e.g. 12 for a sheet whose widest
            ' row has 4 cells, whereas DevExpress shows every column of the sheet.
            For c = 0 To Math.Max(cols + 3, 12) - 1
                Dim col As New DataGridViewTextBoxColumn With {.HeaderText = CellReference.ConvertNumToColString(c), .SortMode = DataGridViewColumnSortMode.NotSortable}
                col.Width = Math.Max(30, CInt(sh.GetColumnWidth(c) / 256.0 * 7 + 5))
                _grid.Columns.Add(col)
            Next
            ' Rows likewise stop at max(last row index + 21, 100), e.g. 221 when the last used row
            ' index is 200, so cells further down can't be reached by scrolling.
            _grid.RowCount = Math.Max(sh.LastRowNum + 21, 100)
            For r = 0 To _grid.RowCount - 1
                _grid.Rows(r).HeaderCell.Value = CStr(r + 1)
                Dim row = sh.GetRow(r)
                If row IsNot Nothing AndAlso row.Height > 0 Then _grid.Rows(r).Height = Math.Max(18, CInt(row.HeightInPoints * 96 / 72))
            Next
            RefreshSheet()
        End Sub

        Friend Sub RefreshSheet()
            Dim frozen = _active.FrozenRows
            ' Only the first 50 rows can be frozen, so a larger FrozenRows count is cut to 50.
            For r = 0 To Math.Min(_grid.RowCount, 50) - 1
                _grid.Rows(r).Frozen = r < frozen
            Next
            _grid.Invalidate()
        End Sub

        ''' <summary>A copy of the cell style with a solid fill, made once per style and colour.</summary>
        Friend Function FillStyle(baseStyle As ICellStyle, color As Color) As ICellStyle
            Dim key = baseStyle.Index & ":" & color.ToArgb()
            Dim st As ICellStyle = Nothing
            If _styles.TryGetValue(key, st) Then Return st
            st = _wb.CreateCellStyle()
            st.CloneStyleFrom(baseStyle)
            st.FillPattern = FillPattern.SolidForeground
            If TypeOf _wb Is HSSFWorkbook Then
                st.FillForegroundColor = CType(_wb, HSSFWorkbook).GetCustomPalette().FindSimilarColor(color.R, color.G, color.B).Indexed
            Else
                CType(st, XSSFCellStyle).SetFillForegroundColor(New XSSFColor(New Byte() {255, color.R, color.G, color.B}))
            End If
            _styles(key) = st
            Return st
        End Function

        Private Function RawValue(r As Integer, c As Integer) As Object
            Dim cell = _active.Sheet.GetRow(r)?.GetCell(c)
            If cell IsNot Nothing AndAlso cell.CellType = CellType.Formula Then Return "=" & cell.CellFormula
            Return _active.Cells(r, c).Value
        End Function

        Private Sub GridCellPushed(sender As Object, e As DataGridViewCellValueEventArgs)
            Dim text = If(e.Value Is Nothing, "", e.Value.ToString())
            Dim v As Object = text
            Dim d As Double
            If Double.TryParse(text, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, d) Then v = d
            _undo.Push(New Object() {_active.Sheet, e.RowIndex, e.ColumnIndex, RawValue(e.RowIndex, e.ColumnIndex), v})
            _redo.Clear()
            _active.Cells(e.RowIndex, e.ColumnIndex).Value = v
            RaiseEvent CellValueChanged(Me, New SpreadsheetCellEventArgs(e.RowIndex, e.ColumnIndex))
        End Sub

        Private Sub GridCellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim cell = _active.Cells(e.RowIndex, e.ColumnIndex), fill = cell.FillColor
            If Not fill.IsEmpty Then e.CellStyle.BackColor = fill
            If TypeOf cell.Value Is Double Then e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End Sub

        ' A cell's text is drawn by DrawCellText, so that it runs on across the empty cells to its right (a number keeps the grid's own look).
        Private Sub GridCellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse TypeOf _active.Cells(e.RowIndex, e.ColumnIndex).Value Is Double Then Return
            e.Paint(e.ClipBounds, e.PaintParts And Not DataGridViewPaintParts.ContentForeground)
            Using b As New SolidBrush(If((e.State And DataGridViewElementStates.Selected) <> 0, e.CellStyle.SelectionForeColor, e.CellStyle.ForeColor))
                DrawCellText(e.Graphics, e.RowIndex, e.ColumnIndex, e.CellBounds, e.CellStyle.Font, b)
            End Using
            e.Handled = True
        End Sub

        ''' <summary>Draws within a cell's bounds its own text, or the part of a text from its left that runs on across empty cells to it
        ''' (numbers don't run on).</summary>
        Private Sub DrawCellText(g As Graphics, r As Integer, c As Integer, bounds As Rectangle, font As Font, brush As Brush)
            Dim k = c, left = 0
            While k > 0 AndAlso _active.Cells(r, k).DisplayText = ""
                k -= 1 : left += _grid.Columns(k).Width
            End While
            If k < c AndAlso TypeOf _active.Cells(r, k).Value IsNot String Then Return
            Dim state = g.Save()
            g.IntersectClip(bounds)
            g.DrawString(_active.Cells(r, k).DisplayText, font, brush, New RectangleF(bounds.X - left + 2, bounds.Y, left + 10000, bounds.Height), _sf)
            g.Restore(state)
        End Sub

        ''' <summary>Runs a bar command: FileSave, FileUndo, FileRedo.</summary>
        Friend Sub RunCommand(name As String)
            ' Command names other than these three are ignored, though DevExpress bar items run
            ' many more.
            Select Case name
                Case "FileSave"
                    ' A workbook not loaded from a file has no path, so FileSave does nothing,
                    ' where DevExpress asks for a file name; SaveDocument does not set the path
                    ' either.
                    If _path <> "" Then SaveDocument(_path)
                Case "FileUndo", "FileRedo"
                    Dim from = If(name = "FileUndo", _undo, _redo), [to] = If(name = "FileUndo", _redo, _undo)
                    If from.Count = 0 Then Return
                    Dim u = from.Pop()
                    [to].Push(u)
                    Dim idx = _wb.GetSheetIndex(CType(u(0), ISheet))
                    If _tabs.TabCount > idx Then _tabs.SelectedIndex = idx
                    ShowSheet(idx)
                    _active.Cells(CInt(u(1)), CInt(u(2))).Value = If(name = "FileUndo", u(3), u(4))
                    RaiseEvent CellValueChanged(Me, New SpreadsheetCellEventArgs(CInt(u(1)), CInt(u(2))))
            End Select
        End Sub

        ''' <summary>Copies the values and formulas into a workbook of the other file format.</summary>
        Private Function ConvertTo(target As IWorkbook) As IWorkbook
            For i = 0 To _wb.NumberOfSheets - 1
                Dim src = _wb.GetSheetAt(i), dst = target.CreateSheet(src.SheetName)
                For r = 0 To src.LastRowNum
                    Dim row = src.GetRow(r)
                    If row Is Nothing Then Continue For
                    Dim nr = dst.CreateRow(r)
                    For Each c As ICell In row.Cells
                        Dim nc = nr.CreateCell(c.ColumnIndex)
                        Select Case c.CellType
                            Case CellType.Numeric : nc.SetCellValue(c.NumericCellValue)
                            Case CellType.String : nc.SetCellValue(c.StringCellValue)
                            Case CellType.Boolean : nc.SetCellValue(c.BooleanCellValue)
                            Case CellType.Formula : nc.SetCellFormula(c.CellFormula)
                        End Select
                    Next
                Next
                For c = 0 To 40
                    dst.SetColumnWidth(c, src.GetColumnWidth(c))
                Next
            Next
            Return target
        End Function

        ''' <summary>The sheet's used cells drawn under the grid: what Control.DrawToBitmap (printing) captures.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics, sh = _active.Sheet, y = 0
            g.Clear(Color.White)
            For r = 0 To Math.Min(sh.LastRowNum, _grid.RowCount - 1)
                Dim h = _grid.Rows(r).Height, x = 0
                For c = 0 To _grid.ColumnCount - 1
                    Dim w = _grid.Columns(c).Width, cell = _active.Cells(r, c), rect As New Rectangle(x, y, w, h)
                    If Not cell.FillColor.IsEmpty Then
                        Using b As New SolidBrush(cell.FillColor)
                            g.FillRectangle(b, rect)
                        End Using
                    End If
                    g.DrawRectangle(Pens.LightGray, rect)
                    DrawCellText(g, r, c, rect, _grid.Font, Brushes.Black)
                    x += w
                    If x > Width Then Exit For
                Next
                y += h
                If y > Height Then Exit For
            Next
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ' Designer-set options: plain values.
    Public Class SpreadsheetControlOptions
        Public ReadOnly Property Behavior As New SpreadsheetBehaviorOptions
        Public ReadOnly Property Export As New SpreadsheetExportOptions
        Public ReadOnly Property Import As New SpreadsheetImportOptions
    End Class
    ''' <summary>
    ''' Nothing in this file reads these capabilities, so setting Copy, Drag or Worksheet.Delete to
    ''' Disabled or Hidden changes nothing, unlike in DevExpress.
    ''' </summary>
    Public Class SpreadsheetBehaviorOptions
        Public Property Copy As DocumentCapability
        Public Property CreateNew As DocumentCapability
        Public Property Cut As DocumentCapability
        Public Property Drag As DocumentCapability
        Public Property Drop As DocumentCapability
        Public ReadOnly Property Worksheet As New SpreadsheetWorksheetBehaviorOptions
    End Class
    Public Class SpreadsheetWorksheetBehaviorOptions
        Public Property Delete As DocumentCapability
        Public Property Hide As DocumentCapability
        Public Property Insert As DocumentCapability
        Public Property Rename As DocumentCapability
    End Class
    Public Class SpreadsheetTextOptions
        Public Property Culture As Globalization.CultureInfo
        Public Property ValueSeparator As Char = ","c
    End Class
    Public Class SpreadsheetExportOptions
        Public ReadOnly Property Csv As New SpreadsheetTextOptions
        Public ReadOnly Property Txt As New SpreadsheetTextOptions
    End Class
    Public Class SpreadsheetImportOptions
        Public ReadOnly Property Csv As New SpreadsheetTextOptions
        Public ReadOnly Property Txt As New SpreadsheetTextOptions
        Public Property ThrowExceptionOnInvalidDocument As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraSpreadsheet.UI

    Public Class CommonBar
        Inherits DevExpress.XtraBars.Bar
        Public Property Control As SpreadsheetControl
    End Class

    ''' <summary>A bar button that runs its CommandName on the controller's spreadsheet.</summary>
    Public Class SpreadsheetCommandBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem
        Private _command As String = ""
        Friend Target As SpreadsheetControl
        ''' <summary>The command to run; an item without a caption shows the command's name (FileSave: "Save").</summary>
        Public Property CommandName As String
            Get
                Return _command
            End Get
            Set(value As String)
                _command = value
                If Caption = "" Then Caption = value.Replace("File", "")
            End Set
        End Property
        Public Sub New()
            AddHandler ItemClick, Sub(s, e) If Target IsNot Nothing Then Target.RunCommand(CommandName)
        End Sub
    End Class

    Public Class SpreadsheetBarController
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize
        Private _control As SpreadsheetControl
        Public ReadOnly Property BarItems As New List(Of DevExpress.XtraBars.BarItem)
        Public Property Control As SpreadsheetControl
            Get
                Return _control
            End Get
            Set(value As SpreadsheetControl)
                _control = value : EndInit()
            End Set
        End Property
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            For Each item In BarItems.OfType(Of SpreadsheetCommandBarButtonItem)()
                item.Target = _control
            Next
        End Sub
    End Class

End Namespace
