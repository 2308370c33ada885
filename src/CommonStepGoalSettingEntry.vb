''' <summary>
''' A goal-setting step control. The year look-up drives everything: EditValueChanging makes sure
''' goal records exist for the chosen year, creating or copying them. EditValueChanged then rebuilds
''' _dataSet from a query and binds its first table to the grid. Edits to Goal and IsSelected are
''' written back through _dataAdapter's UpdateCommand whenever SaveData runs: on every focused-row
''' change, before a year switch and before a chart opens.
''' </summary>
Public Class CommonStepGoalSettingEntry
    Inherits ToolStepControl

    Private _emptyEditor As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    ''' <summary>
    ''' Joined with a program item value, this forms both the stored response key and the grid
    ''' column field name. For example, "ROI" becomes "IsROI", which is the FieldName of
    ''' GridColumnROI.
    ''' </summary>
    Private Const goalSettingProgramDisplayFieldNamePrefix As String = "Is"

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' The three profile conditions are read only here, once per instance, and later feed
        ' MatchingConditionSQL for the My Top filter.
        _diseaseType1 = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "disease_condition_first", 1)
        _diseaseType2 = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "disease_condition_second", 1)
        _diseaseType3 = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "disease_condition_third", 1)

        ' This call is required by the designer.
        Me.InitializeComponent()

    End Sub

    ''' <summary>
    ''' Its SelectCommand and UpdateCommand are replaced on every year change, so SaveData always
    ''' writes to the year currently shown.
    ''' </summary>
    Private _dataAdapter As New OleDb.OleDbDataAdapter
    ''' <summary>
    ''' This is replaced with a new DataSet on every year change, and its first table is the grid's
    ''' data source. HasChanges on it decides whether a save is needed before switching years.
    ''' </summary>
    Private _dataSet As New DataSet

    Private pageHelpTitle As String = "Goal Setting Entry"
    ''' <summary>
    ''' This is created in Load only outside design mode and shifted by SetFiscalYear on year
    ''' changes. It supplies the year list, the grid caption and the popup chart's period.
    ''' </summary>
    Private _fiscalYear As FiscalYear
    Private _diseaseType1, _diseaseType2, _diseaseType3 As String


    ''' <summary>
    ''' The order matters. _fiscalYear must exist before the year EditValue is set, because setting
    ''' it raises EditValueChanging and EditValueChanged, which create or copy that year's goals and
    ''' fill the grid.
    ''' </summary>
    Private Sub GoalSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Common.ShowLoadingMessage(True)

        ' Login and most other data entry tools share these steps
        Me.StepTitle = "Goal Setting Entry"
        Me.ToolInstance.HelpPanelAvailable = True

        ' Set help topic (do after set Step)
        Me.ToolInstance.SetHelpTopic("help_goal_setting", pageHelpTitle)

        ' In the designer, no database work is done and _fiscalYear stays Nothing.
        If Not Common.IsDesignMode() Then

            'Objects for entry screen
            _fiscalYear = New FiscalYear(Today.Date, ToolInstance.DB)

            ' Populate page title and lead-in instruction paragraph
            LoadInstructions()

            'Populate drop down lists where we have dynamic values
            LoadDropDowns()

            'Set default value for drop-downs. If you change the fiscal year code, please change here too.
            Me.devLookUpEditYear.EditValue = _fiscalYear.StartYear
        End If

        ' Some drop-downs, checkboxes, grids, etc are populated in real-time (AUTO_ tagged controls). 
        Me.AutoConfigureTaggedControls(True, True, False, False, False)

        ' Size grid found control in anchored layout mode, to fill remaining screen space
        Me.devGrid.Top = 220
        ' These fixed values replace the designer's height of 266 after the tagged controls have
        ' been auto-configured.
        Me.devGrid.Height = 285

        ' note - page not displaying correctly in the VS environment until click control buttons - new code fixes
        Me.devButtonCollapse.BringToFront()
        ' The collapse and expand buttons sit at 21,223 and 50,223, inside the grid's area
        ' starting at 19,220. They must be raised or the grid would cover them.
        Me.devButtonExpand.BringToFront()

        ' Show or hide grid columns based on programs selected as are relevant for display
        LoadProgramsSelectedForDisplay()
        ' Load sets the selector's check states from stored responses. Set then reads those same
        ' stored responses, not the check states, to show or hide program columns.
        SetGridProgramsDisplayed()

        Common.ShowLoadingMessage(False)

    End Sub
    ''' <summary>
    ''' The year list comes from the database relative to the current fiscal year. The yes/no list
    ''' feeds the Goal editor used for yes/no measures, matched through its Display and Value
    ''' members.
    ''' </summary>
    Public Sub LoadDropDowns()

        ' Year drop-down
        Me.devLookUpEditYear.Properties.DataSource = ToolInstance.DB.GetYearValues(_fiscalYear)

        ' True/False drop-down. Used when reviewing measures grid
        Me.RepositoryItemLookUpEditYesNo.DataSource = ToolInstance.DB.GetYesNoValues()

    End Sub
    ''' <summary>
    ''' The instruction paragraph is a database lookup value, so it changes without a rebuild.
    ''' </summary>
    Public Sub LoadInstructions()
        Me.lblInstruction.Text = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_goal_setting_entry_instruction")
    End Sub

    ''' <summary>
    ''' Nothing is loaded here, because the grid is filled by devLookUpEditYear_EditValueChanged
    ''' whenever a year is set.
    ''' </summary>
    Public Overrides Sub LoadData()

    End Sub
    ''' <summary>
    ''' PostEditor pushes the active cell editor's text into the row, and UpdateCurrentRow ends the
    ''' row edit. If either refuses, for instance over an invalid value, nothing is saved. Update
    ''' then sends only modified rows through the UpdateCommand built for the current year. Errors
    ''' are shown and swallowed, so callers carry on.
    ''' </summary>
    Public Overrides Sub SaveData()
        Try
            Dim m As DevExpress.XtraGrid.Views.Base.BaseView = Me.devGrid.FocusedView
            'post row data
            If Not m.PostEditor() Then Exit Sub
            If Not m.UpdateCurrentRow() Then Exit Sub
            ' Before the first year has loaded, the DataSet has no tables and there is nothing to
            ' write.
            If _dataSet.Tables.Count > 0 Then
                _dataAdapter.Update(_dataSet)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Overrides Function ValidateData() As Boolean

        ' No checks are made, so this step never blocks navigation.
        Return True

    End Function
    Public Sub Print()

        ' This prints the grid as currently filtered, grouped and with its current program
        ' columns.
        Common.PrintGrid(Me.devGrid, ToolInstance.DB, "Goal Setting", False)

    End Sub
    Public Sub Export()

        Common.ExportGridToExcelFile(Me.devGrid, "GoalSetting.xls")

    End Sub

#Region " Grid Methods & Customizations "

    ''' <summary>
    ''' CellValueChanging fires before the IsSelected value is committed. Unchecking a measure that
    ''' has a goal offers to clear it. Checking a yes/no measure presets its goal to "1", which
    ''' shows as "Yes". Each SetRowCellValue on Goal raises CellValueChanged, which then sets
    ''' IsSelected to match the pending change.
    ''' </summary>
    Private Sub GridView1_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanging

        If e.Column.FieldName = "IsSelected" Then

            Dim doDeleteGoal As Boolean

            ' With late binding, the check-box value is compared as a Boolean, so this branch is
            ' the uncheck.
            If e.Value = False Then

                ' If user being asked whether to delete goal if unchecking Is Selected 
                If Not Common.IsDBNullOrNothingOrEmpty(GridView1.GetRowCellValue(e.RowHandle, "Goal")) Then
                    ' Yes is the default button, so pressing Enter clears the goal.
                    doDeleteGoal = Common.ShowMessage(Common.Tools.ContinuousImprovement, "Remove any existing goal?", _
                      MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                      MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes
                    If doDeleteGoal Then
                        GridView1.SetRowCellValue(e.RowHandle, "Goal", Nothing)
                    End If
                End If

            Else

                ' If user being asked whether to set default goal if checking Is Selected and 
                ' is a Yes/No measure
                If ContinuousImprovementCommon.IsYesNoMeasure(Me.GridView1, e.RowHandle) Then
                    ' Percentage measures keep a blank goal until the user types one.
                    GridView1.SetRowCellValue(e.RowHandle, "Goal", "1")
                End If

            End If

        End If

    End Sub
    ''' <summary>
    ''' Goal and tracking are kept in step: any non-empty goal marks the measure tracked, and
    ''' blanking it untracks it. For example, typing 85 sets IsSelected to True. The strings are
    ''' converted by the bound column.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged

        If e.Column.FieldName = "Goal" Then
            If Not Common.IsDBNullOrNothingOrEmpty(e.Value) Then
                GridView1.SetRowCellValue(e.RowHandle, "IsSelected", "True")
            Else
                GridView1.SetRowCellValue(e.RowHandle, "IsSelected", "False")
            End If
        End If

    End Sub
    ''' <summary>
    ''' Every row move first saves pending edits. After that, only negative handles, which are group
    ''' rows, are redirected onto a data row. Data rows and the new-item and filter rows are left
    ''' alone. Setting FocusedRowHandle below raises this event again, with a data-row handle that
    ''' returns at once.
    ''' </summary>
    Private Sub gridView1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged

        '***************************************************************************************************************************
        ' Here we redefine the behavior of the grid control when a row is removed. The default grid behavior without
        ' this changed method is to move the focus to the next row. Our requirement is simply to not attempt to focus on a row,
        ' cancelling the default grid behavior, so that we can then load data entry details for the currently selected row (if any)
        ' separately.
        '***************************************************************************************************************************
        SaveData()

        Dim nextHandle As Integer = -1
        If e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle OrElse e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
            Return
        End If

        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast((CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)), DevExpress.XtraGrid.Views.Grid.GridView)
        ' A data row was focused, so no redirection is needed.
        If e.FocusedRowHandle >= 0 Then
            Return
        End If
        ' No row was focused before, as on the first load, so start at the first data row.
        If e.PrevFocusedRowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
            nextHandle = 0
        Else
            ' A mouse click on a group row sends focus back to the row that had it.
            If Windows.Forms.Control.MouseButtons = Windows.Forms.MouseButtons.Left OrElse Windows.Forms.Control.MouseButtons = Windows.Forms.MouseButtons.Right Then
                nextHandle = e.PrevFocusedRowHandle
            Else
                ' For keyboard moves, the direction comes from visible positions. Going from data
                ' row 5 down onto a group row gives 6, and going up gives 4.
                Dim prevVisibleIndex As Integer = view.GetVisibleIndex(e.PrevFocusedRowHandle)
                Dim focusedVisibleIndex As Integer = view.GetVisibleIndex(e.FocusedRowHandle)
                If prevVisibleIndex > focusedVisibleIndex Then
                    nextHandle = e.PrevFocusedRowHandle - 1
                Else
                    nextHandle = e.PrevFocusedRowHandle + 1
                End If
                If nextHandle < 0 Then
                    nextHandle = 0
                End If
                ' The result is clamped to existing rows. With zero data rows it becomes -1, and
                ' the final branch then uses 0.
                If nextHandle >= view.DataRowCount Then
                    nextHandle = view.DataRowCount - 1
                End If
            End If
        End If
        If nextHandle < 0 Then
            view.FocusedRowHandle = 0
        Else
            view.FocusedRowHandle = nextHandle
        End If

    End Sub
    ''' <summary>
    ''' Each row-footer cell is filled with the application background, inset by one pixel. Handled
    ''' = True suppresses the grid's own footer drawing.
    ''' </summary>
    Private Sub GridView1_CustomDrawgroup(sender As Object, e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles GridView1.CustomDrawRowFooterCell

        Dim height As Integer = e.Bounds.Height
        Dim backBrush As Brush = e.Cache.GetSolidBrush(Common.ApplicationBackColor)
        Dim rect As Rectangle = e.Bounds
        rect.Inflate(-1, -1)
        e.Graphics.FillRectangle(backBrush, rect)
        rect.Inflate(-2, 0)
        e.Handled = True

    End Sub
    ''' <summary>
    ''' Only the editable Track and Goal cells get the field background. Handled is not set, so the
    ''' grid still draws the cell content over it.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell

        ' Redefine background grid coloring
        If e.Column.FieldName = "IsSelected" Or _
           e.Column.FieldName = "Goal" Then
            DrawCellBorders(e.Graphics, e.Cache.GetSolidBrush(Common.FieldBackgroundColor), e.Cell.Bounds, 1)
        End If

    End Sub
    ''' <summary>
    ''' This builds a standalone check editor's view info and painter to draw one check box into r
    ''' on g. The GraphicsCache wrapping g is disposed once drawn.
    ''' </summary>
    Protected Sub DrawCheckBox(ByVal g As System.Drawing.Graphics, ByVal r As System.Drawing.Rectangle, ByVal Checked As Boolean)

        ' Draw grid check boxes

        Dim edit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Dim info = CType(edit.CreateViewInfo(), DevExpress.XtraEditors.ViewInfo.CheckEditViewInfo)
        Dim painter = CType(edit.CreatePainter(), DevExpress.XtraEditors.Drawing.CheckEditPainter)
        info.EditValue = Checked
        info.Bounds = r

        info.CalcViewInfo(g)
        Dim args As New DevExpress.XtraEditors.Drawing.ControlGraphicsInfoArgs(info, New DevExpress.Utils.Drawing.GraphicsCache(g), r)

        painter.Draw(args)
        args.Cache.Dispose()

    End Sub
    ''' <summary>
    ''' All inner header elements are made visible, and their bounds are recalculated so the wrapped
    ''' header text sits within the 40-pixel column panel.
    ''' </summary>
    Private Sub gridView1_CustomDrawColumnHeader(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles GridView1.CustomDrawColumnHeader

        ' Set height and let text be aligned vertically
        For Each el As DevExpress.Utils.Drawing.DrawElementInfo In e.Info.InnerElements
            el.Visible = True
            e.Painter.CalcObjectBounds(e.Info)
        Next

    End Sub
    ''' <summary>
    ''' Shading follows the row handle, not the screen position. Handle 4 is White and handle 5 is
    ''' WhiteSmoke. Group rows have negative handles, and -3 Mod 2 is -1, so they get WhiteSmoke.
    ''' The focused row's color overrides both.
    ''' </summary>
    Private Sub GridView1_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle

        If e.RowHandle Mod 2 = 0 Then
            e.Appearance.BackColor = System.Drawing.Color.White
        Else
            e.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        End If

        If e.RowHandle = Me.GridView1.FocusedRowHandle Then
            e.Appearance.BackColor = Common.GridFocusedRowBackgroundColor
        End If

    End Sub
    ''' <summary>
    ''' This runs only for columns whose SortMode the year-change handler set to Custom. Rows are
    ''' compared by their hidden sort values rather than their text, and a blank sort value counts
    ''' as 0. So a type with sort value 2 follows one with a blank value, whatever their names.
    ''' </summary>
    Private Sub GridView1_CustomColumnSort(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs) Handles GridView1.CustomColumnSort

        Dim row1 As DataRowView = TryCast(GridView1.DataSource, DataView)(e.ListSourceRowIndex1)
        Dim row2 As DataRowView = TryCast(GridView1.DataSource, DataView)(e.ListSourceRowIndex2)

        ' Sort by measure type hierarchy
        If e.Column.FieldName = "MeasureType" Then
            Dim val1 As Single = IIf(Common.IsDBNullOrNothingOrEmpty(row1("MeasureTypeSortValue")), 0, row1("MeasureTypeSortValue"))
            Dim val2 As Single = IIf(Common.IsDBNullOrNothingOrEmpty(row2("MeasureTypeSortValue")), 0, row2("MeasureTypeSortValue"))
            e.Handled = True
            e.Result = Collections.Comparer.Default.Compare(val1, val2)
        ElseIf e.Column.FieldName = "MeasureSubtype" Then
            Dim val1 As Single = IIf(Common.IsDBNullOrNothingOrEmpty(row1("MeasureSubtypeSortValue")), 0, row1("MeasureSubtypeSortValue"))
            Dim val2 As Single = IIf(Common.IsDBNullOrNothingOrEmpty(row2("MeasureSubtypeSortValue")), 0, row2("MeasureSubtypeSortValue"))
            e.Handled = True
            e.Result = Collections.Comparer.Default.Compare(val1, val2)
        End If

    End Sub
    Private Sub GridView1_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText

        Dim detailView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        ' Percentage goals get a % suffix, so 85 shows as "85%". Yes/no goals map "0" to "No" and
        ' "1" to "Yes", and a blank stays blank.
        If e.Column.FieldName = "Goal" Then
            If Not ContinuousImprovementCommon.IsYesNoMeasure(Me.GridView1, e.RowHandle) Then
                If e.DisplayText <> "" Then
                    e.DisplayText = e.Value & "%"
                End If
            Else
                If Common.IsDBNullOrNothingOrEmpty(e.Value) Then
                ElseIf e.Value = "0" Then
                    e.DisplayText = "No"
                ElseIf e.Value = "1" Then
                    e.DisplayText = "Yes"
                End If
            End If
        End If

        If e.Column.FieldName = "Average" Then
            If e.DisplayText <> "" Then
                e.DisplayText = e.Value & "%"
            End If
        End If

        ' The stored value is ignored. The text comes only from whether the row is a provider
        ' measure.
        If e.Column.FieldName = "DataEntryType" Then
            If ContinuousImprovementCommon.IsProviderMeasure(Me.GridView1, e.RowHandle) Then
                e.DisplayText = "Provider"
            Else
                e.DisplayText = "Practice"
            End If
        End If

        ' A stored "N/A" is shown as an empty cell.
        If e.Column.FieldName = "NQF" Then
            If Not Common.IsDBNullOrNothingOrEmpty(detailView.GetRowCellValue(e.RowHandle, "NQF")) AndAlso detailView.GetRowCellValue(e.RowHandle, "NQF") = "N/A" Then
                e.DisplayText = ""
            End If
        End If

    End Sub
    ''' <summary>
    ''' This picks the Goal editor per row, only while the cell is being edited; display text is
    ''' handled in CustomColumnDisplayText. Percentage measures get the three-character button edit
    ''' with the chart button, and yes/no measures get the Yes/No look-up.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEditForEditing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEditForEditing

        ' Here we show a lookup edit textbox for yes/no measures,
        ' or a button edit textbox for all other types.

        If e.Column.FieldName = "Goal" Then
            If Not ContinuousImprovementCommon.IsYesNoMeasure(Me.GridView1, e.RowHandle) Then
                e.RepositoryItem = RepositoryItemButtonEditGoal
            Else
                e.RepositoryItem = RepositoryItemLookUpEditYesNo
            End If
        End If

    End Sub
    ''' <summary>
    ''' The whole cell is filled with borderbrush, then the rectangle shrunk by borderThickness on
    ''' every side. For example, 100x20 bounds with thickness 1 give a 98x18 inner area at offset
    ''' 1,1.
    ''' </summary>
    Private Sub DrawCellBorders(ByVal g As Graphics, ByVal borderbrush As Brush, ByVal cellbounds As Rectangle, ByVal borderThickness As Integer)

        ' Draw background grid coloring

        Dim inner As Rectangle = Rectangle.Inflate(cellbounds, -borderThickness, -borderThickness)
        g.FillRectangle(borderbrush, cellbounds)
        Dim fillbrush As Brush = New SolidBrush(Common.FieldBackgroundColor)
        g.FillRectangle(fillbrush, inner)
        fillbrush.Dispose()

    End Sub

#End Region

#Region " Additional Event Handlers & Methods "

    Private Sub lblEHRChampion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHelpLink.Click
        ' This opens the same topic that Load registered with SetHelpTopic.
        ToolInstance.DisplayHelp("help_goal_setting", pageHelpTitle)
    End Sub
    ''' <summary>
    ''' Index 0 is the Chart glyph, the only button on the goal editor. Saving first writes the
    ''' current edits so the chart query can read them. The chart plots the focused row's measure by
    ''' year as percentage bars, titled with the practice name or "Goal Setting" if the name is
    ''' empty.
    ''' </summary>
    Private Sub RepositoryItemButtonEdit1_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEditGoal.ButtonClick

        Try
            If e.Button.Index = 0 Then
                SaveData()
                Dim data As New ChartData
                Dim series As New ChartData.SeriesData
                Dim practice As New CurrentPractice(ToolInstance.DB)

                If practice.Name <> "" Then
                    data.Title = practice.Name
                Else
                    data.Title = "Goal Setting"
                End If
                data.PeriodType = ChartData.PeriodTypes.Year
                data.SubTitle = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Measure")
                data.ValueFormat = ChartData.ValueFormats.Percent

                series.SeriesType = ChartData.SeriesTypes.Bar
                series.DataType = ChartData.DataTypes.Practice
                series.Data = ToolInstance.DB.GetGoalSettingMeasureChartData(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "MeasureTemplateID"), 1)

                data.ChartSeries.Add(series)

                Dim popupChart As New FormPopupChart(data, ToolInstance.DB, _fiscalYear)
                popupChart.ShowDialog()
                popupChart.Dispose()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    Private Sub ShowHideHelpLink(ByVal sender As Object, ByVal e As ToolControl.HelpPanelVisibilityChangedArgs) Handles MyBase.ToolInstanceHelpPanelVisibilityChanged

        ' The inline help link shows only while the tool's help panel is hidden, so the two never
        ' appear together.
        If Not e.HelpPanelVisible Then
            Me.lblHelpLink.Visible = True
        Else
            Me.lblHelpLink.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' This runs before a new year is accepted, so pending edits are saved to the old year first.
    ''' Then one of three paths runs. If the year already has data, nothing more is done. If the
    ''' 0-year check finds nothing, a blank set is added. Otherwise the copy dialog is offered, and
    ''' declining it cancels the change so EditValueChanged never fires.
    ''' </summary>
    Private Sub devLookUpEditYear_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles devLookUpEditYear.EditValueChanging

        Common.ShowLoadingMessage(True)
        GridView1.PostEditor()

        If _dataSet.HasChanges Then SaveData()

        Dim copyYear As Integer
        Dim currentEntryYear As Integer

        ' Clearing the year skips record creation, but the loading message is still hidden.
        If e.NewValue IsNot Nothing Then

            currentEntryYear = e.NewValue

            If ToolInstance.DB.GoalSettingDataExists(currentEntryYear, 1) Then 'has data need to add the action plan data still

            ElseIf Not ToolInstance.DB.GoalSettingDataExists(0, 1) Then 'does not have data no need to display the copy form

                ToolInstance.DB.AddGoalSetting(currentEntryYear, Nothing, 1)

            Else
                'display copy form
                Dim copy As New FormCopyData(FormCopyData.DataType.GoalSetting, currentEntryYear, ToolInstance.DB)

                If copy.ShowDialog() = DialogResult.Yes Then
                    ' An option value of 0 starts the year blank, the same call as the no-data
                    ' branch. Any other value copies from the year picked in the dialog.
                    If copy.RadioCopy.EditValue = 0 Then
                        ToolInstance.DB.AddGoalSetting(currentEntryYear, Nothing, 1)
                    Else
                        copyYear = copy.devLookUpEditCopyYear.EditValue
                        ToolInstance.DB.AddGoalSetting(currentEntryYear, copyYear, 1)
                    End If
                Else
                    ' Cancelling keeps the previous year and leaves its grid in place.
                    e.Cancel = True
                End If
                copy.Dispose()
            End If

        End If
        Common.ShowLoadingMessage(False)
    End Sub
    ''' <summary>
    ''' This runs after the year is accepted and rebuilds the DataSet, adapter commands, grid
    ''' binding, sort and grouping for the new year.
    ''' </summary>
    Private Sub devLookUpEditYear_EditValueChanged(sender As Object, e As EventArgs) Handles devLookUpEditYear.EditValueChanged

        Common.ShowLoadingMessage(True)
        If Not Me.devLookUpEditYear.EditValue Is Nothing Then

            If _dataSet.HasChanges Then SaveData()

            _fiscalYear.SetFiscalYear(Me.devLookUpEditYear.EditValue)

            ' Update grid caption
            Dim caption As String = _fiscalYear.StartYear.ToString() + " Goal Setting (" + _fiscalYear.StartDateAsMonthYearString() + " to " + _
                                _fiscalYear.EndDateAsMonthYearString() + ")"
            devGrid.DefaultView.ViewCaption = caption

            ' Recreate CI_GoalSettingActionPlan table using view presenting the relevant action plan record for each goal setting
            ' record, and outer join so that there is an action plan record for each of the selected year's goal settings.
            ' But only create an action plan record for selected year 
            ' if there is data for the selected year present in CI_GoalSettingActionPlan
            _dataSet = New DataSet

            ' Get action plans including blanks
            Dim data As String = _
                ToolInstance.DB.GetGoalSettingDataSQL(Me.devLookUpEditYear.EditValue, 1)
            ' The query text comes from the database helper for the chosen year, on the shared
            ' connection.
            _dataAdapter.SelectCommand = New OleDb.OleDbCommand(data, ToolInstance.DB.DBData.Connection)

            ' Set the update command for saving off edits
            Dim sb As New System.Text.StringBuilder
            sb.Append("Update CI_GoalSettingActionPlan ")
            sb.Append(" set Goal = ?, IsSelected = ? ")
            sb.Append(" where GoalSettingActionPlanID = ?")

            ' OLE DB uses positional ? markers, so parameters must be added in SQL order: Goal,
            ' IsSelected, then the ID. Only Goal and IsSelected are written back.
            _dataAdapter.UpdateCommand = New OleDb.OleDbCommand(sb.ToString, ToolInstance.DB.DBData.Connection)
            _dataAdapter.UpdateCommand.Parameters.Add("@Goal", OleDb.OleDbType.Single, 8, "Goal")
            _dataAdapter.UpdateCommand.Parameters.Add("@IsSelected", OleDb.OleDbType.Boolean, 16, "IsSelected")
            Dim updatePrmIn As OleDb.OleDbParameter = _dataAdapter.UpdateCommand.Parameters.Add("@GoalSettingActionPlanID", OleDb.OleDbType.Integer)
            updatePrmIn.SourceColumn = "GoalSettingActionPlanID"
            ' Using the Original version, the WHERE clause matches the row's key as it was loaded.
            updatePrmIn.SourceVersion = DataRowVersion.Original

            ' Load grid
            Me.GridView1.ActiveFilterString = ""
            ' The filter string is cleared just before filling, so a previous category filter does
            ' not hide the new year's rows.
            _dataAdapter.Fill(_dataSet)
            Me.devGrid.DataSource = _dataSet.Tables(0)
            Me.devGrid.RefreshDataSource()

            ' Sort grid by Measure Type, Measure SubType, Measure Sort
            Me.GridView1.Columns("MeasureType").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
            ' Custom mode makes the grid call GridView1_CustomColumnSort for these two columns.
            Me.GridView1.Columns("MeasureSubtype").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
            Dim sortInfo() As DevExpress.XtraGrid.Columns.GridColumnSortInfo = New DevExpress.XtraGrid.Columns.GridColumnSortInfo() { _
                New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridView1.Columns("MeasureType"), DevExpress.Data.ColumnSortOrder.Ascending), _
                New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridView1.Columns("MeasureSubtype"), DevExpress.Data.ColumnSortOrder.Ascending), _
                New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridView1.Columns("MeasureSortValue"), DevExpress.Data.ColumnSortOrder.Ascending)}
            ' The second argument is the group count. The first two entries group the grid by type
            ' and then subtype, which the collapse and expand buttons act on. The third entry only
            ' sorts within a group.
            Me.GridView1.SortInfo.ClearAndAddRange(sortInfo, 2) ' weird - need 2 in the second parameter to actually work

            ' Focus on first record
            Try
                Me.devGrid.Focus()
                ' Focusing row 0 raises FocusedRowChanged, which saves the new set that has no
                ' changes yet.
                Me.GridView1.FocusedRowHandle = 0
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If

        Common.ShowLoadingMessage(False)

    End Sub
    ''' <summary>
    ''' This ORs one MeasureSubtype equality per non-empty profile condition and doubles any quote.
    ''' For example, a first condition of Diabetes and a third of Asthma give "([MeasureSubtype] =
    ''' 'Diabetes') or ([MeasureSubtype] = 'Asthma')". If all three are empty, the result is "".
    ''' </summary>
    Private Function MatchingConditionSQL() As String

        'Format sql to match disease condition entered in profile
        Dim sql As String = ""

        'No changes if none
        If _diseaseType1 = "" And _diseaseType2 = "" And _diseaseType3 = "" Then

            Return sql

        Else

            'Format sql to limit the measures by any profile entries
            If Not _diseaseType1 = "" Then
                sql = sql & "([MeasureSubtype] = '" & Replace(_diseaseType1, "'", "''") & "')"
            End If
            If Not _diseaseType2 = "" Then
                If Not _diseaseType1 = "" Then
                    sql = sql & " or "
                End If
                sql = sql & "([MeasureSubtype] = '" & Replace(_diseaseType2, "'", "''") & "')"

            End If
            If Not _diseaseType3 = "" Then
                If Not _diseaseType1 = "" Or Not _diseaseType2 = "" Then
                    sql = sql & " or "
                End If
                sql = sql & "([MeasureSubtype] = '" & Replace(_diseaseType3, "'", "''") & "')"
            End If

            Return sql

        End If

    End Function
    ''' <summary>
    ''' One handler serves all seven filter buttons and acts only when a button becomes checked. The
    ''' CheckedChanged events raised by UncheckAllButtonsExcept arrive with Checked False and do
    ''' nothing. Each filter replaces the last, so only one category filter is ever active.
    ''' </summary>
    Private Sub devCheckButtonTop_CheckedChanged(sender As Object, e As EventArgs) Handles devCheckButtonClinical.CheckedChanged, _
                                                                    devCheckButtonFinancial.CheckedChanged, _
                                                                    devCheckButtonOperational.CheckedChanged, _
                                                                    devCheckButtonSatisfaction.CheckedChanged, _
                                                                    devCheckButtonTop.CheckedChanged, devCheckButtonTracking.CheckedChanged, devCheckButtonAll.CheckedChanged

        Dim checkButton As DevExpress.XtraEditors.CheckButton = CType(sender, DevExpress.XtraEditors.CheckButton)
        Dim top As String
        Dim minimum, maximum As Integer

        If checkButton.Checked = True Then

            UncheckAllButtonsExcept(checkButton)

            Select Case checkButton.Name
                Case "devCheckButtonAll"
                    Me.GridFindControl1.FilterText = ""
                    ' Clear resets the find text and the filter, but stays checked itself.
                    Me.GridView1.ActiveFilter.Clear()
                Case "devCheckButtonTracking"
                    Me.GridView1.ActiveFilterString = " [IsSelected] = true"
                Case "devCheckButtonTop"
                    ' My Top condtions on disease type
                    top = MatchingConditionSQL()
                    ' With no profile conditions, the user is told where to enter them and all
                    ' measures stay visible.
                    If top = "" Then
                        Common.ShowMessage(Common.Tools.ContinuousImprovement, _
                                    "No top conditions or diseases have been specified." & vbNewLine & _
                                    "Please enter this information in the Practice Profile.", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Information, _
                                    MessageBoxDefaultButton.Button1)
                        Me.GridView1.ActiveFilterString = ""
                    Else
                        Me.GridView1.ActiveFilterString = top
                    End If
                Case "devCheckButtonFinancial"
                    Me.GridView1.ActiveFilterString = " [MeasureTypeID] = " & ToolInstance.DB.GetCIMeasureTypeID("Financial", False)
                Case "devCheckButtonOperational"
                    Me.GridView1.ActiveFilterString = " [MeasureTypeID] = " & ToolInstance.DB.GetCIMeasureTypeID("Operational", False)
                Case "devCheckButtonClinical"
                    ' Have to apply a wiered "or" filter for 2 measure types.
                    minimum = ToolInstance.DB.GetCIMeasureTypeID("Prevention", True)
                    maximum = ToolInstance.DB.GetCIMeasureTypeID("Disease", True)
                    Me.GridView1.ActiveFilterString = " ([MeasureTypeID] = " & minimum.ToString & _
                                                      ") or ([MeasureTypeID] = " & maximum.ToString & ")"
                Case "devCheckButtonSatisfaction"
                    Me.GridView1.ActiveFilterString = " [MeasureTypeID] = " & ToolInstance.DB.GetCIMeasureTypeID("Satisfaction", False)
            End Select

            Me.GridView1.TopRowIndex = 0
            ' After refiltering, the view scrolls to the top and focuses row 0, so focus is not
            ' left on a row that is now hidden.
            Me.GridView1.FocusedRowHandle = 0
        End If

    End Sub
    Private Sub UncheckAllButtonsExcept(ByVal button As DevExpress.XtraEditors.CheckButton)

        ' Buttons are matched by Name, which keeps the seven buttons mutually exclusive.
        If Not button.Name = devCheckButtonAll.Name Then Me.devCheckButtonAll.Checked = False
        If Not button.Name = devCheckButtonTracking.Name Then Me.devCheckButtonTracking.Checked = False
        If Not button.Name = devCheckButtonTop.Name Then Me.devCheckButtonTop.Checked = False
        If Not button.Name = devCheckButtonFinancial.Name Then Me.devCheckButtonFinancial.Checked = False
        If Not button.Name = devCheckButtonOperational.Name Then Me.devCheckButtonOperational.Checked = False
        If Not button.Name = devCheckButtonClinical.Name Then Me.devCheckButtonClinical.Checked = False
        If Not button.Name = devCheckButtonSatisfaction.Name Then Me.devCheckButtonSatisfaction.Checked = False

    End Sub
    Private Sub devButtonCollapse_Click(sender As Object, e As EventArgs) Handles devButtonCollapse.Click
        Me.GridView1.CollapseAllGroups()
    End Sub
    Private Sub devButtonExpand_Click(sender As Object, e As EventArgs) Handles devButtonExpand.Click
        Me.GridView1.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Only an accepted close acts; a cancel leaves both the stored settings and the columns
    ''' unchanged. Saving must come first, because SetGridProgramsDisplayed reads the stored
    ''' responses rather than the check states. Reversing the order would show the previous layout.
    ''' </summary>
    Private Sub devCheckedComboBoxEditPrograms_CloseUp(sender As Object, e As DevExpress.XtraEditors.Controls.CloseUpEventArgs) Handles devCheckedComboBoxEditPrograms.CloseUp

        ' even case of just one item selected, need to reformat grid if close up is an Accept and not a Cancel
        ' caution: do not change order of function calls here 
        If e.CloseMode = DevExpress.XtraEditors.PopupCloseMode.Normal Then
            SaveProgramsSelectedForDisplay()
            SetGridProgramsDisplayed()
        End If

    End Sub
    Private Sub LoadProgramsSelectedForDisplay()

        ' Retrieve from database configured response as to whether value column item should be displayed in grid

        For Each cb As DevExpress.XtraEditors.Controls.CheckedListBoxItem In Me.devCheckedComboBoxEditPrograms.Properties.Items

            ' The key is "Is" plus the item value. A stored "1" checks the item; anything else,
            ' including no response, unchecks it.
            Dim configuredResponse As String = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, goalSettingProgramDisplayFieldNamePrefix & cb.Value, 1)
            If configuredResponse = "1" Then
                Me.devCheckedComboBoxEditPrograms.Properties.Items.Item(cb.Value).CheckState = Windows.Forms.CheckState.Checked
            Else
                Me.devCheckedComboBoxEditPrograms.Properties.Items.Item(cb.Value).CheckState = Windows.Forms.CheckState.Unchecked
            End If

        Next

    End Sub
    Private Sub SaveProgramsSelectedForDisplay()

        For Each cb As DevExpress.XtraEditors.Controls.CheckedListBoxItem In Me.devCheckedComboBoxEditPrograms.Properties.Items

            ' Checked and indeterminate items are stored as "1", and unchecked items as "0".
            ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, goalSettingProgramDisplayFieldNamePrefix & cb.Value, IIf(cb.CheckState <> CheckState.Unchecked, "1", "0"), 1)

        Next

    End Sub
    Private Sub SetGridProgramsDisplayed()

        ' Display / hide program columns in grid based on program values selected for this tool's form layout, 
        ' and set visible index of those displayed to be same relative order as in programs selector 

        For Each cb As DevExpress.XtraEditors.Controls.CheckedListBoxItem In Me.devCheckedComboBoxEditPrograms.Properties.Items

            ' Program columns are shown in the selector's order at fixed visible indexes 7 to 14,
            ' matching the designer's layout. The rest are hidden. Columns are found by field
            ' name, "Is" plus the item value, such as "IsPCMH".
            If ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, goalSettingProgramDisplayFieldNamePrefix & cb.Value, 1) = "1" Then

                Dim CategoryName As String = CStr(cb.Value.ToString().ToUpper().Trim())
                Select Case CategoryName
                    Case "ROI"
                        Me.GridView1.Columns(goalSettingProgramDisplayFieldNamePrefix & cb.Value.ToString()).VisibleIndex = 7
                    Case "MU1"
                        Me.GridView1.Columns(goalSettingProgramDisplayFieldNamePrefix & cb.Value.ToString()).VisibleIndex = 8
                    Case "MU2"
                        Me.GridView1.Columns(goalSettingProgramDisplayFieldNamePrefix & cb.Value.ToString()).VisibleIndex = 9
                    Case "PCMH"
                        Me.GridView1.Columns(goalSettingProgramDisplayFieldNamePrefix & cb.Value.ToString()).VisibleIndex = 10
                    Case "PQRS"
                        Me.GridView1.Columns(goalSettingProgramDisplayFieldNamePrefix & cb.Value.ToString()).VisibleIndex = 11
                    Case "CPCI"
                        Me.GridView1.Columns(goalSettingProgramDisplayFieldNamePrefix & cb.Value.ToString()).VisibleIndex = 12
                    Case "SSP"
                        Me.GridView1.Columns(goalSettingProgramDisplayFieldNamePrefix & cb.Value.ToString()).VisibleIndex = 13
                    Case "ACO"
                        Me.GridView1.Columns(goalSettingProgramDisplayFieldNamePrefix & cb.Value.ToString()).VisibleIndex = 14
                End Select

                Me.GridView1.Columns(goalSettingProgramDisplayFieldNamePrefix & cb.Value.ToString()).Visible = True

            Else

                ' This setting applied when loading page layout
                Me.GridView1.Columns(goalSettingProgramDisplayFieldNamePrefix & cb.Value.ToString()).Visible = False

            End If

        Next

    End Sub

#End Region
End Class
