Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting

''' <summary>
''' Holds nine date strings, as start and end pairs for four phases plus one go-live date, and
''' builds the chart from them only when the form loads.
''' </summary>
Public Class FormGantChart

    ''' <summary>
    ''' date1 to date8 are the start and end pairs for the four phases, in the order they are added
    ''' below. date9 is the go-live date. Each string is parsed on load, not when stored.
    ''' </summary>
    Private date1 As String
    Private date2 As String
    Private date3 As String
    Private date4 As String
    Private date5 As String
    Private date6 As String
    Private date7 As String
    Private date8 As String
    Private date9 As String

    ''' <summary>
    ''' Created with the form but placed on the panel only at the end of the Load handler.
    ''' </summary>
    Private overlappedGanttChart As New ChartControl

    'overload new()
    Public Sub New(ByVal pdate1 As String, ByVal pdate2 As String, ByVal pdate3 As String, ByVal pdate4 As String, ByVal pdate5 As String, ByVal pdate6 As String, ByVal pdate7 As String, ByVal pdate8 As String, ByVal pdate9 As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        date1 = pdate1
        date2 = pdate2
        date3 = pdate3
        date4 = pdate4
        date5 = pdate5
        date6 = pdate6
        date7 = pdate7
        date8 = pdate8
        date9 = pdate9
    End Sub

    ''' <summary>
    ''' With this constructor every date stays Nothing, so IsDate rejects them all and the chart
    ''' shows only the today line.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub FormGantChart_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' One series carries every phase so that the relation loop below can link them in order.
        Dim series1 As New Series("", ViewType.Gantt)
        ' The binding in the ValueScaleType property is added for protection 
        ' from mistakes if Overlapped Gantt Bar view is set to axis Y. 
        series1.ValueScaleType = ScaleType.DateTime

        ' A phase is drawn only when both strings parse. With one bad date the whole bar is
        ' dropped.
        If IsDate(date1) And IsDate(date2) Then
            series1.Points.Add(New SeriesPoint("Readiness Assessment", New DateTime() {CDate(date1), CDate(date2)}))
        End If
        If IsDate(date3) And IsDate(date4) Then
            series1.Points.Add(New SeriesPoint("Workflow Re-design", New DateTime() {CDate(date3), CDate(date4)}))
        End If
        If IsDate(date5) And IsDate(date6) Then
            series1.Points.Add(New SeriesPoint("Vendor Selection", New DateTime() {CDate(date5), CDate(date6)}))
        End If
        If IsDate(date7) And IsDate(date8) Then
            series1.Points.Add(New SeriesPoint("Training", New DateTime() {CDate(date7), CDate(date8)}))
        End If
        If IsDate(date9) Then
            ' Equal start and end give a zero-length bar that marks the go-live point.
            series1.Points.Add(New SeriesPoint("Go-live", New DateTime() {CDate(date9), CDate(date9)}))
        End If

        overlappedGanttChart.Series.AddRange(New Series() {series1})
        CType(series1.View, GanttSeriesView).BarWidth = 0.6

        ' The cast depends on the Gantt series having been added just above, which gives the chart
        ' a Gantt diagram.
        Dim diagram As GanttDiagram = CType(overlappedGanttChart.Diagram, GanttDiagram)

        diagram.AxisY.Interlaced = True
        diagram.AxisY.GridSpacing = 10

        diagram.AxisY.Label.Angle = -30
        diagram.AxisY.DateTimeOptions.Format = DateTimeFormat.MonthAndYear

        ' Arrow settings for link. 
        CType(series1.View, GanttSeriesView).LinkOptions.ArrowHeight = 7
        CType(series1.View, GanttSeriesView).LinkOptions.ArrowWidth = 11

        ' Establish the relationship between series points. 
        For i As Integer = 1 To series1.Points.Count - 1
            ' Each point links to the one before it in the list, not to a fixed phase. If Workflow
            ' Re-design is skipped, Vendor Selection links straight to Readiness Assessment. With
            ' zero or one point the loop does not run.
            series1.Points(i).Relations.Add(series1.Points(i - 1))
        Next i

        ' Create the constant line representing today's date. 
        Dim constantLine2 As New ConstantLine("Today", Today)
        constantLine2.ShowInLegend = False
        constantLine2.Title.Alignment = ConstantLineTitleAlignment.Near
        ' Add the line to the chart. 
        diagram.AxisY.ConstantLines.Add(constantLine2)

        ' Go-live line 
        If IsDate(date9) Then

            ' Uses the same IsDate check and date as the go-live point, so the line and the point
            ' always fall together.
            Dim constantLine3 As New ConstantLine("Go-live!", CDate(date9))
            constantLine3.ShowInLegend = False
            constantLine3.Title.Alignment = ConstantLineTitleAlignment.Near
            diagram.AxisY.ConstantLines.Add(constantLine3)

        End If


        overlappedGanttChart.Legend.AlignmentHorizontal = LegendAlignmentHorizontal.Right

        ' Add a chart title. 
        overlappedGanttChart.Titles.Add(New ChartTitle())
        overlappedGanttChart.Titles(0).Text = "Summary Milestone Schedule"

        ' add the chart to the form
        overlappedGanttChart.Dock = DockStyle.Fill
        devPanelChartArea.Controls.Add(overlappedGanttChart)

    End Sub

    Private Sub ButtonPanelExit_Click(sender As Object, e As EventArgs) Handles ButtonPanelExit.Click
        Me.Close()
    End Sub

    Private Sub ButtonPanelPrint_Click(sender As Object, e As EventArgs) Handles ButtonPanelPrint.Click
        ' Previews the chart control alone, so the button panel is not printed.
        overlappedGanttChart.ShowRibbonPrintPreview()
    End Sub


End Class
