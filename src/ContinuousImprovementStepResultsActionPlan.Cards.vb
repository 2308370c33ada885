Imports DevExpress.XtraGauges.Win
Imports DevExpress.XtraGauges.Presets.Styles
Imports DevExpress.XtraCharts

Partial Public Class ContinuousImprovementStepResultsActionPlan
    Inherits ToolStepControl

     ''' <summary>
     ''' Skipped in design mode so the designer does not touch the database. The order matters: the
     ''' gauge and tracking period must exist before any card image is requested, and the fiscal
     ''' year must exist before the year list loads, because setting the drop-down value triggers
     ''' the loading of the grid.
     ''' </summary>
     Private Sub GoalSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

         If Not Common.IsDesignMode Then

             Common.ShowLoadingMessage(True)

             Me.StepTitle = "Action Plan Entry"
             Me.ToolInstance.HelpPanelAvailable = True
             Me.ToolInstance.SetHelpTopic("help_action_plan", pageHelpTitle)

             CreateGaugeFromCode(Theme.FlatLight)
             _selectedfiscalYear = New FiscalYear(Today.Date, ToolInstance.DB)
             _trackingPeriod = ContinuousImprovementCommon.GetTrackingPeriod(Me.ToolInstance.DB)

             Me.LoadInstructions()
             Me.LoadDropDowns()
             ' Setting the value raises EditValueChanging, which cancels if this year has no
             ' selected goals, and then EditValueChanged, which calls LoadGrid.
             Me.devLookUpEditYear.EditValue = _selectedfiscalYear.StartYear

             Me.LayoutView1.FieldCaptionFormat = "{0}"

             Me.AutoConfigureTaggedControls(False, False, False, False, False)

             Common.ShowLoadingMessage(False)

         End If

     End Sub

     ''' <summary>
     ''' Changes only the displayed text, never the stored values. For a yes/no measure a numeric
     ''' Goal of 0 shows "No" and any other number shows "Yes". Other goals and the practice average
     ''' get a percent sign, so 85 shows "85%". Non-numeric values such as DBNull keep their default
     ''' text.
     ''' </summary>
     Private Sub LayoutView1_CustomDrawCardFieldValue(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles LayoutView1.CustomDrawCardFieldValue
         If e.Column.FieldName = "Goal" Then
             If ContinuousImprovementCommon.IsYesNoMeasure(Me.LayoutView1, e.RowHandle) Then
                 If IsNumeric(e.CellValue) Then
                     If e.CellValue = 0 Then
                         e.DisplayText = "No"
                     Else
                         e.DisplayText = "Yes"
                     End If
                 End If
             Else
                 If IsNumeric(e.CellValue) Then
                     e.DisplayText = e.CellValue & "%"
                 End If
             End If
         ElseIf e.Column.FieldName = "PracticeAverage" Then
             If IsNumeric(e.CellValue) Then
                 e.DisplayText = e.CellValue & "%"
             End If
         ElseIf e.Column.FieldName = "Measure" Then
             ' Prefixes the measure name with its NQF number unless the NQF column is empty or
             ' "N/A". For example, NQF 12 with measure text "Foo" shows "NQF 12 - Foo".
             If Not Common.IsDBNullOrNothingOrEmpty(Me.LayoutView1.GetRowCellValue(e.RowHandle, "NQF")) AndAlso Me.LayoutView1.GetRowCellValue(e.RowHandle, "NQF") <> "N/A" Then
                 e.DisplayText = "NQF " & Me.LayoutView1.GetRowCellValue(e.RowHandle, "NQF") & " - " & e.CellValue
             Else
                 e.DisplayText = CStr(e.CellValue)
             End If
         ElseIf e.Column.FieldName = "StepsForImprovement" Then
             ' The editable steps field is painted by hand as a bordered box in the field
             ' background colour, with the text drawn on top. Handled stops the grid from painting
             ' over it.
             Dim fieldborderbrush As Brush = New SolidBrush(Common.FieldBorderColor)
             'Draw the backgroundcolor below the border.
             DrawCellBorders(e.Graphics, fieldborderbrush, e.Bounds, 1)
             fieldborderbrush.Dispose()
             'Draw the text.
             e.Appearance.DrawString(e.Cache, e.DisplayText, e.Bounds)
             'Set Handled to True.
             e.Handled = True
         End If
     End Sub

     ''' <summary>
     ''' Paints a frame of the given thickness inside cellbounds. The inner rectangle is filled
     ''' first and then removed from the clip region, so the later fill of the whole cell with the
     ''' border brush reaches only the outer ring. For example, a 100x20 cell with thickness 1 gets
     ''' a 98x18 background and a 1-pixel border.
     ''' </summary>
     Private Sub DrawCellBorders(ByVal g As Graphics, ByVal borderbrush As Brush, ByVal cellbounds As Rectangle, ByVal borderThickness As Integer)
         Dim bgbrush As Brush

         'Calculate the backgroundbounds by insetting the cellbounds.
         Dim backgroundBounds As Rectangle = Rectangle.Inflate(cellbounds, -borderThickness, -borderThickness)
         'Draw the background.
         bgbrush = New SolidBrush(Common.FieldBackgroundColor)
         g.FillRectangle(bgbrush, backgroundBounds)
         bgbrush.Dispose()
         'Make sure we don't repaint this region again.
         Dim clipState As System.Drawing.Drawing2D.GraphicsState = g.Save()
         g.ExcludeClip(backgroundBounds)
         'Draw the border.
         g.FillRectangle(borderbrush, cellbounds)
         g.Restore(clipState)
     End Sub

     ''' <summary>
     ''' Gives the steps field the same background colour that DrawCellBorders paints, so its look
     ''' stays consistent with the custom-drawn box.
     ''' </summary>
     Private Sub LayoutView1_CustomFieldValueStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Layout.Events.LayoutViewFieldValueStyleEventArgs) Handles LayoutView1.CustomFieldValueStyle
         If e.Column.FieldName = "StepsForImprovement" Then
             e.Appearance.BackColor = Common.FieldBackgroundColor
         End If
     End Sub

     ''' <summary>
     ''' Builds a fresh chart with one bar series bound by column name. DateValue is the date
     ''' argument and GraphValue the numeric value, so the table later assigned as DataSource must
     ''' have both columns.
     ''' </summary>
     Private Sub InitializeChart()

         If Me._chartControl IsNot Nothing Then Me._chartControl.Dispose()
         Me._chartControl = New DevExpress.XtraCharts.ChartControl()

         AddHandler _chartControl.CustomDrawAxisLabel, AddressOf ChartControl_CustomDrawAxisLabel

         Dim diagram As XYDiagram

         Dim series As New DevExpress.XtraCharts.Series("series1", ViewType.Bar)

         series.ArgumentDataMember = "DateValue"
         series.ArgumentScaleType = DevExpress.XtraCharts.ScaleType.DateTime
         series.ValueScaleType = DevExpress.XtraCharts.ScaleType.Numerical

         series.ValueDataMembers.AddRange(New String() {"GraphValue"})
         series.ShowInLegend = False

         Me._chartControl.Series.AddRange(New DevExpress.XtraCharts.Series() {series})

         diagram = _chartControl.Diagram

         ' Matches the X axis grid, measure unit and label format to the tracking period, so bars
         ' fall on months, quarters or years. Any other period leaves the chart defaults.
         Select Case Me._trackingPeriod
             Case ContinuousImprovementCommon.TrackingPeriods.Month
                 diagram.AxisX.DateTimeScaleOptions.GridAlignment = DateTimeGridAlignment.Month
                 diagram.AxisX.DateTimeScaleOptions.MeasureUnit = DateTimeMeasureUnit.Month
                 diagram.AxisX.Label.DateTimeOptions.Format = DateTimeFormat.Custom
                 diagram.AxisX.Label.DateTimeOptions.FormatString = "MMM yyyy"
             Case ContinuousImprovementCommon.TrackingPeriods.Quarter
                 diagram.AxisX.DateTimeScaleOptions.GridAlignment = DateTimeGridAlignment.Quarter
                 diagram.AxisX.DateTimeScaleOptions.MeasureUnit = DevExpress.XtraCharts.DateTimeMeasureUnit.Quarter
                 diagram.AxisX.Label.DateTimeOptions.Format = DateTimeFormat.QuarterAndYear
                 diagram.AxisX.Label.DateTimeOptions.FormatString = "QQ yyyy"
             Case ContinuousImprovementCommon.TrackingPeriods.Year
                 diagram.AxisX.DateTimeScaleOptions.GridAlignment = DateTimeGridAlignment.Year
                 diagram.AxisX.DateTimeScaleOptions.MeasureUnit = DevExpress.XtraCharts.DateTimeMeasureUnit.Year
                 diagram.AxisX.Label.DateTimeOptions.Format = DateTimeFormat.Custom
                 diagram.AxisX.Label.DateTimeOptions.FormatString = "yyyy"
         End Select

         ' Y values show as whole numbers; the percent sign is added by the axis label handler.
         diagram.AxisY.NumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Number
         diagram.AxisY.NumericOptions.Precision = 0

         diagram.AxisY.Range.Auto = True

     End Sub

     ''' <summary>
     ''' Appends "%" to the text of every Y axis label, including 3D and radar Y axes, so "40" reads
     ''' "40%". X axis date labels are left unchanged.
     ''' </summary>
     Private Function ChartControl_CustomDrawAxisLabel(ByVal sender As Object, ByVal e As DevExpress.XtraCharts.CustomDrawAxisLabelEventArgs)

         ' v12.1 and below - The AxisValue property contains the axis label value. 
         ' v12.2 - The Item.Text property returns the axis label value in accordance with the axis label numeric/datetime options.
         ' The code snippet below sets focus on axis Y, but can be easily adapted to axis X (or to both axes).
         Dim axis As DevExpress.XtraCharts.AxisBase = e.Item.Axis
         If TypeOf axis Is DevExpress.XtraCharts.AxisY Or TypeOf axis Is DevExpress.XtraCharts.AxisY3D Or TypeOf axis Is DevExpress.XtraCharts.RadarAxisY Then
             e.Item.Text = e.Item.Text & "%"
         End If

     End Function

     ''' <summary>
     ''' Builds the shared off-screen gauge as a circular gauge with default elements. It then
     ''' applies the half-circle preset style for the given theme when StyleLoader returns one;
     ''' otherwise the default look stays.
     ''' </summary>
     Private Sub CreateGaugeFromCode(ByVal theme As Theme)
         Me._gaugeControl = New GaugeControl()
         Me._gaugeControl.Size = New Size(gaugeWidth, gaugeHeight)

         Me.circularGauge = Me._gaugeControl.AddCircularGauge()
         Me.circularGauge.AddDefaultElements()
         Dim collection As DevExpress.XtraGauges.Core.Styles.StyleCollection = DevExpress.XtraGauges.Presets.Styles.StyleLoader.Load("Circular", theme.Name, "Half")
         If collection IsNot Nothing Then
             collection.Apply(Me.circularGauge)
         End If

     End Sub

     ''' <summary>
     ''' Supplies each card's unbound GoalGauge and ChartImage fields as images. The goal is worked
     ''' out first for both: DBNull or empty gives 0, a negative value is clamped to 0, and for a
     ''' yes/no measure a stored 1 becomes 100, so the gauge and goal line sit at the top of a
     ''' percent scale.
     ''' </summary>
     Private Sub gridView1_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles LayoutView1.CustomUnboundColumnData

         Dim goal As Integer = 0

         If Not Common.IsDBNullOrNothingOrEmpty(Me.LayoutView1.GetListSourceRowCellValue(e.ListSourceRowIndex, "Goal")) Then
             goal = CInt(Me.LayoutView1.GetListSourceRowCellValue(e.ListSourceRowIndex, "Goal"))
             If goal < 0 Then goal = 0
             ' IsYesNoMeasure takes a view row handle, so the list source index is converted
             ' first.
             If ContinuousImprovementCommon.IsYesNoMeasure(Me.LayoutView1, Me.LayoutView1.GetRowHandle(e.ListSourceRowIndex)) Then
                 If goal = 1 Then
                     goal = 100
                 End If
             End If
         End If

         ' The shared gauge is reused for every card. Its first scale is set to this row's goal
         ' and then captured as a new bitmap, so each card keeps its own image although one
         ' control serves them all.
         If e.Column.FieldName = "GoalGauge" AndAlso e.IsGetData Then

             Dim practiceAvg As Integer = 0
             If Not Common.IsDBNullOrNothingOrEmpty(Me.LayoutView1.GetListSourceRowCellValue(e.ListSourceRowIndex, "PracticeAverage")) Then
                 practiceAvg = CInt(Me.LayoutView1.GetListSourceRowCellValue(e.ListSourceRowIndex, "PracticeAverage"))
                 If practiceAvg < 0 Then practiceAvg = 0
             End If

             Me.circularGauge.Scales(0).Value = goal

             e.Value = _gaugeControl.GetImage(gaugeWidth, gaugeHeight)

         End If

         ' Builds a new chart for this row and adds the goal line. It loads the practice's
         ' performance history for the row's measure template, sizes the chart to the card's
         ' ChartImage item and renders it to a bitmap. Rows with no numeric values get the text
         ' "No data" instead.
         If e.Column.FieldName = "ChartImage" AndAlso e.IsGetData Then

             Dim chartData As New ChartData
             Dim trendSeries As New ChartData.SeriesData

             Dim chartSize As New System.Drawing.Size
             Dim chartImage As System.Drawing.Bitmap = Nothing
             Dim showChart As Boolean

             'Initialize a chart for this object.
             Me.InitializeChart()

             Select Case Me._trackingPeriod
                 Case ContinuousImprovementCommon.TrackingPeriods.Month
                     chartData.PeriodType = ChartData.PeriodTypes.Month
                 Case ContinuousImprovementCommon.TrackingPeriods.Quarter
                     chartData.PeriodType = ChartData.PeriodTypes.Quarter
                 Case ContinuousImprovementCommon.TrackingPeriods.Year
                     chartData.PeriodType = ChartData.PeriodTypes.Year
             End Select
             chartData.ValueFormat = ChartData.ValueFormats.Percent

             'Get the chart object from the rendered layout object and set its properties.
             If goal <> 0 Then
                 ' A goal of 0, which includes a missing goal, draws no line. Otherwise a dashed
                 ' green line is placed at the goal value on the Y axis, behind the bars, with a
                 ' blank title.
                 Dim my_diagram As XYDiagram = CType(Me._chartControl.Diagram, XYDiagram)
                 Dim line As New ConstantLine("Goal")
                 my_diagram.AxisY.ConstantLines.Add(line)

                 line.AxisValue = goal
                 line.Visible = True
                 line.ShowInLegend = False
                 line.ShowBehind = True
                 line.Title.Visible = True
                 line.Title.Text = " "
                 line.Title.TextColor = System.Drawing.Color.Green
                 line.Title.ShowBelowLine = False
                 line.Title.Alignment = ConstantLineTitleAlignment.Far
                 line.Color = System.Drawing.Color.Green
                 line.LineStyle.DashStyle = DevExpress.XtraCharts.DashStyle.Dash
                 line.LineStyle.Thickness = 2
             End If

             trendSeries.SeriesType = ChartData.SeriesTypes.Bar
             trendSeries.DataType = ChartData.DataTypes.Practice
             trendSeries.Name = "Practice Avg."
             ' Fetches this row's trend data for its MeasureTemplateID and the tracking period.
             ' The resulting table feeds the DateValue and GraphValue bindings set in
             ' InitializeChart.
             trendSeries.Data = Me.ToolInstance.DB.GetTrackPerformanceChartData(CInt(Me.LayoutView1.GetListSourceRowCellValue(e.ListSourceRowIndex, "MeasureTemplateID")), Me._trackingPeriod, 1)

             chartData.ChartSeries.Add(trendSeries)

             'Get the chart size from the layout.
             For Each control As Object In CType(Me.LayoutView1.TemplateCard, DevExpress.XtraLayout.LayoutControlGroup).Items
                 ' Finds the ChartImage item in the card template so the bitmap fills the space
                 ' the card gives it. Empty space items are skipped because they have no
                 ' FieldName. If no item matches, chartSize stays 0x0.
                 If Not TypeOf control Is DevExpress.XtraLayout.EmptySpaceItem AndAlso control.FieldName = "ChartImage" Then
                     chartSize = control.Size
                     Exit For
                 End If
             Next
             Me._chartControl.Series(0).DataSource = trendSeries.Data
             Me._chartControl.BorderOptions.Color = System.Drawing.Color.White
             Me._chartControl.Size = chartSize

             ' When the axis top is below the goal, it is raised to goal + 5 so the goal line
             ' shows with a margin. For example, a goal of 90 with a maximum of 70 gives a new
             ' maximum of 95.
             If goal > 0 AndAlso CType(Me._chartControl.Diagram, XYDiagram).AxisY.Range.MaxValue < goal Then
                 CType(Me._chartControl.Diagram, XYDiagram).AxisY.Range.MaxValue = goal + 5
             End If

             'If the chart has anything to show in it,
             'show it and set the image.
             showChart = False
             ' The chart is drawn if at least one row has a numeric GraphValue. An empty table, or
             ' one with only non-numeric values, gives "No data".
             For Each dr As DataRow In trendSeries.Data.Rows
                 If IsNumeric(dr("GraphValue")) Then
                     showChart = True
                     Exit For
                 End If
             Next
             If showChart Then
                 chartImage = New System.Drawing.Bitmap(chartSize.Width, chartSize.Height)
                 Me._chartControl.DrawToBitmap(chartImage, New System.Drawing.Rectangle(System.Drawing.Point.Empty, chartSize))

                 e.Value = chartImage
             Else
                 e.Value = "No data"
             End If

         End If
     End Sub

     ''' <summary>
     ''' Fills the year drop-down from the database, based on the current fiscal year.
     ''' </summary>
     Public Sub LoadDropDowns()
         Me.devLookUpEditYear.Properties.DataSource = Me.ToolInstance.DB.GetYearValues(Me._selectedfiscalYear)

     End Sub

     ''' <summary>
     ''' The instruction text is a database lookup value, so it can change without code changes.
     ''' </summary>
     Public Sub LoadInstructions()

         Me.lblInstruction.Text = Me.ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_action_plan_instruction")

     End Sub

     ''' <summary>
     ''' Nothing is loaded here; the year change handler calls LoadGrid instead.
     ''' </summary>
     Public Overrides Sub LoadData()

     End Sub

     Private _saveFailed As Boolean = False

     ''' <summary>
     ''' Commits any open editor and the current card row, then sends changed rows through the
     ''' adapter's update command. If the editor or row cannot be posted, nothing is saved and no
     ''' message is shown. Database errors appear in a message box. Either way _saveFailed is left
     ''' True, so a year change keeps the year and the unsaved edits.
     ''' </summary>
     Public Overrides Sub SaveData()

         _saveFailed = True
         Try
             Dim myview As DevExpress.XtraGrid.Views.Base.BaseView = Me.devGrid.FocusedView

             'Force the grid to post all its data to the dataset without going to a validation row.
             If Not (myview.PostEditor AndAlso myview.UpdateCurrentRow()) Then Exit Sub

             'Update the dataset if data has been added.
             If Me._dataSet.Tables.Count > 0 Then Me._dataAdapter.Update(Me._dataSet)
             _saveFailed = False

         Catch ex As Exception
             MsgBox(ex.Message)
         End Try
     End Sub

     ''' <summary>
     ''' Always passes; entries are not checked.
     ''' </summary>
     Public Overrides Function ValidateData() As Boolean
         Return True
     End Function

     ''' <summary>
     ''' Print and Export work on the grid control as a whole, so the output holds whatever cards
     ''' are loaded for the selected year.
     ''' </summary>
     Public Sub Print()
         Common.PrintGrid(devGrid, "Action Plan", Me.ToolInstance.DB, Me.FindForm)
     End Sub

     Public Sub Export()
         Common.ExportGridToExcelFile(devGrid, "ActionPlan.xls")
     End Sub

     ''' <summary>
     ''' Sorts MeasureType and MeasureSubtype by their numeric sort-value columns instead of their
     ''' text. An empty sort value counts as 0, so it sorts before any positive value. Rows are read
     ''' from the view's data source by list source index.
     ''' </summary>
     Private Sub LayoutView1_CustomColumnSort(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs) Handles LayoutView1.CustomColumnSort

         Dim myDataRowView1 As DataRowView = CType(CType(Me.LayoutView1.DataSource, DataView)(e.ListSourceRowIndex1), DataRowView)
         Dim myDataRowView2 As DataRowView = CType(CType(Me.LayoutView1.DataSource, DataView)(e.ListSourceRowIndex2), DataRowView)

         If e.Column.FieldName = "MeasureType" Then
             Dim myMeasureTypeDesc1 As Single = IIf(Common.IsDBNullOrNothingOrEmpty(myDataRowView1("MeasureTypeSortValue")), 0, myDataRowView1("MeasureTypeSortValue"))
             Dim myMeasureTypeDesc2 As Single = IIf(Common.IsDBNullOrNothingOrEmpty(myDataRowView2("MeasureTypeSortValue")), 0, myDataRowView2("MeasureTypeSortValue"))
             e.Handled = True
             e.Result = Comparer.Default.Compare(myMeasureTypeDesc1, myMeasureTypeDesc2)

         ElseIf e.Column.FieldName = "MeasureSubtype" Then
             Dim myMeasureSubtypeDesc1 As Single = IIf(Common.IsDBNullOrNothingOrEmpty(myDataRowView1("MeasureSubtypeSortValue")), 0, myDataRowView1("MeasureSubtypeSortValue"))
             Dim myMeasureSubtypeDesc2 As Single = IIf(Common.IsDBNullOrNothingOrEmpty(myDataRowView2("MeasureSubtypeSortValue")), 0, myDataRowView2("MeasureSubtypeSortValue"))
             e.Handled = True
             e.Result = Comparer.Default.Compare(myMeasureSubtypeDesc1, myMeasureSubtypeDesc2)
         End If

     End Sub

     ''' <summary>
     ''' Opens the same help topic that the load handler registers.
     ''' </summary>
     Private Sub lblEHRChampion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHelpLink.Click

         Me.ToolInstance.DisplayHelp("help_action_plan", Me.pageHelpTitle)

     End Sub

     ''' <summary>
     ''' The link is shown only while the help panel is hidden, so help can still be opened when the
     ''' panel is closed.
     ''' </summary>
     Private Sub ShowHideHelpLink(ByVal sender As Object, ByVal e As ToolControl.HelpPanelVisibilityChangedArgs) Handles Me.ToolInstanceHelpPanelVisibilityChanged
         If Not e.HelpPanelVisible Then
             Me.lblHelpLink.Visible = True
         Else
             Me.lblHelpLink.Visible = False
         End If
     End Sub

     ''' <summary>
     ''' Pending edits are saved first, while the old year's cards are loaded; a failed save cancels
     ''' the change, so the year and the unsaved edits are kept.
     ''' Rejects a year with no measures selected for performance tracking. It shows a message and
     ''' cancels the change, so the previous year stays selected and EditValueChanged and LoadGrid
     ''' do not run.
     ''' </summary>
     Private Sub devLookUpEditYear_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles devLookUpEditYear.EditValueChanging
         Me.SaveData()
         If _saveFailed Then
             e.Cancel = True
             Exit Sub
         End If
         If Me.ToolInstance.DB.MeasuresSelectedForTrackPerformanceExist(CInt(e.NewValue), 1) = False Then
             Common.ShowMessage(Common.Tools.ContinuousImprovement, "No goals have been selected for developing an Action Plan in the selected year." & vbNewLine & "Goals can be set on the Goal Setting - Data Entry page.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
             e.Cancel = True
         End If
     End Sub

     ''' <summary>
     ''' Moves the fiscal year to the new selection and reloads the cards for it.
     ''' </summary>
     Private Sub devLookUpEditYear_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles devLookUpEditYear.EditValueChanged
         Me._selectedfiscalYear.SetFiscalYear(Me.devLookUpEditYear.EditValue)
         LoadGrid()
     End Sub

     ''' <summary>
     ''' Reloads all cards for the selected year. Pending edits are saved first because the DataSet
     ''' is then replaced. Then it sets the caption, builds the select and update commands, fills
     ''' and binds the table, and applies the sort.
     ''' </summary>
     Private Sub LoadGrid()

         Common.ShowLoadingMessage()

         If Me.devLookUpEditYear.EditValue IsNot Nothing Then    'Get the data for the selected year and load the grid.

             If Me._dataSet.HasChanges Then
                 Me.SaveData()
             End If

             Me._selectedfiscalYear.SetFiscalYear(CInt(Me.devLookUpEditYear.EditValue))
             ' The caption names the fiscal start year and the span from its start month to its
             ' end month.
             Dim sCaption As String = CInt(Me._selectedfiscalYear.StartYear).ToString & " Action Plan (" & Me._selectedfiscalYear.StartDateAsMonthYearString & " to " & Me._selectedfiscalYear.EndDateAsMonthYearString & ")"
             devGrid.DefaultView.ViewCaption = sCaption

             Me._dataSet = New DataSet()

             ' The select SQL comes from the DB layer for the tracking period and year. It must
             ' return GoalSettingActionPlanID and StepsForImprovement for the update command, plus
             ' the columns the cards, formatting and sorts read.
             Dim strSQL As String = CStr(Me.ToolInstance.DB.GetActionPlanDataSQL(Me._trackingPeriod, Me._selectedfiscalYear))
             Me._dataAdapter.SelectCommand = New OleDb.OleDbCommand(strSQL, Me.ToolInstance.DB.DBData.Connection)

             Dim sbSQL As New System.Text.StringBuilder
             ' Only StepsForImprovement is written back. OLE DB uses positional ? placeholders, so
             ' the parameters must be added in the same order: the text first, then the ID.
             sbSQL.Append("Update CI_GoalSettingActionPlan ")
             sbSQL.Append(" set StepsForImprovement = ? ")
             sbSQL.Append(" where GoalSettingActionPlanID = ?")

             Me._dataAdapter.UpdateCommand = New OleDb.OleDbCommand(sbSQL.ToString, Me.ToolInstance.DB.DBData.Connection)
             ' The text value is sent as VarChar with size 4096, taken from the row's
             ' StepsForImprovement column.
             Me._dataAdapter.UpdateCommand.Parameters.Add("@StepsForImprovement", OleDb.OleDbType.VarChar, 4096, "StepsForImprovement")
             ' The ID is taken from the row's original version, so the row is still matched by its
             ' loaded key.
             With Me._dataAdapter.UpdateCommand.Parameters.Add("@GoalSettingActionPlanID", OleDb.OleDbType.Integer)
                 .SourceColumn = "GoalSettingActionPlanID"
                 .SourceVersion = DataRowVersion.Original
             End With

             'This method resets the view of the layout view, removing rows filtered out in the last refresh.
             Me.LayoutView1.ActiveFilterString = ""

             ' Fill runs the select command. The adapter opens the connection if it is closed and
             ' closes it again afterwards.
             Me._dataAdapter.Fill(Me._dataSet)

             Me.devGrid.DataSource = Me._dataSet.Tables(0)
             Me.devGrid.RefreshDataSource()

             'Set sorting on the grid.
             Me.LayoutView1.Columns("MeasureType").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
             ' Custom sort mode makes the grid raise CustomColumnSort for these two columns, so
             ' they sort by their sort-value columns.
             Me.LayoutView1.Columns("MeasureSubtype").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom

             Dim mySortInfoCollection() As DevExpress.XtraGrid.Columns.GridColumnSortInfo = {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.LayoutView1.Columns("MeasureType"), DevExpress.Data.ColumnSortOrder.Ascending), _
                                                                                            New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.LayoutView1.Columns("MeasureSubtype"), DevExpress.Data.ColumnSortOrder.Ascending), _
                                                                                            New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.LayoutView1.Columns("MeasureSortValue"), DevExpress.Data.ColumnSortOrder.Ascending)}

             ' Sorts ascending by type, then subtype, then MeasureSortValue. The 0 means no
             ' columns are grouped.
             Me.LayoutView1.SortInfo.ClearAndAddRange(mySortInfoCollection, 0)

             Try
                 Me.devGrid.Focus()
                 ' Focuses the first card. Errors here are shown in a message box rather than
                 ' stopping the load.
                 Me.LayoutView1.FocusedRowHandle = 0
             Catch ex As Exception
                 MsgBox(ex.Message)
             End Try
         End If

         ' The loading message is hidden even when no year is selected and nothing was loaded.
         Common.ShowLoadingMessage(False)

     End Sub

End Class
