Partial Public Class ContinuousImprovementStepResultsSummary
    Inherits RendaVia.ToolStepControl

    Private WithEvents devGaugeStatisfaction As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent
    Private WithEvents ArcScaleComponent4 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent
    Private WithEvents ArcScaleNeedleComponentSatisfaction As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent
    Private WithEvents ArcScaleSpindleCapComponent2 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleSpindleCapComponent

#Region " Events "

#End Region

#Region " Properties "
    Private _dataSet As New DataSet
    Private _popupFont As New Font("Tahoma", 7.8F, FontStyle.Underline, GraphicsUnit.Point)

    'totals int
    Private laborHoursTotal As Integer = 0
    ''' <summary>
    ''' laborHoursTotal and livesTotal hold the labor-time and mortality totals from the last LoadData. LoadData
    ''' never resets them, so a query with no row or an empty Total leaves the value from the
    ''' previous load in place.
    ''' </summary>
    Private livesTotal As Integer = 0

    ''' <summary>
    ''' Passed with the help topic key when the step loads, as the title shown in the help panel.
    ''' </summary>
    Private pageHelpTitle As String = "ROI Summary"
#End Region

#Region " Constructors "

    ''' <summary>
    ''' The base constructor runs first and InitializeComponent then builds the controls. The DB
    ''' comes from the same tool instance the base receives.
    ''' </summary>
    Public Sub New(ByVal toolControlInstance As ToolControl)
        MyBase.New(toolControlInstance)

        InitializeComponent()

        ' The private data helpers below call _db directly, while the load methods go through
        ' ToolInstance.DB. Both come from the tool instance passed in here.
        _db = toolControlInstance.DB
    End Sub

#End Region

#Region " Event handlers "

    ''' <summary>
    ''' The order matters. LoadDropDowns selects the year before LoadData queries with it. The
    ''' instructions and dashboard load do not depend on the year, so they can run earlier.
    ''' </summary>
    Private Sub ToolStep_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ToolInstance.HelpPanelAvailable = True
        ToolInstance.SetHelpTopic("help_roi_summary", pageHelpTitle)

        LoadInstructions() ' 7/28/2011


        LoadDashboardData()


        LoadDropDowns()

        LoadData()

        StepTitle = "Summary"
        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

#End Region

#Region " ToolStep methods "

    ''' <summary>
    ''' A FiscalYear is built from today's date. The DB's year values for it fill the lookup, and
    ''' its StartYear is selected, so the first load always shows the fiscal year containing today.
    ''' </summary>
    Public Sub LoadDropDowns()

        'load Fiscal Year Dropdown 
        _fiscalYear = New FiscalYear(System.DateTime.Today.Date, ToolInstance.DB)

        Me.devLookUpEditYear.Properties.DataSource = ToolInstance.DB.GetYearValues(_fiscalYear)
        Me.devLookUpEditYear.EditValue = _fiscalYear.StartYear


    End Sub

    Public Sub LoadDashboardData()
    End Sub


    ''' <summary>
    ''' The label text is whatever the lookup table holds for the ContinuousImprovement tool under
    ''' this key, so it can change without touching the form.
    ''' </summary>
    Public Sub LoadInstructions()
        ''''''''''Retrieve instruction text from table       7/27/2011
        Me.LblInstruction1.Text = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_roi_summary_instruction")
    End Sub

    ''' <summary>
    ''' LoadDropDowns1 to LoadDropDowns4 leave the dropdowns alone. Each only reruns LoadData
    ''' against whatever year is currently selected.
    ''' </summary>
    Public Sub LoadDropDowns1()

        LoadData()
    End Sub

    Public Sub LoadDropDowns2()

        LoadData()
    End Sub
    Public Sub LoadDropDowns3()

        LoadData()
    End Sub
    Public Sub LoadDropDowns4()

        LoadData()
    End Sub

    ''' <summary>
    ''' Each category total is read for the selected year and written to its label as whole dollars.
    ''' The net figure is then computed and all five grids are rebound. A total counts only when its
    ''' query returns a row whose column is not empty. Otherwise its local stays 0 and its label
    ''' shows $0.
    ''' </summary>
    Public Overrides Sub LoadData()

        Dim sumData As New DataTable

        ' These locals start at 0, so a category with no data adds nothing to the net figure.
        Dim fLD As Double
        Dim fExpense As Double
        Dim fITCost As Double

        Dim fRevenue As Double

        Dim fTotalI As Double

        'get total in revenue
        sumData = CType(getSumData("Financial_Rev"), DataTable)

        If sumData.Rows.Count > 0 Then

            If sumData.Rows(0).Item("Total").ToString <> "" Then
                fRevenue = CDbl(sumData.Rows(0).Item("Total"))
            End If
        End If
        ' N0 with the invariant culture rounds to whole units and groups with commas, so
        ' 1234567.6 shows as $1,234,568. The outer String.Format gets no arguments and
        ' returns that text unchanged, and a line break is appended.
        Me.LblRevenueSum.Text = "$" & String.Format(fRevenue.ToString("N0", System.Globalization.CultureInfo.InvariantCulture)) & ControlChars.CrLf

        'get total in expense
        sumData = CType(getSumData("Financial_Exp"), DataTable)

        If sumData.Rows.Count > 0 Then

            If sumData.Rows(0).Item("Total").ToString <> "" Then
                fExpense = CDbl(sumData.Rows(0).Item("Total"))
            End If
        End If
        Me.LblExpenses.Text = "$" & String.Format(fExpense.ToString("N0", System.Globalization.CultureInfo.InvariantCulture)) & ControlChars.CrLf

        'get total in labor - benefit
        sumData = CType(getSumData("Financial_Lbr"), DataTable)

        If sumData.Rows.Count > 0 Then

            ' The Financial_Lbr result carries two totals. TotalL is the dollar labor benefit that
            ' is shown and added to the net figure. Total is read from a second run of the same
            ' query into laborHoursTotal.
            If sumData.Rows(0).Item("TotalL").ToString <> "" Then
                fLD = CDbl(sumData.Rows(0).Item("TotalL"))
            End If
        End If
        Me.LblLabor.Text = "$" & String.Format(fLD.ToString("N0", System.Globalization.CultureInfo.InvariantCulture)) & ControlChars.CrLf

        'get total in labor time - benefit
        sumData = CType(getSumData("Financial_Lbr"), DataTable)

        If sumData.Rows.Count > 0 Then

            If sumData.Rows(0).Item("Total").ToString <> "" Then
                ' CInt rounds a fractional Total to the nearest integer, sending .5 to the even
                ' neighbour, so 7.5 becomes 8 and 6.5 becomes 6. It throws OverflowException
                ' outside the Integer range.
                laborHoursTotal = CInt(sumData.Rows(0).Item("Total"))
            End If
        End If

        'get total in mortality - benefit
        sumData = CType(getSumDataM("Mortality"), DataTable)

        If sumData.Rows.Count > 0 Then

            If sumData.Rows(0).Item("Total").ToString <> "" Then
                ' The mortality total comes from the separate getSumDataM query. It is stored in
                ' livesTotal and not shown on any label here.
                livesTotal = CInt(sumData.Rows(0).Item("Total"))
            End If
        End If

        'get total in IT 
        sumData = CType(getITData("IT_Costs"), DataTable)

        If sumData.Rows.Count > 0 Then

            If sumData.Rows(0).Item("Total").ToString <> "" Then
                fITCost = CDbl(sumData.Rows(0).Item("Total"))
            End If
        End If
        Me.LblITCosts.Text = "$" & String.Format(fITCost.ToString("N0", System.Globalization.CultureInfo.InvariantCulture)) & ControlChars.CrLf

        ' Worked example: revenue 100,000, expense 20,000, labor 30,000 and IT 40,000 give 100,000
        ' + 20,000 + 30,000 - 40,000 = 110,000, shown as $110,000. Only the IT cost is subtracted.
        fTotalI = fRevenue + fExpense + fLD - fITCost
        'total Investment gauge
        Me.LblInvestment.Text = "$" & String.Format(fTotalI.ToString("N0", System.Globalization.CultureInfo.InvariantCulture)) & ControlChars.CrLf

        ' The grids are rebound on every call, so rerunning LoadData after a year change refreshes
        ' them. MU1 uses the L variant of the merge query for Financial_Lbr, while MU2 uses the
        ' plain merge query with the same type. The satisfaction grid passes an empty type string.
        Me.devGridFinancial.DataSource = getMergeData("Financial_Rev")
        Me.devGridExpense.DataSource = getMergeData("Financial_Exp")
        Me.devGridMU1.DataSource = getMergeDataL("Financial_Lbr")
        Me.devGridMU2.DataSource = getMergeData("Financial_Lbr")
        Me.devGridSatisfaction.DataSource = getMergeData("")

        ' Columns are addressed by index, so GridView1 needs at least three columns after binding.
        ' The C2 currency format with two decimals is reapplied after each rebind.
        Me.GridView1.Columns(1).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridView1.Columns(1).DisplayFormat.FormatString = "C2"
        Me.GridView1.Columns(2).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridView1.Columns(2).DisplayFormat.FormatString = "C2"

    End Sub

    ''' <summary>
    ''' Nothing on this step is saved. ValidateData reports success unconditionally, so the step
    ''' never fails validation.
    ''' </summary>
    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

#End Region

    Public Sub Print()
        Common.ShowLoadingMessage(True)

        Common.ShowLoadingMessage(False)
    End Sub

#Region "  Table "

    ''' <summary>
    ''' Shows the summary grid for the action cell only
    ''' </summary>
    Private Sub GridView1_RowCellClick(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridView1.RowCellClick

        ' Only a click in the action column reacts. The row's Measure names the detail. The row
        ' handle and Measure are handed to DisplaySummaryGrid together with the pass and percent
        ' data queried for that Measure and the selected year.
        If e.Column.Name = "GridColumnAction" Then
            Dim msr As String = CStr(GridView1.GetRowCellValue(e.RowHandle, "Measure"))


            ToolInstance.DisplaySummaryGrid(e.RowHandle, msr, getPassData(e.RowHandle), getPercentData(e.RowHandle))

        End If

    End Sub

    Private Sub GridView2_RowCellClick(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridView2.RowCellClick

        ' The other four views repeat the GridView1 pattern, each with its own action column name
        ' and numbered pass and percent queries. The match is on the exact column Name string, so
        ' renaming that column stops the click from doing anything.
        If e.Column.Name = "GridColumnAction2" Then
            Dim msr As String = CStr(GridView2.GetRowCellValue(e.RowHandle, "Measure"))


            ToolInstance.DisplaySummaryGrid(e.RowHandle, msr, getPassData2(e.RowHandle), getPercentData2(e.RowHandle))

        End If

    End Sub

    Private Sub GridView3_RowCellClick(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridView3.RowCellClick

        If e.Column.Name = "GridColumnAction3" Then
            Dim msr As String = CStr(GridView3.GetRowCellValue(e.RowHandle, "Measure"))


            ToolInstance.DisplaySummaryGrid(e.RowHandle, msr, getPassData3(e.RowHandle), getPercentData3(e.RowHandle))

        End If

    End Sub

    Private Sub GridView4_RowCellClick(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridView4.RowCellClick

        If e.Column.Name = "GridColumnAction4" Then
            Dim msr As String = CStr(GridView4.GetRowCellValue(e.RowHandle, "Measure"))


            ToolInstance.DisplaySummaryGrid(e.RowHandle, msr, getPassData4(e.RowHandle), getPercentData4(e.RowHandle))

        End If

    End Sub

    Private Sub GridView5_RowCellClick(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridView5.RowCellClick

        If e.Column.Name = "GridColumnAction5" Then
            Dim msr As String = CStr(GridView5.GetRowCellValue(e.RowHandle, "Measure"))


            ToolInstance.DisplaySummaryGrid(e.RowHandle, msr, getPassData5(e.RowHandle), getPercentData5(e.RowHandle))

        End If

    End Sub

    ''' <summary>
    ''' Updates popup option for Goal/Objective cell only
    ''' </summary>
    Private Sub GridView1_RowCellStyle(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle

        ' In the goal/objective column, a row whose HasPopup value is true gets blue, underlined
        ' 7.8 pt Tahoma text, styled like a link. All other cells keep their default appearance.
        If e.Column.Name = "GridColumnAction" Then
            Dim popup As Boolean = CBool(GridView1.GetRowCellValue(e.RowHandle, "HasPopup"))
            If popup Then
                e.Appearance.ForeColor = Color.Blue
                e.Appearance.Font = _popupFont
            End If
        End If
    End Sub

    Private Sub RepositoryItemLookUpEditUnitOfMeasure_EditValueChanged(sender As System.Object, e As System.EventArgs)
        ' PostEditor commits the lookup choice to the row as soon as it changes, instead of
        ' waiting for focus to leave the cell.
        GridView1.PostEditor()
    End Sub
#End Region

#Region "Section data "
    ''' <summary>
    ''' Each helper reads the year lookup's EditValue at call time and converts it to Integer, then
    ''' passes it with the category type string to the matching DB query. The loosely typed result
    ''' is cast by the caller, to DataTable in LoadData, or bound directly to a grid.
    ''' </summary>
    Private Function getMergeData(ByVal stype As String) As Object
        ' Return the result... 
        Return _db.CISummaryFormGetMergeData(stype,
                                           CType(devLookUpEditYear.EditValue, Integer))
    End Function
    Private Function getSumData(ByVal stype As String) As Object
        ' Return the result... 
        Return _db.CISummaryFormGetSumData(stype,
                                           CType(devLookUpEditYear.EditValue, Integer))
    End Function
    Private Function getSumDataM(ByVal stype As String) As Object
        ' Return the result... 
        Return _db.CISummaryFormGetSumDataM(stype,
                                           CType(devLookUpEditYear.EditValue, Integer))
    End Function
    Private Function getITData(ByVal stype As String) As Object
        ' Return the result... 
        Return _db.CISummaryFormGetITData(stype,
                                           CType(devLookUpEditYear.EditValue, Integer))
    End Function

    Private Function getMergeDataL(ByVal stype As String) As Object
        ' Return the result... 
        Return _db.CISummaryFormGetMergeDataL(stype,
                                           CType(devLookUpEditYear.EditValue, Integer))
    End Function


    ''' <summary>
    ''' Gets total cost associated with goal/objective row click
    ''' </summary>
    ''' <param name="rowline">Grid row ID number</param>
    Private Function getPassData(rowline As Integer) As Object

        ' rowline is a GridView1 row handle. Measure is read again from that row, not taken from
        ' the click handler, so both values come from the same row the handler passed in.
        Return _db.CISummaryFormGetPassData(
                                            CStr(GridView1.GetRowCellValue(rowline, "Measure")),
                                             CType(devLookUpEditYear.EditValue, Integer))
    End Function

    ''' <summary>
    ''' Uses the same Measure and year as getPassData. Its result is passed beside the pass data to
    ''' the detail summary.
    ''' </summary>
    Private Function getPercentData(rowline As Integer) As Object

        Return _db.CISummaryFormGetPercentData(
                                            CStr(GridView1.GetRowCellValue(rowline, "Measure")),
                                             CType(devLookUpEditYear.EditValue, Integer))
    End Function

    ''' <summary>
    ''' The numbered pass and percent pairs mirror getPassData and getPercentData for GridView2
    ''' through GridView5. Each reads Measure from its own view and calls its own numbered DB query,
    ''' so a row handle must come from the matching view.
    ''' </summary>
    Private Function getPassData2(rowline As Integer) As Object

        Return _db.CISummaryFormGetPassData2(
                                            CStr(GridView2.GetRowCellValue(rowline, "Measure")),
                                             CType(devLookUpEditYear.EditValue, Integer))
    End Function

    Private Function getPercentData2(rowline As Integer) As Object

        Return _db.CISummaryFormGetPercentData2(
                                            CStr(GridView2.GetRowCellValue(rowline, "Measure")),
                                             CType(devLookUpEditYear.EditValue, Integer))
    End Function

    Private Function getPassData3(rowline As Integer) As Object

        Return _db.CISummaryFormGetPassData3(
                                            CStr(GridView3.GetRowCellValue(rowline, "Measure")),
                                             CType(devLookUpEditYear.EditValue, Integer))
    End Function

    Private Function getPercentData3(rowline As Integer) As Object

        Return _db.CISummaryFormGetPercentData3(
                                            CStr(GridView3.GetRowCellValue(rowline, "Measure")),
                                             CType(devLookUpEditYear.EditValue, Integer))
    End Function

    Private Function getPassData4(rowline As Integer) As Object

        Return _db.CISummaryFormGetPassData4(
                                            CStr(GridView4.GetRowCellValue(rowline, "Measure")),
                                             CType(devLookUpEditYear.EditValue, Integer))
    End Function

    Private Function getPercentData4(rowline As Integer) As Object

        Return _db.CISummaryFormGetPercentData4(
                                            CStr(GridView4.GetRowCellValue(rowline, "Measure")),
                                             CType(devLookUpEditYear.EditValue, Integer))
    End Function

    Private Function getPassData5(rowline As Integer) As Object

        Return _db.CISummaryFormGetPassData5(
                                            CStr(GridView5.GetRowCellValue(rowline, "Measure")),
                                             CType(devLookUpEditYear.EditValue, Integer))
    End Function

    ''' <summary>
    ''' Last of the pairs. Like the others, it converts the year lookup value at call time, so the
    ''' detail always reflects the year currently selected, not the one that was loaded.
    ''' </summary>
    Private Function getPercentData5(rowline As Integer) As Object

        Return _db.CISummaryFormGetPercentData5(
                                            CStr(GridView5.GetRowCellValue(rowline, "Measure")),
                                             CType(devLookUpEditYear.EditValue, Integer))
    End Function

#End Region
End Class
