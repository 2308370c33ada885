Imports DevExpress.XtraCharts

''' <summary>
''' Trend chart form whose handlers only restyle, filter or export the series already loaded into
''' ChartControl1. Most handlers read _chartData without a null check, so it must be set before the
''' user can touch the bottom-panel controls. Only the axis-label handler tolerates a missing
''' _chartData.
''' </summary>
Public Class FormPopupChart
    ''' <summary>
    ''' Various flags to check if certain types of data exists.
    ''' </summary>
    ''' <remarks></remarks>
    Private _providerDataExists As Boolean
    Private _legendDataExists As Boolean


    ''' <summary>
    ''' Holds the chart's value format, chart type, goal value and per-series default view types.
    ''' The handlers below read these values and never change them.
    ''' </summary>
    Private _chartData As ChartData
    ''' <summary>
    ''' Supplies the inclusive start and end dates for the "Selected Fiscal Year" date range. It
    ''' must be set before that option is chosen.
    ''' </summary>
    Private _selectedFiscalYear As FiscalYear
    Private _db As DB

    ''' <summary>
    ''' Sets the fields the handlers read and draws one chart series per ChartData series, bound by
    ''' DateValue (or NameValue) and GraphValue and tagged with its DataType, plus the "Goal" line
    ''' when ChartData has a goal. fiscalYear may be Nothing when the date range is never filtered.
    ''' </summary>
    Public Sub New(data As ChartData, db As DB, fiscalYear As FiscalYear)
        InitializeComponent()
        _chartData = data
        _db = db
        _selectedFiscalYear = fiscalYear

        ChartControl1.Titles.Add(New ChartTitle())
        ChartControl1.Titles(0).Text = data.Title
        ChartControl1.Titles.Add(New ChartTitle())
        ChartControl1.Titles(1).Text = data.SubTitle

        ChartControl1.Series.Clear()
        For Each seriesData As ChartData.SeriesData In data.ChartSeries
            Dim series As New Series(If(seriesData.LegendTitle <> "", seriesData.LegendTitle, seriesData.Name), seriesData.SeriesType)
            If seriesData.Data IsNot Nothing AndAlso seriesData.Data.Columns.Contains(ChartData.DateValueFieldName) Then
                series.ArgumentDataMember = ChartData.DateValueFieldName
                series.ArgumentScaleType = ScaleType.DateTime
            Else
                series.ArgumentDataMember = ChartData.NameValueFieldName
            End If
            series.ValueScaleType = ScaleType.Numerical
            series.ValueDataMembers.AddRange(New String() {ChartData.GraphValueFieldName})
            series.DataSource = seriesData.Data
            series.Tag = seriesData.DataType
            ChartControl1.Series.Add(series)
            If seriesData.DataType = ChartData.DataTypes.Provider Then _providerDataExists = True
            If seriesData.LegendTitle <> "" Then _legendDataExists = True
        Next

        Dim diagram As XYDiagram = TryCast(ChartControl1.Diagram, XYDiagram)
        If diagram IsNot Nothing Then
            Select Case data.PeriodType
                Case ChartData.PeriodTypes.Month
                    diagram.AxisX.Label.DateTimeOptions.Format = DateTimeFormat.Custom
                    diagram.AxisX.Label.DateTimeOptions.FormatString = "MMM yyyy"
                Case ChartData.PeriodTypes.Quarter
                    diagram.AxisX.Label.DateTimeOptions.Format = DateTimeFormat.QuarterAndYear
                Case ChartData.PeriodTypes.Year
                    diagram.AxisX.Label.DateTimeOptions.Format = DateTimeFormat.Custom
                    diagram.AxisX.Label.DateTimeOptions.FormatString = "yyyy"
            End Select
            If data.ManualYAxisTopValue > 0 Then diagram.AxisY.Range.MaxValue = data.ManualYAxisTopValue
            If data.GoalLineValue >= 0 Then
                Dim line As New ConstantLine("Goal")
                line.AxisValue = data.GoalLineValue
                line.Color = System.Drawing.Color.Green
                line.ShowInLegend = False
                line.Visible = devCheckEditShowGoalLine.Checked
                diagram.AxisY.ConstantLines.Add(line)
            End If
        End If

        ' Both raise CheckedChanged, which applies them to the series and the legend.
        devCheckShowProviders.Checked = _providerDataExists
        devCheckShowProviders.Enabled = _providerDataExists
        devCheckEditShowLegend.Checked = _legendDataExists
    End Sub
    ''' <summary>
    ''' Renders the chart as it currently looks into a new 450 by 242 bitmap, including any filters,
    ''' indicators and labels the user has switched on. The caller receives a new Bitmap and is
    ''' responsible for disposing it.
    ''' </summary>
    Public Function GenerateActionPlanChartImage() As Bitmap
        Dim _bitmap As New Bitmap(450, 242)
        Dim xyDiagram As XYDiagram = DirectCast(ChartControl1.Diagram, XYDiagram)

        ChartControl1.DrawToBitmap(_bitmap, New Rectangle(Point.Empty, New Size(450, 242)))

        Return _bitmap
    End Function


    ''' <summary>
    ''' Turns on skinned form borders and forces a look-and-feel refresh, so the skin set on
    ''' DefaultLookAndFeel1 is applied to this form.
    ''' </summary>
    Private Sub FormPopupChart_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.EnableFormSkins()
        DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
    End Sub
    Private Sub ButtonPanelExit_Click(sender As Object, e As System.EventArgs) Handles ButtonPanelExit.Click
        Me.Close()
    End Sub
    Private Sub ButtonPanelPrint_Click(sender As Object, e As EventArgs) Handles ButtonPanelPrint.Click
        ' The loading message is shown before the print preview opens and hidden once
        ' ShowRibbonPrintPreview returns.
        ShowLoadingMessage(True)

        ChartControl1.ShowRibbonPrintPreview()
        ShowLoadingMessage(False)


    End Sub
    ''' <summary>
    ''' Export errors are caught and reported inside SaveChartToFile, so the loading message is
    ''' always hidden afterwards.
    ''' </summary>
    Private Sub ButtonPanelSave_Click(sender As Object, e As EventArgs) Handles ButtonPanelSave.Click


        ShowLoadingMessage(True)
        SaveChartToFile()

        ShowLoadingMessage(False)
    End Sub
    ''' <summary>
    ''' Sets label visibility on every series that is in the chart at the moment of the toggle.
    ''' Series added later keep their own setting.
    ''' </summary>
    Private Sub devCheckEditShowHideDataLabels_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles devCheckEditShowHideDataLabels.CheckedChanged
        If devCheckEditShowHideDataLabels.Checked = True Then
            For Each series As Series In ChartControl1.Series

                series.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
            Next
        Else
            For Each series As Series In ChartControl1.Series

                series.LabelsVisibility = DevExpress.Utils.DefaultBoolean.False
            Next
        End If

    End Sub

    ''' <summary>
    ''' Only constant lines on the Y axis named exactly "Goal" are toggled. If no such line exists,
    ''' the checkbox does nothing.
    ''' </summary>
    Private Sub devCheckEditShowGoalLine_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles devCheckEditShowGoalLine.CheckedChanged
        Dim diagram = DirectCast(ChartControl1.Diagram, XYDiagram)

        For Each line As ConstantLine In diagram.AxisY.ConstantLines
            If line.Name = "Goal" Then
                line.Visible = devCheckEditShowGoalLine.Checked
            End If
        Next
    End Sub

    Private Sub devCheckEditShowLegend_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles devCheckEditShowLegend.CheckedChanged
        ChartControl1.Legend.Visible = devCheckEditShowLegend.Checked
    End Sub

    ''' <summary>
    ''' Only series whose Tag equals ChartData.DataTypes.Provider are shown or hidden. Series with
    ''' any other Tag, or none, stay as they are.
    ''' </summary>
    Private Sub devCheckShowProviders_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles devCheckShowProviders.CheckedChanged
        For Each series As Series In ChartControl1.Series


            If series.Tag = ChartData.DataTypes.Provider Then
                series.Visible = devCheckShowProviders.Checked
            End If
        Next

    End Sub

    ''' <summary>
    ''' Asks for a PNG file name, defaulting to "ChartImage" on the desktop, and exports the chart
    ''' to it. If the dialog is cancelled, nothing is written and no message appears.
    ''' </summary>
    Private Sub SaveChartToFile()
        Dim fileSaveSuccess As Boolean = False
        Dim saveFileDialog As New SaveFileDialog
        Try
            saveFileDialog.AddExtension = True
            saveFileDialog.CheckFileExists = False
            saveFileDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            saveFileDialog.DefaultExt = ".png"
            saveFileDialog.FileName = "ChartImage"
            saveFileDialog.Title = "Save chart image"
            saveFileDialog.Filter = "Portable Network Graphics|*.png"
            saveFileDialog.RestoreDirectory = True

            ' ExportToImage throws on failure, so the Paint prompt is only reached after a
            ' successful write. The outer handler reports save errors.
            If saveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ChartControl1.ExportToImage(saveFileDialog.FileName, System.Drawing.Imaging.ImageFormat.Png)
                fileSaveSuccess = True
                ' This inner Try keeps errors from launching Paint apart from export errors, so
                ' the user is told the file was saved but could not be opened.
                Try
                    If fileSaveSuccess AndAlso ShowMessage(Common.Tools.ContinuousImprovement, "Chart image saved. Would you like to open it now in Paint?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        Dim letter As System.Diagnostics.ProcessStartInfo = New System.Diagnostics.ProcessStartInfo
                        letter.FileName = "MSPAINT.EXE"
                        ' The path is wrapped in quotes so that a file name with spaces reaches
                        ' Paint as a single argument.
                        letter.Arguments = """" & saveFileDialog.FileName & """"
                        System.Diagnostics.Process.Start(letter)
                    End If
                Catch ex As Exception
                    ShowMessage(Common.Tools.ContinuousImprovement, "The file could not be opened. The error was: " & ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                End Try
            End If

        Catch ex As Exception
            ShowMessage(Common.Tools.ContinuousImprovement, "The export file could not be saved. The error was: " & ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        Finally
            saveFileDialog.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' Adds a unit sign to value-axis labels only; category labels are left unchanged. For example,
    ''' with Percent a label of "50" becomes "50%", and with Dollar it becomes "$50". Other
    ''' formats, or no chart data, leave the text as is.
    ''' </summary>
    Private Sub chartControl1_CustomDrawAxisLabel(ByVal sender As Object, ByVal e As DevExpress.XtraCharts.CustomDrawAxisLabelEventArgs) Handles ChartControl1.CustomDrawAxisLabel
        Dim axis As AxisBase = e.Item.Axis
        If TypeOf axis Is AxisY Or TypeOf axis Is AxisY3D Or TypeOf axis Is RadarAxisY Then

            If _chartData IsNot Nothing Then

                Select Case _chartData.ValueFormat
                    Case ChartData.ValueFormats.Dollar
                        e.Item.Text = "$" & e.Item.Text
                    Case ChartData.ValueFormats.Percent
                        e.Item.Text = e.Item.Text & "%"
                End Select
            End If
        End If

    End Sub


    ''' <summary>
    ''' Both filter combos call SetDataFilter, which rebuilds every series' filters from the current
    ''' values of both combos. Changing one combo therefore keeps the other's choice.
    ''' </summary>
    Private Sub devComboBoxEditDateRange_SelectedIndexChanged(sender As Object, e As EventArgs) Handles devComboBoxEditDateRange.SelectedIndexChanged
        SetDataFilter()
    End Sub


    ''' <summary>
    ''' "Default" restores each series to its view type from _chartData.ChartSeries by position.
    ''' This relies on ChartControl1.Series and ChartSeries having the same order, and on
    ''' ChartSeries having at least as many entries. "Bar" and "Line" set one view type on every
    ''' series.
    ''' </summary>
    Private Sub devComboBoxEditChartType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles devComboBoxEditChartType.SelectedIndexChanged
        Dim selectedItem = devComboBoxEditChartType.EditValue

        Select Case selectedItem
            Case "Default"
                Dim counter As Integer
                For Each series As Series In ChartControl1.Series

                    ' counter starts at 0, so the first chart series takes ChartSeries(0)'s type,
                    ' the second takes ChartSeries(1)'s, and so on.
                    series.ChangeView(_chartData.ChartSeries(counter).SeriesType)

                    counter += 1
                Next
            Case "Bar"
                For Each series As Series In ChartControl1.Series

                    series.ChangeView(ViewType.Bar)
                Next
            Case "Line"
                For Each series As Series In ChartControl1.Series

                    series.ChangeView(ViewType.Line)
                Next
        End Select
    End Sub


    Private Sub devComboBoxEditFilter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles devComboBoxEditFilter.SelectedIndexChanged
        SetDataFilter()
    End Sub

    Private Sub devCheckEditTrendLine_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles devCheckEditTrendLine.CheckedChanged
        ShowTrendLine(devCheckEditTrendLine.Checked)
    End Sub

    Private Sub devCheckEditRegression_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles devCheckEditRegression.CheckedChanged
        ShowRegressionLine(devCheckEditRegression.Checked)
    End Sub


    ''' <summary>
    ''' Replaces the data filters on every series and sets the X-axis title to describe the active
    ''' filter. Filters are cleared first in every branch, so successive selections never stack.
    ''' </summary>
    Private Sub SetDataFilter()

        ' Practice readiness charts filter by section instead of by date or goal. The selected
        ' section name maps to an inclusive SectionTopicID range.
        If _chartData.ChartType = ChartData.ChartTypes.PracticeReadinessBarChart Then
            If devComboBoxEditFilter.EditValue.ToString.ToUpper.Contains("ALL") = True Then
                For Each series As Series In ChartControl1.Series
                    series.DataFilters.Clear()
                Next
                DirectCast(ChartControl1.Diagram, XYDiagram).AxisX.Title.Visible = False
            Else
                ' A section name not listed below leaves min and max at 0, so only points with
                ' SectionTopicID 0 pass.
                Dim min As Integer = 0
                Dim max As Integer = 0

                Select Case devComboBoxEditFilter.EditValue.ToString
                    Case Is = "Organizational Culture"
                        min = 1
                        max = 6
                    Case Is = "Management and Leadership"
                        min = 7
                        max = 10
                    ' For example, "Clinical" keeps topics 11 and 12. The axis title then reads
                    ' "Clinical Section".
                    Case Is = "Clinical"
                        min = 11
                        max = 12
                    Case Is = "Financial"
                        min = 13
                        max = 14
                    Case Is = "Operational"
                        min = 15
                        max = 17
                    Case Is = "Technical"
                        min = 18
                        max = 20
                    Case Is = "Organizational Planning"
                        min = 21
                        max = 23
                End Select

                ' lessThanFilter keeps IDs at or above min, and GreaterThanFilter keeps IDs at or
                ' below max. ANDed together, they keep only points inside the range.
                Dim lessThanFilter As DataFilter = New DataFilter("SectionTopicID", "System.Int32", DataFilterCondition.GreaterThanOrEqual, min)
                Dim GreaterThanFilter As DataFilter = New DataFilter("SectionTopicID", "System.Int32", DataFilterCondition.LessThanOrEqual, max)
                For Each series As Series In ChartControl1.Series
                    series.DataFilters.Clear()
                    ' BeginUpdate and EndUpdate wrap the changes so that each series applies its
                    ' new filter set once, not once per added filter.
                    series.DataFilters.BeginUpdate()
                    series.DataFiltersConjunctionMode = ConjunctionTypes.And
                    series.DataFilters.Add(lessThanFilter)
                    series.DataFilters.Add(GreaterThanFilter)
                    series.DataFilters.EndUpdate()
                Next

                Dim titlefont As New Font("Segoe UI", 10, FontStyle.Regular, GraphicsUnit.Point)
                DirectCast(ChartControl1.Diagram, XYDiagram).AxisX.Title.Text = devComboBoxEditFilter.EditValue.ToString & " Section"
                DirectCast(ChartControl1.Diagram, XYDiagram).AxisX.Title.Font = titlefont
                DirectCast(ChartControl1.Diagram, XYDiagram).AxisX.Title.Visible = True

            End If

        Else
            Dim titlefont As New Font("Segoe UI", 10, FontStyle.Regular, GraphicsUnit.Point)


            ' The fiscal-year option keeps points whose DateValue lies between the fiscal year's
            ' StartDate and EndDate, both ends included. A goal filter is added on top when one is
            ' chosen.
            If devComboBoxEditDateRange.EditValue.ToString.ToUpper.Contains("FISCAL") = True Then
                Dim startDate As Date = _selectedFiscalYear.StartDate
                Dim endDate As Date = _selectedFiscalYear.EndDate

                Dim startDateFilter As DataFilter = New DataFilter("DateValue", "System.DateTime", DataFilterCondition.GreaterThanOrEqual, startDate)
                Dim endDateFilter As DataFilter = New DataFilter("DateValue", "System.DateTime", DataFilterCondition.LessThanOrEqual, endDate)
                Dim goalFilter As DataFilter = Nothing

                If devComboBoxEditFilter.EditValue = "Met Goal" Then
                    ' Met uses greater-or-equal and Missed uses strictly-less. With a goal of 80,
                    ' a value of 80 counts as met and a value of 79 counts as missed, so each
                    ' point falls in exactly one group.
                    goalFilter = New DataFilter("GraphValue", "System.Int32", DataFilterCondition.GreaterThanOrEqual, _chartData.GoalLineValue)
                    DirectCast(ChartControl1.Diagram, XYDiagram).AxisX.Title.Text = "Filtered to show dates when goal was met."
                    DirectCast(ChartControl1.Diagram, XYDiagram).AxisX.Title.Font = titlefont
                    DirectCast(ChartControl1.Diagram, XYDiagram).AxisX.Title.Visible = True
                ElseIf devComboBoxEditFilter.EditValue = "Missed Goal" Then
                    goalFilter = New DataFilter("GraphValue", "System.Int32", DataFilterCondition.LessThan, _chartData.GoalLineValue)
                    DirectCast(ChartControl1.Diagram, XYDiagram).AxisX.Title.Text = "Filtered to show dates when goal was not met."
                    DirectCast(ChartControl1.Diagram, XYDiagram).AxisX.Title.Font = titlefont
                    DirectCast(ChartControl1.Diagram, XYDiagram).AxisX.Title.Visible = True
                Else
                    DirectCast(ChartControl1.Diagram, XYDiagram).AxisX.Title.Visible = False
                End If

                For Each series As Series In ChartControl1.Series
                    series.DataFilters.Clear()

                    series.DataFilters.BeginUpdate()
                    ' The date and goal filters are ANDed, so a point must be inside the fiscal
                    ' year and also meet the goal condition.
                    series.DataFiltersConjunctionMode = ConjunctionTypes.And
                    series.DataFilters.Add(startDateFilter)
                    series.DataFilters.Add(endDateFilter)

                    ' With "None" goalFilter stays Nothing, so only the two date filters are
                    ' added.
                    If devComboBoxEditFilter.EditValue <> "None" Then
                        series.DataFilters.Add(goalFilter)
                    End If
                    series.DataFilters.EndUpdate()
                Next
            Else
                Dim goalFilter As DataFilter = Nothing

                If devComboBoxEditFilter.EditValue = "Met Goal" Then
                    goalFilter = New DataFilter("GraphValue", "System.Int32", DataFilterCondition.GreaterThanOrEqual, _chartData.GoalLineValue)
                    DirectCast(ChartControl1.Diagram, XYDiagram).AxisX.Title.Text = "Filtered to show dates when goal was met."
                    DirectCast(ChartControl1.Diagram, XYDiagram).AxisX.Title.Font = titlefont
                    DirectCast(ChartControl1.Diagram, XYDiagram).AxisX.Title.Visible = True
                ElseIf devComboBoxEditFilter.EditValue = "Missed Goal" Then
                    goalFilter = New DataFilter("GraphValue", "System.Int32", DataFilterCondition.LessThan, _chartData.GoalLineValue)
                    DirectCast(ChartControl1.Diagram, XYDiagram).AxisX.Title.Text = "Filtered to show dates when goal was not met."
                    DirectCast(ChartControl1.Diagram, XYDiagram).AxisX.Title.Font = titlefont
                    DirectCast(ChartControl1.Diagram, XYDiagram).AxisX.Title.Visible = True
                Else
                    DirectCast(ChartControl1.Diagram, XYDiagram).AxisX.Title.Visible = False
                End If

                ' With "All" dates, a series keeps at most the single goal filter. With "None" it
                ' has no filters, which shows every point.
                For Each series As Series In ChartControl1.Series
                    series.DataFilters.Clear()
                    series.DataFilters.BeginUpdate()
                    If devComboBoxEditFilter.EditValue <> "None" Then
                        series.DataFilters.Add(goalFilter)
                    End If
                    series.DataFilters.EndUpdate()
                Next

            End If


        End If

    End Sub

    ''' <summary>
    ''' Works only on the first series' view. Series(0) must exist with a 2D XY view, because this
    ''' cast is outside the Try. The trend indicator is created on the first show and only hidden or
    ''' re-shown after that, so toggling never adds duplicates.
    ''' </summary>
    Private Sub ShowTrendLine(ByVal show As Boolean)
        ' The chart control used below is ChartControl1.
        Dim indicators As IndicatorCollection = DirectCast(ChartControl1.Series(0).View, XYDiagram2DSeriesViewBase).Indicators
        If show Then
            Try
                Dim foundIndicator As Boolean = False
                For Each indicator As Indicator In indicators
                    ' Indicators are matched by a name containing "Trend", so the regression
                    ' indicator, named "Regression", is never affected here.
                    If indicator.IndicatorName.Contains("Trend") Then
                        foundIndicator = True
                    End If
                Next
                If Not foundIndicator Then
                    'Create a TrendLine and define its properties.
                    Dim trend As New TrendLine("Trend")
                    ' Define its first and second points respectively (a point can be defined via arguments) 
                    ' and use the chart's first and last arguments.
                    trend.Point1.Argument = ChartControl1.Series(0).Points(0).Argument
                    trend.Point2.Argument = ChartControl1.Series(0).Points(ChartControl1.Series(0).Points.Count - 1).Argument
                    ' Without extrapolation, the line stops at the first and last arguments
                    ' instead of extending across the whole axis.
                    trend.ExtrapolateToInfinity = False
                    trend.Color = System.Drawing.Color.Purple
                    trend.LineStyle.DashStyle = DashStyle.Dash
                    trend.ShowInLegend = True
                    ' Add it to the indicator collection and display it within the chart.

                    indicators.Add(trend)
                Else
                    For Each indicator As Indicator In indicators
                        If indicator.IndicatorName.Contains("Trend") Then
                            indicator.Visible = True
                        End If
                    Next
                End If
            Catch ex As Exception
                ShowMessage(Common.Tools.ContinuousImprovement, "The trend line could not be shown. The error was: " & ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                devCheckEditTrendLine.Checked = False
            End Try
        Else
            For Each indicator As Indicator In indicators
                If indicator.IndicatorName.Contains("Trend") Then
                    indicator.Visible = False
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Uses the same create-once, then show-or-hide scheme as ShowTrendLine, on Series(0)'s view.
    ''' Indicators are matched by a name containing "Regression".
    ''' </summary>
    Private Sub ShowRegressionLine(ByVal show As Boolean)
        ' The chart control used below is ChartControl1.
        Dim indicators As IndicatorCollection = DirectCast(ChartControl1.Series(0).View, XYDiagram2DSeriesViewBase).Indicators
        If show Then
            Try
                Dim found As Boolean = False
                For Each indicator As Indicator In indicators
                    If indicator.IndicatorName.Contains("Regression") Then
                        found = True
                    End If
                Next
                If Not found Then
                    'Create a RegressionLine and define its properties.
                    Dim trend As New RegressionLine("Regression", ValueLevel.Value)
                    trend.LineStyle.DashStyle = DashStyle.DashDot
                    trend.LineStyle.Thickness = 2
                    trend.Color = System.Drawing.Color.Crimson
                    trend.ShowInLegend = True
                    ' Add it to the indicators collection and display it within the chart.
                    indicators.Add(trend)
                Else
                    For Each indicator As Indicator In indicators
                        If indicator.IndicatorName.Contains("Regression") Then
                            indicator.Visible = True
                        End If
                    Next
                End If
            Catch ex As Exception

            End Try
        Else
            For Each indicator As Indicator In indicators
                If indicator.IndicatorName.Contains("Regression") Then
                    indicator.Visible = False
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Recolors bars only on practice readiness charts. Each bar gets a solid fill whose color
    ''' comes from its first value through PracticeReadinessCommon.GetScoreColor.
    ''' </summary>
    Private Sub ChartControl1_CustomDrawSeriesPoint(sender As Object, e As CustomDrawSeriesPointEventArgs) Handles ChartControl1.CustomDrawSeriesPoint
        If _chartData.ChartType = ChartData.ChartTypes.PracticeReadinessBarChart Then
            Dim options As BarDrawOptions = TryCast(e.SeriesDrawOptions, BarDrawOptions)

            ' Views that are not bars, such as after switching to "Line", return here and keep
            ' their default colors.
            If options Is Nothing Then
                Return
            End If

            options.FillStyle.FillMode = FillMode.Solid
            e.SeriesDrawOptions.Color = PracticeReadinessCommon.GetScoreColor(e.SeriesPoint.Values(0))
        End If
    End Sub
End Class
