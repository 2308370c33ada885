Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGauges.Win
Imports DevExpress.XtraGauges.Base
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraGauges.Core.Model
Imports System.Drawing.Text
Imports DevExpress.XtraPrinting
Imports System.Math
Imports DevExpress.Sparkline
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout.Customization

Partial Public Class ContinuousImprovementStepResultsSummary1
    Inherits ToolStepControl

    Public Sub New(toolInstance As ToolControl)

        MyBase.New(toolInstance)

        _dataSet = New DataSet
        pageHelpTitle = "ROI Summary Details"
        _helptopic = ""
        _helptitle = ""

        InitializeComponent()

        _db = toolInstance.DB

    End Sub

    ''' <summary>
    ''' Runs when the control loads. The help tab is set from whichever tab page is selected at that
    ''' moment. The year picker is filled before LoadData binds the grids.
    ''' AutoConfigureTaggedControls runs last with every flag False, so it sees controls that are
    ''' already populated.
    ''' </summary>
    Private Sub ToolStep_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ToolInstance.HelpPanelAvailable = True
        SetTabHelp(devTabControl.SelectedTabPageIndex)
        LoadInstructions()
        LoadDashboardData()
        StepTitle = "Details"
        LoadDropDowns()
        LoadData()
        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

    Public Sub LoadDropDowns()
        ' The fiscal year is worked out from today's date, not from a stored choice, so each load
        ' starts on the current fiscal year.
        _fiscalYear = New FiscalYear(Today.Date, ToolInstance.DB)
        ' The list comes from the database's year values for that fiscal year. It is assigned
        ' before EditValue so that the value set below has a row to match.
        devLookUpEditYear.Properties.DataSource = ToolInstance.DB.GetYearValues(_fiscalYear)

        ' The picker selects the fiscal year's StartYear. LoadData as shown does not read this
        ' value, so changing the picker does not rebind the grids.
        devLookUpEditYear.EditValue = _fiscalYear.StartYear
    End Sub

    Public Sub LoadDashboardData()


    End Sub

    Public Sub LoadInstructions()
        ' The instruction text is a lookup value keyed by the tool and a fixed key. Whatever the
        ' lookup returns is shown as-is in the label.
        LblInstruction1.Text = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_roi_summary_detail_instruction")
    End Sub

    Private Sub Gridview1_refocus()
        Me.LoadData()
    End Sub

    Private Sub Gridview2_refocus()
        Me.LoadData()
    End Sub

    Private Sub Gridview3_refocus()
        Me.LoadData()
    End Sub

    Private Sub Gridview4_refocus()
        Me.LoadData()
    End Sub

    Private Sub Gridview5_refocus()
        Me.LoadData()
    End Sub

    ''' <summary>
    ''' Rebinds all five grids in one pass. Each DataSource assignment replaces the previous
    ''' binding, which is why the refocus methods above can call this again to refresh everything.
    ''' </summary>
    Public Overrides Sub LoadData()
        ' Revenue and expense use the same merge routine, with different category keys.
        devGridFinancial.DataSource = getMergeData("Financial_Rev")
        devGridExpense.DataSource = getMergeData("Financial_Exp")
        ' The labour category feeds two grids. devGridMU1 gets it through getMergeDataL, while
        ' devGridMU2 gets the same key through getMergeData, so the two grids can show differently
        ' shaped results for the same data.
        devGridMU1.DataSource = getMergeDataL("Financial_Lbr")
        devGridMU2.DataSource = getMergeData("Financial_Lbr")
        ' The mortality merge takes no category key.
        devGridMortality.DataSource = getMergeDataM()

        ' Columns are picked by position, not by field name. Index 1 is the second column, so
        ' reordering GridView1's columns changes which one receives each format.
        GridView1.Columns(1).DisplayFormat.FormatType = FormatType.Custom
        ' The custom pattern has two sections: the first is used for zero and positive values and
        ' the second for negatives. For example, 12.5 shows as $12.50 and -12.5 shows as ($12.50),
        ' with parentheses instead of a minus sign. The dollar sign is literal, whatever the
        ' culture.
        GridView1.Columns(1).DisplayFormat.FormatString = "{0:$0.00;($0.00)}"

        GridView1.Columns(2).DisplayFormat.FormatType = FormatType.Custom
        ' "C2" is the standard currency format with two decimals. Unlike the column above, its
        ' symbol and negative style follow the current culture.
        GridView1.Columns(2).DisplayFormat.FormatString = "C2"

    End Sub

    Public Overrides Sub SaveData()

    End Sub

    ''' <summary>
    ''' Always returns True, so this step never stops navigation on validation.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    Public Sub Print()
        Common.ShowLoadingMessage(True)

        Common.ShowLoadingMessage(False)

    End Sub

    ''' <summary>
    ''' Only GridView1 clicks are handled here. The check compares the column's Name, not its
    ''' FieldName, so renaming the designer column "GridColumnAction" silently disables the
    ''' drill-down.
    ''' </summary>
    Private Sub GridView1_RowCellClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridView1.RowCellClick
        If e.Column.Name = "GridColumnAction" Then
            ' The row's "Measure" value is used as the label for the summary.
            Dim skill As String = CType(GridView1.GetRowCellValue(e.RowHandle, "Measure"), String)
            ' The same row handle goes to getPassData and getPercentData, so both data sets and
            ' the measure label come from the clicked row. The tool instance then opens the detail
            ' summary with them.
            ToolInstance.DisplaySummaryGrid(e.RowHandle, skill, getPassData(e.RowHandle), getPercentData(e.RowHandle))
        End If

    End Sub

End Class
