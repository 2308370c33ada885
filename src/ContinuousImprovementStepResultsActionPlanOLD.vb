Imports System.Data.OleDb
Partial Public Class ContinuousImprovementStepResultsActionPlanOLD
    Inherits ToolStepControl
    Private WithEvents printableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)

        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Runs when the control loads. It turns off the tool's help panel for this step, then fills
    ''' the unit-of-measure lookup, then loads the five category grids. LoadInstructions has an
    ''' empty body.
    ''' </summary>
    Private Sub ToolStep_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ToolInstance.HelpPanelAvailable = False
        LoadInstructions()
        LoadDropDowns()
        LoadData()
    End Sub
    Public Sub LoadInstructions()

    End Sub
    Public Sub LoadDropDowns()
        ' This is the shared repository editor for the unit column, so each category grid that
        ' uses it picks its choices from this one list.
        RepositoryItemLookUpEditUnitOfMeasure.DataSource = ToolInstance.DB.GetCIGoalsObjectivesUnitsOfMeasure
    End Sub
    ''' <summary>
    ''' Every adapter below runs on _dbData's one connection. The adapters are kept as fields so
    ''' that SaveData can reuse the UpdateCommand that LoadData built for each category.
    ''' </summary>
    Dim _dbData As DBData = New DBData
    ''' <summary>
    ''' These data sets are created once and last as long as the control. Fill adds rows to the
    ''' table that is already there rather than replacing it. Print, by contrast, builds a fresh set
    ''' on each call.
    ''' </summary>
    Dim _dataSetFinancial As DataSet = New DataSet
    Dim _dataSetOperational As DataSet = New DataSet
    Dim _dataSetClinicalPreventive As DataSet = New DataSet
    Dim _dataSetClinicalDiseases As DataSet = New DataSet
    Dim _dataSetSatisfaction As DataSet = New DataSet
    Dim _dataSetPrint As DataSet = New DataSet

    ''' <summary>
    ''' Each category follows the same steps. It selects the chosen goals whose Type contains the
    ''' category text, ordered by SortValue. It builds an update that writes back only the
    ''' improvement steps and the removal flag. It fills a data set, then binds and sizes the grid
    ''' on that category's tab page.
    ''' </summary>
    Public Overrides Sub LoadData()
        Common.ShowLoadingMessage(True)
        Try

            'Financial
            _dataAdapterFinancial = New OleDb.OleDbDataAdapter()
            ' LIKE with % on both sides matches the word anywhere in Type. A row whose Type holds
            ' two category words would therefore appear on both tabs.
            _dataAdapterFinancial.SelectCommand = New OleDb.OleDbCommand("Select * from CI_MeasuresGoalsObjectives WHERE (Selected = true) and ([Type] like '%Financial%') order by SortValue asc", _dbData.Connection)

            ' OleDb binds ? markers by position and ignores parameter names. The parameters must
            ' be added in the same order as the markers: steps text, removal flag, then ID.
            _dataAdapterFinancial.UpdateCommand = New OleDb.OleDbCommand("Update CI_MeasuresGoalsObjectives set StepsForImprovement = ?, RemoveFromActionPlan = ? where ID = ?", _dbData.Connection)

            _dataAdapterFinancial.UpdateCommand.Parameters.Add("@StepsForImprovement", OleDbType.VarChar, 3096, "StepsForImprovement")
            _dataAdapterFinancial.UpdateCommand.Parameters.Add("@StepsForImprovement", OleDbType.Boolean, 3096, "RemoveFromActionPlan")

            ' The key is read from the row's Original version. The WHERE then matches the row as
            ' it was loaded, even if its ID value was edited in the grid.
            Dim ac As Global.System.Data.OleDb.OleDbParameter = _dataAdapterFinancial.UpdateCommand.Parameters.Add("@ID", Global.System.Data.OleDb.OleDbType.Integer)
            ac.SourceColumn = "ID"
            ac.SourceVersion = Global.System.Data.DataRowVersion.Original

            ' With no table name given, the results land in Tables(0), which the grid binding
            ' below relies on.
            _dataAdapterFinancial.Fill(_dataSetFinancial)

            ' The first child control of each tab page must be the GridControl. Otherwise the cast
            ' throws, and the Catch below ends loading for the remaining categories.
            DirectCast(devTabPageFinancial.Controls(0), DevExpress.XtraGrid.GridControl).DataSource = _dataSetFinancial.Tables(0)
            ' The grid is sized once, 40 pixels smaller than the page in each direction. For
            ' example, a 600×400 page gives a 560×360 grid. It does not follow later resizes.
            DirectCast(devTabPageFinancial.Controls(0), DevExpress.XtraGrid.GridControl).Height = devTabPageFinancial.Height - 40
            DirectCast(devTabPageFinancial.Controls(0), DevExpress.XtraGrid.GridControl).Width = devTabPageFinancial.Width - 40


            'Operational
            _dataAdapterOperational = New OleDb.OleDbDataAdapter()
            _dataAdapterOperational.SelectCommand = New OleDb.OleDbCommand("Select * from CI_MeasuresGoalsObjectives WHERE (Selected = true) and ([Type] like '%Operational%') order by SortValue asc", _dbData.Connection)

            _dataAdapterOperational.UpdateCommand = New OleDb.OleDbCommand("Update CI_MeasuresGoalsObjectives set StepsForImprovement = ?, RemoveFromActionPlan = ? where ID = ?", _dbData.Connection)

            _dataAdapterOperational.UpdateCommand.Parameters.Add("@StepsForImprovement", OleDbType.VarChar, 3096, "StepsForImprovement")
            _dataAdapterOperational.UpdateCommand.Parameters.Add("@StepsForImprovement", OleDbType.Boolean, 3096, "RemoveFromActionPlan")

            Dim ap As Global.System.Data.OleDb.OleDbParameter = _dataAdapterOperational.UpdateCommand.Parameters.Add("@ID", Global.System.Data.OleDb.OleDbType.Integer)
            ap.SourceColumn = "ID"
            ap.SourceVersion = Global.System.Data.DataRowVersion.Original

            _dataAdapterOperational.Fill(_dataSetOperational)

            DirectCast(devTabPageOperational.Controls(0), DevExpress.XtraGrid.GridControl).DataSource = _dataSetOperational.Tables(0)
            DirectCast(devTabPageOperational.Controls(0), DevExpress.XtraGrid.GridControl).Height = devTabPageOperational.Height - 40
            DirectCast(devTabPageOperational.Controls(0), DevExpress.XtraGrid.GridControl).Width = devTabPageOperational.Width - 40

            'Clinical Preventive
            _dataAdapterClinicalPreventive = New OleDb.OleDbDataAdapter()
            _dataAdapterClinicalPreventive.SelectCommand = New OleDb.OleDbCommand("Select * from CI_MeasuresGoalsObjectives WHERE (Selected = true) and ([Type] like '%Preventive%') order by SortValue asc", _dbData.Connection)

            _dataAdapterClinicalPreventive.UpdateCommand = New OleDb.OleDbCommand("Update CI_MeasuresGoalsObjectives set StepsForImprovement = ?, RemoveFromActionPlan = ? where ID = ?", _dbData.Connection)

            _dataAdapterClinicalPreventive.UpdateCommand.Parameters.Add("@StepsForImprovement", OleDbType.VarChar, 3096, "StepsForImprovement")
            _dataAdapterClinicalPreventive.UpdateCommand.Parameters.Add("@StepsForImprovement", OleDbType.Boolean, 3096, "RemoveFromActionPlan")
            Dim aq As Global.System.Data.OleDb.OleDbParameter = _dataAdapterClinicalPreventive.UpdateCommand.Parameters.Add("@ID", Global.System.Data.OleDb.OleDbType.Integer)
            aq.SourceColumn = "ID"
            aq.SourceVersion = Global.System.Data.DataRowVersion.Original


            _dataAdapterClinicalPreventive.Fill(_dataSetClinicalPreventive)

            DirectCast(devTabPageClinicalPreventive.Controls(0), DevExpress.XtraGrid.GridControl).DataSource = _dataSetClinicalPreventive.Tables(0)
            DirectCast(devTabPageClinicalPreventive.Controls(0), DevExpress.XtraGrid.GridControl).Height = devTabPageClinicalPreventive.Height - 40
            DirectCast(devTabPageClinicalPreventive.Controls(0), DevExpress.XtraGrid.GridControl).Width = devTabPageClinicalPreventive.Width - 40

            'Clinical Diseases
            _dataAdapterClinicalDiseases = New OleDb.OleDbDataAdapter()
            ' The Clinical Diseases tab is filtered on its own Type text instead of the tab name.
            _dataAdapterClinicalDiseases.SelectCommand = New OleDb.OleDbCommand("Select * from CI_MeasuresGoalsObjectives WHERE (Selected = true) and ([Type] like '%MU_CQM_Disease%') order by SortValue asc", _dbData.Connection)

            _dataAdapterClinicalDiseases.UpdateCommand = New OleDb.OleDbCommand("Update CI_MeasuresGoalsObjectives set StepsForImprovement = ?, RemoveFromActionPlan = ? where ID = ?", _dbData.Connection)

            _dataAdapterClinicalDiseases.UpdateCommand.Parameters.Add("@StepsForImprovement", OleDbType.VarChar, 3096, "StepsForImprovement")
            _dataAdapterClinicalDiseases.UpdateCommand.Parameters.Add("@StepsForImprovement", OleDbType.Boolean, 3096, "RemoveFromActionPlan")

            Dim ad As Global.System.Data.OleDb.OleDbParameter = _dataAdapterClinicalDiseases.UpdateCommand.Parameters.Add("@ID", Global.System.Data.OleDb.OleDbType.Integer)
            ad.SourceColumn = "ID"
            ad.SourceVersion = Global.System.Data.DataRowVersion.Original


            _dataAdapterClinicalDiseases.Fill(_dataSetClinicalDiseases)

            DirectCast(devTabPageClinicalDiseases.Controls(0), DevExpress.XtraGrid.GridControl).DataSource = _dataSetClinicalDiseases.Tables(0)
            DirectCast(devTabPageClinicalDiseases.Controls(0), DevExpress.XtraGrid.GridControl).Height = devTabPageClinicalDiseases.Height - 40
            DirectCast(devTabPageClinicalDiseases.Controls(0), DevExpress.XtraGrid.GridControl).Width = devTabPageClinicalDiseases.Width - 40


            'Satisfaction
            _dataAdapterSatisfaction = New OleDb.OleDbDataAdapter()
            _dataAdapterSatisfaction.SelectCommand = New OleDb.OleDbCommand("Select * from CI_MeasuresGoalsObjectives WHERE (Selected = true) and ([Type] like '%Satisfaction%') order by SortValue asc", _dbData.Connection)

            _dataAdapterSatisfaction.UpdateCommand = New OleDb.OleDbCommand("Update CI_MeasuresGoalsObjectives set StepsForImprovement = ?, RemoveFromActionPlan = ? where ID = ?", _dbData.Connection)

            _dataAdapterSatisfaction.UpdateCommand.Parameters.Add("@StepsForImprovement", OleDbType.VarChar, 3096, "StepsForImprovement")
            _dataAdapterSatisfaction.UpdateCommand.Parameters.Add("@StepsForImprovement", OleDbType.Boolean, 3096, "RemoveFromActionPlan")

            Dim ar As Global.System.Data.OleDb.OleDbParameter = _dataAdapterSatisfaction.UpdateCommand.Parameters.Add("@ID", Global.System.Data.OleDb.OleDbType.Integer)
            ar.SourceColumn = "ID"
            ar.SourceVersion = Global.System.Data.DataRowVersion.Original

            _dataAdapterSatisfaction.Fill(_dataSetSatisfaction)

            DirectCast(devTabPageSatisfaction.Controls(0), DevExpress.XtraGrid.GridControl).DataSource = _dataSetSatisfaction.Tables(0)
            DirectCast(devTabPageSatisfaction.Controls(0), DevExpress.XtraGrid.GridControl).Height = devTabPageSatisfaction.Height - 40
            DirectCast(devTabPageSatisfaction.Controls(0), DevExpress.XtraGrid.GridControl).Width = devTabPageSatisfaction.Width - 40

        Catch ex As Exception
            ' Any failure stops the remaining categories from loading, and their grids stay
            ' unbound. The loading message is still cleared below because the exception is caught.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

        Common.ShowLoadingMessage(False)
    End Sub

    Private _saveFailed As Boolean = False

    ''' <summary>
    ''' Writes the improvement steps and removal flags for all five categories back to
    ''' CI_MeasuresGoalsObjectives. The categories are saved in tab order. A failure in one category
    ''' skips the ones after it.
    ''' </summary>
    Public Overrides Sub SaveData()
        'save to database
        _saveFailed = False
        Try
            ' PostEditor pushes the value still in the open cell editor into the row, and
            ' UpdateCurrentRow ends the row edit. Without these two calls, the cell being typed in
            ' would not yet be in the DataTable, so it would not be saved.
            devGridFinancial.FocusedView.PostEditor()
            devGridFinancial.FocusedView.UpdateCurrentRow()
            ' Update runs the UpdateCommand once for each modified row. Rows that were not changed
            ' send no SQL.
            _dataAdapterFinancial.Update(_dataSetFinancial)

            devGridOperational.FocusedView.PostEditor()
            devGridOperational.FocusedView.UpdateCurrentRow()
            _dataAdapterOperational.Update(_dataSetOperational)

            devGridClinicalPreventive.FocusedView.PostEditor()
            devGridClinicalPreventive.FocusedView.UpdateCurrentRow()
            _dataAdapterClinicalPreventive.Update(_dataSetClinicalPreventive)

            devGridClinicalDiseases.FocusedView.PostEditor()
            devGridClinicalDiseases.FocusedView.UpdateCurrentRow()
            _dataAdapterClinicalDiseases.Update(_dataSetClinicalDiseases)

            devGridSatisfaction.FocusedView.PostEditor()
            devGridSatisfaction.FocusedView.UpdateCurrentRow()
            _dataAdapterSatisfaction.Update(_dataSetSatisfaction)


        Catch ex As Exception
            _saveFailed = True
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

        End Try
    End Sub

    ''' <summary>
    ''' Nothing is checked, and the step always reports valid.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Builds and previews the action-plan report. It saves first so that the print view reads the
    ''' edits just made.
    ''' </summary>
    Public Sub Print()
        Common.ShowLoadingMessage(True)

        SaveData()
        If _saveFailed Then
            Common.ShowLoadingMessage(False)
            Return
        End If

        _dataAdapterPrint = New OleDb.OleDbDataAdapter()
        _dataAdapterPrint.SelectCommand = New OleDb.OleDbCommand("Select * from CI_view_ActionPlan_Print", _dbData.Connection)
        ' A new DataSet is created each time, so repeated prints never pile up old rows.
        _dataSetPrint = New DataSet

        _dataAdapterPrint.Fill(_dataSetPrint)

        devGridPrint.DataSource = _dataSetPrint.Tables(0)
        Dim v As DevExpress.XtraGrid.Views.Grid.GridView = devGridPrint.FocusedView
        ' Sorting on Type1 with a group count of 1 makes Type1 the grouping column. The column
        ' object is looked up through devGridPrint's focused view.
        GridView6.SortInfo.ClearAndAddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(v.Columns("Type1"), DevExpress.Data.ColumnSortOrder.Ascending)}, 1)
        GridView6.ExpandAllGroups()
        ' In DevExpress group text, {1} is the group value and {2} its summary. Leaving out {0}
        ' drops the column caption from the group rows.
        GridView6.GroupFormat = "[#image]{1} {2}"
        Dim comp As New System.ComponentModel.Container()
        Dim printingSystem As New DevExpress.XtraPrinting.PrintingSystem(comp)
        ' The new link is assigned to the WithEvents field, so the Handles clause on
        ' CreateReportHeaderArea attaches to it. That is how each preview gets its title.
        printableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(comp)
        printingSystem.Links.AddRange(New Object() {printableComponentLink1})
        GridView6.OptionsPrint.PrintHeader = True
        GridView6.OptionsPrint.PrintHorzLines = True


        printableComponentLink1.Component = devGridPrint
        printableComponentLink1.CreateDocument()
        ' The preview uses the grid's own look-and-feel, so the report matches the on-screen
        ' styling.
        printableComponentLink1.ShowRibbonPreview(devGridPrint.LookAndFeel)


        Common.ShowLoadingMessage(False)
    End Sub

    ''' <summary>
    ''' Draws the report title centred in a 500×40 area at the top of the first page.
    ''' </summary>
    Private Sub printableComponentLink1_CreateReportHeaderArea(sender As System.Object, e As DevExpress.XtraPrinting.CreateAreaEventArgs) Handles printableComponentLink1.CreateReportHeaderArea
        Dim graph As DevExpress.XtraPrinting.BrickGraphics = e.Graph
        Dim textBrick As DevExpress.XtraPrinting.TextBrick = graph.DrawString("Continuous Improvement Action Plan", System.Drawing.Color.LightSlateGray, New System.Drawing.RectangleF(0, 0, 500, 40), DevExpress.XtraPrinting.BorderSide.None)
        textBrick.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        textBrick.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(System.Drawing.StringAlignment.Center)
    End Sub

    ''' <summary>
    ''' Acts only on clicks in the goal/objective column. When the row's HasPopup flag is set, it
    ''' shows a message naming the row's LookupCode.
    ''' </summary>
    Private Sub GridView1_RowCellClick(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs)

        If (e.Column.Name = "gridColumnGoalObjective") Then
            Dim LookupCode As String = GridView1.GetRowCellValue(e.RowHandle, "LookupCode")
            Dim HasPopup As Boolean = GridView1.GetRowCellValue(e.RowHandle, "HasPopup")
            If HasPopup = True Then
                MessageBox.Show("Display popup form for goal: " & LookupCode)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Commits the picked unit into the row right away, so the display-text handler formats the
    ''' Practice and Goal cells with the new unit.
    ''' </summary>
    Private Sub RepositoryItemLookUpEditUnitOfMeasure_EditValueChanged(sender As System.Object, e As System.EventArgs)
        GridView1.PostEditor()
    End Sub

    ''' <summary>
    ''' Steps back through the five tabs (indices 0 to 4) and wraps around, so going back from the
    ''' first tab selects index 4.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles devButtonPrevTab.Click
        If devTabControl.SelectedTabPageIndex = 0 Then
            devTabControl.SelectedTabPageIndex = 4
        Else
            devTabControl.SelectedTabPageIndex = devTabControl.SelectedTabPageIndex - 1
        End If
    End Sub

    ''' <summary>
    ''' Steps forward and wraps around, so going forward from index 4 returns to 0. Both buttons
    ''' assume exactly five tab pages.
    ''' </summary>
    Private Sub devButtonNextTab_Click(sender As System.Object, e As System.EventArgs) Handles devButtonNextTab.Click
        If devTabControl.SelectedTabPageIndex = 4 Then
            devTabControl.SelectedTabPageIndex = 0
        Else
            devTabControl.SelectedTabPageIndex = devTabControl.SelectedTabPageIndex + 1
        End If
    End Sub

    ''' <summary>
    ''' Formats the Practice and Goal cells in all five category grids according to the row's unit,
    ''' while the underlying values stay unchanged. Non-numeric values keep their default text.
    ''' Values are shown as Single, so very precise numbers may round.
    ''' </summary>
    Private Sub GridView1_CustomColumnDisplayText(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView2.CustomColumnDisplayText, GridView1.CustomColumnDisplayText, GridView3.CustomColumnDisplayText, GridView4.CustomColumnDisplayText, GridView5.CustomColumnDisplayText
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
        Dim UnitOfMeasureValue As Single
        If Not IsDBNull(view.GetRowCellValue(e.RowHandle, "UnitOfMeasure")) Then
            Dim UnitOfMeasure As String = view.GetRowCellValue(e.RowHandle, "UnitOfMeasure")

            Select Case e.Column.FieldName
                Case "Practice", "Goal"
                    If IsNumeric(view.GetRowCellValue(e.RowHandle, e.Column.FieldName)) = True Then

                        UnitOfMeasureValue = CSng(view.GetRowCellValue(e.RowHandle, e.Column.FieldName))
                        ' A "$" unit gives whole-currency text; in an en-US culture, 1234.5 shows
                        ' as "$1,235". A "%" unit turns 12.5 into "12.5%". Any other unit leaves
                        ' the default text.
                        If UnitOfMeasure = "$" Then
                            e.DisplayText = String.Format("{0:c0}", UnitOfMeasureValue)
                        ElseIf UnitOfMeasure = "%" Then
                            e.DisplayText = UnitOfMeasureValue.ToString & "%"
                        End If
                    End If
            End Select
        Else
            ' When the row has no unit, numeric values are shown as percentages by default. For
            ' example, 80 shows as "80%".
            Select Case e.Column.FieldName
                Case "Practice", "Goal"
                    If IsNumeric(view.GetRowCellValue(e.RowHandle, e.Column.FieldName)) = True Then

                        UnitOfMeasureValue = CSng(view.GetRowCellValue(e.RowHandle, e.Column.FieldName))
                        e.DisplayText = UnitOfMeasureValue.ToString & "%"

                    End If
            End Select
        End If

    End Sub

End Class
