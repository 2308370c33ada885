Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting

''' <summary>
''' Form that builds the planned-versus-actual Gantt chart from the rows handed to its constructor;
''' the designer part supplies the chart panel and the Exit and Print buttons.
''' </summary>
Public Class FormGantChart1
    ''' <summary>
    ''' Created with the form but only filled and placed on devPanelChartArea in Load; the Print
    ''' button prints this same instance.
    ''' </summary>
    Dim overlappedGanttChart As New ChartControl
    Dim _dataTable As DataTable
    Dim _db As DB

    ''' <summary>
    ''' GanttData must have the columns Task, PlannedStartDate, PlannedEndDate, ActualStartDate and
    ''' ActualEndDate, which Load reads by name; DB is kept only to pass to the print call.
    ''' </summary>
    Public Sub New(ByVal GanttData As DataTable, ByVal DB As DB)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _dataTable = GanttData
        _db = DB
    End Sub

    Private Sub FormGantChart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Create series
        Try
            ' The series names are the captions shown in the legend.
            Dim seriesPlan As New Series("Planned", ViewType.Gantt)
            Dim seriesActual As New Series("Actual", ViewType.Gantt)
            seriesPlan.ValueScaleType = ScaleType.DateTime
            seriesActual.ValueScaleType = ScaleType.DateTime

            ' The planned bar is twice as thick as the actual one, so when both series share a
            ' task row the actual bar shows inside the planned one.
            DirectCast(seriesPlan.View, GanttSeriesView).BarWidth = 0.6
            DirectCast(seriesActual.View, GanttSeriesView).BarWidth = 0.3

            'add sereis plan with their Task and data from the data table
            Dim plannedEndDate As DateTime
            Dim plannedStartDate As DateTime
            Dim plannedTask As String

            ' A row is plotted only when both of its planned dates are present, so the planned and
            ' actual series can end up with different point counts.
            For Each row As DataRow In _dataTable.Rows
                If Not Common.IsDBNullOrNothingOrEmpty(row("PlannedStartDate")) AndAlso Not Common.IsDBNullOrNothingOrEmpty(row("PlannedEndDate")) Then
                    plannedTask = row("Task")
                    plannedStartDate = row("PlannedStartDate")
                    plannedEndDate = row("PlannedEndDate")
                    seriesPlan.Points.Add(New SeriesPoint(plannedTask, New DateTime() {plannedStartDate, plannedEndDate}))
                End If
            Next

            'add series actual with their Task and data from the data table
            Dim ActualEndDate As DateTime
            Dim ActualStartDate As DateTime
            Dim ActualTask As String

            For Each row As DataRow In _dataTable.Rows
                If Not Common.IsDBNullOrNothingOrEmpty(row("ActualStartDate")) AndAlso Not Common.IsDBNullOrNothingOrEmpty(row("ActualEndDate")) Then
                    ActualTask = row("Task")
                    ActualStartDate = row("ActualStartDate")
                    ActualEndDate = row("ActualEndDate")
                    seriesActual.Points.Add(New SeriesPoint(ActualTask, New DateTime() {ActualStartDate, ActualEndDate}))
                End If
            Next

            'add serieses to the gantt chart
            overlappedGanttChart.Series.AddRange(New Series() {seriesPlan, seriesActual})
            DirectCast(seriesPlan.View, GanttSeriesView).BarWidth = 0.6

            'get the diagram
            Dim dia As GanttDiagram = DirectCast(overlappedGanttChart.Diagram, GanttDiagram)
            ' AxisY is the date (value) axis, so these settings shape the date labels, not the
            ' task names.
            dia.AxisY.Interlaced = True
            dia.AxisY.GridSpacing = 10
            dia.AxisY.Label.Angle = -30
            dia.AxisY.DateTimeOptions.Format = DateTimeFormat.ShortDate

            'Links in series Plan
            DirectCast(seriesPlan.View, GanttSeriesView).LinkOptions.ArrowHeight = 7
            DirectCast(seriesPlan.View, GanttSeriesView).LinkOptions.ArrowWidth = 11
            ' Links each point to the one added just before it, in row order; for three points
            ' this adds links 1→0 and 2→1, and with zero or one point the loop does not run. Rows
            ' skipped above are not linked.
            For I As Integer = 1 To seriesPlan.Points.Count - 1
                seriesPlan.Points(I).Relations.Add(seriesPlan.Points(I - 1))
            Next I

            'Links in series Actual
            DirectCast(seriesActual.View, GanttSeriesView).LinkOptions.ArrowHeight = 7
            DirectCast(seriesActual.View, GanttSeriesView).LinkOptions.ArrowWidth = 11
            ' Same chaining for the actual series, which can link different pairs of tasks than
            ' the planned series when rows were skipped.
            For I As Integer = 1 To seriesActual.Points.Count - 1
                seriesActual.Points(I).Relations.Add(seriesActual.Points(I - 1))
            Next I

            'add constant line Today to the chart
            Dim _todayLine As New ConstantLine("Today", Today)
            _todayLine.ShowInLegend = False
            _todayLine.Title.Alignment = ConstantLineTitleAlignment.Near
            dia.AxisY.ConstantLines.Add(_todayLine)

            overlappedGanttChart.Legend.AlignmentHorizontal = LegendAlignmentHorizontal.Right
            overlappedGanttChart.Titles.Add(New ChartTitle())
            overlappedGanttChart.Titles(0).Text = "Implementation Plan"

            'Add the gantt chart to the form
            overlappedGanttChart.Dock = DockStyle.Fill
            devPanelChartArea.Controls.Add(overlappedGanttChart)

            Me.Text = "Practice Transformation Toolkit - EHR Project Management and Implementation Plans - Implementation Plan Gantt Chart"

        Catch ex As Exception
            ' If building fails, the message is shown and the form stays open; when the failure
            ' comes before the chart is added to the panel, the chart area stays empty.
            Common.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub ButtonPanelExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPanelExit.Click
        Me.Close()
    End Sub

    Private Sub ButtonPanelPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPanelPrint.Click
        ' Prints the chart that Load built, under the given title.
        Common.PrintChart(overlappedGanttChart, "Implementation Gantt Chart", _db, Me)
    End Sub
End Class
