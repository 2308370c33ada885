Imports DevExpress.XtraSpreadsheet

''' <summary>
''' Issue-tracking step that loads a named workbook into an embedded spreadsheet, colors severity
''' cells as values change, and saves the workbook with its open issue count before printing or
''' exporting.
''' </summary>
Public Class VendorManagementTrackingCumm3

    ''' <summary>
    ''' Name of the document containing associated step documentation.
    ''' </summary>
    Private stepDocumentName As String = "CriticalIssuesTrackingLog.xlsx"

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Invoked when the view has loaded.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.StepTitle = "Critical Issues Tracking Log"
        Me.LoadData()
        Me.AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

    ''' <summary>
    ''' Loads the step document into the spreadsheet.
    ''' </summary>
    Public Overrides Sub LoadData()
        Me.EmbeddedSpreadsheetControl1.LoadDocument(stepDocumentName)
    End Sub

    ''' <summary>
    ''' Saves all data entered into the UI to the database.
    ''' </summary>
    Public Overrides Sub SaveData()
        ' Writes the workbook first, then stores the open issue count as text (a count of 3 is
        ' saved as "3"), so the stored count matches the saved document.
        Me.EmbeddedSpreadsheetControl1.SaveDocument()
        'Run queries for save that are taken from the excel spreadsheet
        Me.ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_open_issue_count", CStr(Me.EmbeddedSpreadsheetControl1.OpenIssueCount()), 1)

    End Sub
    ''' <summary>
    ''' Validates the data entered into the UI.
    ''' </summary>
    ''' <returns>boolean of valid state</returns>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    Private Sub devHyperLinkPrint_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        ' Marks the click as handled so the link editor does not try to open its own text as a
        ' link.
        e.Handled = True
        ' Saves before previewing so the stored workbook and open issue count match what is
        ' printed.
        Me.SaveData()
        Common.PrintPreviewSpreadsheet(Me.EmbeddedSpreadsheetControl1.SpreadsheetControl, Me.ToolInstance.DB, "Critical Issues Tracking Log", False)
    End Sub

    Private Sub devHyperLinkEditExport_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink
        e.Handled = True
        ' Saves first so the workbook exported by name carries the current edits.
        Me.SaveData()
        Common.ExportSpreadsheet(Common.TemplateDocumentEditableFQN(stepDocumentName))
    End Sub

    ''' <summary>
    ''' Recolors a severity cell whenever a cell value changes; cells outside that column and range
    ''' are left as they are.
    ''' </summary>
    Private Sub ColorStatus(sender As Object, e As DevExpress.XtraSpreadsheet.SpreadsheetCellEventArgs) Handles EmbeddedSpreadsheetControl1.CellValueChanged
        Dim spreadsheetID As SpreadsheetControl = CType(sender, SpreadsheetControl)
        Dim cellValue As String

        ' Indexes are zero-based, so column 6 is column G and RowIndex greater than 5 means sheet
        ' row 7 and below.
        If (e.ColumnIndex = 6) And (e.RowIndex > 5) Then
            ' GetCellValue takes the column before the row, while Cells takes the row before the
            ' column; upper-casing makes the match case-insensitive, so "critical" and "Critical"
            ' both count as CRITICAL.
            cellValue = spreadsheetID.ActiveWorksheet.GetCellValue(e.ColumnIndex, e.RowIndex).ToString.ToUpper

            If cellValue = "CRITICAL" Then
                spreadsheetID.ActiveWorksheet.Cells(e.RowIndex, e.ColumnIndex).FillColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(2, Byte), Integer), CType(CType(2, Byte), Integer))
            ElseIf cellValue = "MEDIUM" Then
                spreadsheetID.ActiveWorksheet.Cells(e.RowIndex, e.ColumnIndex).FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(2, Byte), Integer))
            ElseIf cellValue = "LOW" Then
                spreadsheetID.ActiveWorksheet.Cells(e.RowIndex, e.ColumnIndex).FillColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(3, Byte), Integer))
            Else
                ' Any other text, such as "High", resets the fill to white.
                spreadsheetID.ActiveWorksheet.Cells(e.RowIndex, e.ColumnIndex).FillColor = Color.White
            End If
        End If

    End Sub

End Class
