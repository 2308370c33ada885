' Stand-in for DevExpress.Spreadsheet: the worksheet model (Worksheet, Cell, CellRange, page setup)
' over an NPOI workbook, as this program's calls use it.
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util

Namespace DevExpress.Spreadsheet

    Public Enum PageOrientation
        [Default]
        Portrait
        Landscape
    End Enum

    ''' <summary>One sheet of the control's NPOI workbook.</summary>
    Public Class Worksheet
        Friend ReadOnly Sheet As ISheet
        Friend ReadOnly Owner As DevExpress.XtraSpreadsheet.SpreadsheetControl

        Friend Sub New(owner As DevExpress.XtraSpreadsheet.SpreadsheetControl, sheet As ISheet)
            Me.Owner = owner : Me.Sheet = sheet
            ActiveView = New WorksheetView(Me) : PrintOptions = New WorksheetPrintOptions(Me)
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return Sheet.SheetName
            End Get
        End Property
        Public ReadOnly Property ActiveView As WorksheetView
        Public ReadOnly Property PrintOptions As WorksheetPrintOptions

        Public ReadOnly Property Cells(rowIndex As Integer, columnIndex As Integer) As Cell
            Get
                Return New Cell(Me, rowIndex, columnIndex)
            End Get
        End Property

        Public ReadOnly Property Cells(reference As String) As Cell
            Get
                Dim r As New CellReference(reference)
                Return New Cell(Me, r.Row, r.Col)
            End Get
        End Property

        Public Function Range(reference As String) As CellRange
            Return New CellRange(Me, CellRangeAddress.ValueOf(reference))
        End Function

        ''' <summary>The cell's value: text, number, Boolean or date; "" for a blank cell.</summary>
        Public Function GetCellValue(columnIndex As Integer, rowIndex As Integer) As Object
            ' This returns whatever Cell.Value gives, a plain .NET object, where DevExpress
            ' returns a CellValue.
            Return Cells(rowIndex, columnIndex).Value
        End Function

        ''' <summary>Freezes the top rows; 0 removes the freeze.</summary>
        Public Sub FreezeRows(rowCount As Integer)
            Sheet.CreateFreezePane(0, Math.Max(0, rowCount))
            Owner.RefreshSheet()
        End Sub

        Friend ReadOnly Property FrozenRows As Integer
            Get
                Dim p = Sheet.PaneInformation
                Return If(p Is Nothing OrElse Not p.IsFreezePane, 0, CInt(p.HorizontalSplitPosition))
            End Get
        End Property
    End Class

    Public Class WorksheetView
        Private ReadOnly _ws As Worksheet
        Friend Sub New(ws As Worksheet)
            _ws = ws
        End Sub
        Public Property Orientation As PageOrientation
            Get
                Return If(_ws.Sheet.PrintSetup.Landscape, PageOrientation.Landscape, PageOrientation.Portrait)
            End Get
            Set(value As PageOrientation)
                _ws.Sheet.PrintSetup.Landscape = (value = PageOrientation.Landscape)
            End Set
        End Property
    End Class

    Public Class WorksheetPrintOptions
        Private ReadOnly _ws As Worksheet
        Friend Sub New(ws As Worksheet)
            _ws = ws
        End Sub
        Public Property CenterHorizontally As Boolean
            Get
                Return _ws.Sheet.HorizontallyCenter
            End Get
            Set(value As Boolean)
                _ws.Sheet.HorizontallyCenter = value
            End Set
        End Property
        Public Property CenterVertically As Boolean
            Get
                Return _ws.Sheet.VerticallyCenter
            End Get
            Set(value As Boolean)
                _ws.Sheet.VerticallyCenter = value
            End Set
        End Property
        Public Property Scale As Integer
            Get
                Return _ws.Sheet.PrintSetup.Scale
            End Get
            Set(value As Integer)
                _ws.Sheet.PrintSetup.Scale = CShort(value)
            End Set
        End Property
        Public Property FitToWidth As Integer
            Get
                Return _ws.Sheet.PrintSetup.FitWidth
            End Get
            Set(value As Integer)
                _ws.Sheet.PrintSetup.FitWidth = CShort(Math.Max(0, value))
                ' Any nonzero width also turns fit-to-page on here, while FitToHeight does not; in
                ' DevExpress neither does, and PrintOptions.FitToPage has to be set as well.
                _ws.Sheet.FitToPage = value <> 0
            End Set
        End Property
        Public Property FitToHeight As Integer
            Get
                Return _ws.Sheet.PrintSetup.FitHeight
            End Get
            Set(value As Integer)
                _ws.Sheet.PrintSetup.FitHeight = CShort(Math.Max(0, value))
            End Set
        End Property
    End Class

    ''' <summary>A cell by position; reading it never creates it, writing does.</summary>
    Public Class Cell
        Private ReadOnly _ws As Worksheet
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property ColumnIndex As Integer

        Friend Sub New(ws As Worksheet, row As Integer, col As Integer)
            _ws = ws : RowIndex = row : ColumnIndex = col
        End Sub

        Private Function Existing() As ICell
            Dim r = _ws.Sheet.GetRow(RowIndex)
            Return If(r Is Nothing, Nothing, r.GetCell(ColumnIndex))
        End Function

        Private Function Ensure() As ICell
            Dim r = If(_ws.Sheet.GetRow(RowIndex), _ws.Sheet.CreateRow(RowIndex))
            Return If(r.GetCell(ColumnIndex), r.CreateCell(ColumnIndex))
        End Function

        Public Property Value As Object
            Get
                Dim c = Existing()
                ' A cell that was never written reads as an empty string here, where DevExpress
                ' gives CellValue.Empty; text, numbers, Booleans and dates also come back as plain
                ' objects rather than as a CellValue.
                If c Is Nothing Then Return ""
                If c.CellType = CellType.Formula Then
                    Dim v = _ws.Owner.Evaluator.Evaluate(c)
                    If v Is Nothing Then Return ""
                    Select Case v.CellType
                        Case CellType.Numeric : Return v.NumberValue
                        Case CellType.Boolean : Return v.BooleanValue
                        Case CellType.String : Return v.StringValue
                    End Select
                    Return ""
                End If
                Select Case c.CellType
                    Case CellType.Numeric
                        If DateUtil.IsCellDateFormatted(c) Then Return c.DateCellValue
                        Return c.NumericCellValue
                    Case CellType.Boolean : Return c.BooleanCellValue
                    Case CellType.String : Return c.StringCellValue
                End Select
                Return ""
            End Get
            Set(value As Object)
                Dim c = Ensure()
                If value Is Nothing OrElse TypeOf value Is DBNull OrElse (TypeOf value Is String AndAlso CStr(value) = "") Then
                    c.SetBlank()
                ElseIf TypeOf value Is String AndAlso CStr(value).StartsWith("=") Then
                    c.SetCellFormula(CStr(value).Substring(1))
                ElseIf TypeOf value Is Boolean Then
                    c.SetCellValue(CBool(value))
                ElseIf TypeOf value Is Date Then
                    c.SetCellValue(CDate(value))
                ElseIf TypeOf value IsNot String AndAlso IsNumeric(value) Then
                    c.SetCellValue(CDbl(value))
                Else
                    c.SetCellValue(CStr(value))
                End If
                _ws.Owner.Evaluator.ClearAllCachedResultValues()
                _ws.Owner.RefreshSheet()
            End Set
        End Property

        ''' <summary>The value as the sheet shows it, with the cell's number format.</summary>
        Public ReadOnly Property DisplayText As String
            Get
                Dim c = Existing()
                If c Is Nothing Then Return ""
                Try
                    Return _ws.Owner.Formatter.FormatCellValue(c, _ws.Owner.Evaluator)
                Catch ex As Exception
                    Return Value.ToString()
                End Try
            End Get
        End Property

        Public Property FillColor As Color
            Get
                Dim c = Existing()
                If c Is Nothing OrElse c.CellStyle.FillPattern <> FillPattern.SolidForeground Then Return Color.Empty
                Dim rgb = c.CellStyle.FillForegroundColorColor?.RGB
                Return If(rgb Is Nothing OrElse rgb.Length < 3, Color.Empty, Color.FromArgb(rgb(0), rgb(1), rgb(2)))
            End Get
            Set(value As Color)
                Dim c = Ensure()
                c.CellStyle = _ws.Owner.FillStyle(c.CellStyle, value)
                _ws.Owner.RefreshSheet()
            End Set
        End Property
    End Class

    ''' <summary>The cells of a rectangular range, row by row.</summary>
    Public Class CellRange
        Implements IEnumerable(Of Cell)
        Private ReadOnly _ws As Worksheet
        Private ReadOnly _a As CellRangeAddress

        Friend Sub New(ws As Worksheet, a As CellRangeAddress)
            _ws = ws : _a = a
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of Cell) Implements IEnumerable(Of Cell).GetEnumerator
            Dim list As New List(Of Cell)
            For r = _a.FirstRow To _a.LastRow
                For c = _a.FirstColumn To _a.LastColumn
                    list.Add(New Cell(_ws, r, c))
                Next
            Next
            Return list.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

End Namespace
