' The Project Management tool as the user drives it: the implementation timeline's grid and its Gantt chart.
<Collection("Program")>
Public Class ProjectManagementTests

    <Fact>
    Public Sub TimelineDatesPickedInTheGridAreSavedAndTheGanttChartHoldsOneBarPerDatedTask()
        TestSupport.FreshDataFolders()
        Dim main As New FormMain
        Dim bars As New Dictionary(Of String, String()), first = New Date(Today.Year, Today.Month, 1), last = first.AddMonths(1).AddDays(-1)
        TestSupport.RunForm(main, Sub()
                                      CType(main.pnlTool.Controls(0), Home_Screen).TileItemProjectManagementPlan.PerformItemClick()
                                      Dim tool = CType(main.pnlTool.Controls(0), ProjectManagementTool)
                                      ClickNext(tool) : ClickNext(tool)
                                      Dim timeline = Assert.IsType(Of CommonStepTimeline)(tool.LoadedStep)
                                      Dim grid = Grids(timeline.devGrid).First()
                                      ' Each date is picked from its cell's calendar: a day of the month shown, or Today on the empty cell.
                                      PickInto(grid, "Select EHR vendor", "Planned Start Date", first)
                                      PickInto(grid, "Select EHR vendor", "Planned End Date", last)
                                      PickInto(grid, "Train staff", "Planned Start Date", first)
                                      PickInto(grid, "Train staff", "Planned End Date", last)
                                      PickInto(grid, "Train staff", "Actual Start Date", first)
                                      PickInto(grid, "Train staff", "Actual End Date")
                                      Assert.Equal(last.Day & " days", CellOf(grid, "Select EHR vendor", "Planned Duration").FormattedValue)
                                      Assert.Equal(Today.Day & " days", CellOf(grid, "Train staff", "Actual Duration").FormattedValue)

                                      ' The Gantt Chart button opens FormGantChart1 as a dialog: read its series, then close it.
                                      Using timer As New Timer With {.Interval = 50}
                                          AddHandler timer.Tick, Sub()
                                                                     Dim gantt = Application.OpenForms.OfType(Of FormGantChart1)().FirstOrDefault()
                                                                     If gantt Is Nothing OrElse Not gantt.Visible OrElse gantt.devPanelChartArea.Controls.Count = 0 Then Return
                                                                     timer.Stop()
                                                                     For Each s In CType(gantt.devPanelChartArea.Controls(0), DevExpress.XtraCharts.ChartControl).Series
                                                                         bars(s.Name) = s.Points.Select(Function(p) p.Argument).ToArray()
                                                                     Next
                                                                     gantt.Close()
                                                                 End Sub
                                          timer.Start()
                                          ButtonOf(tool.ButtonPanelMain, 2).PerformClick()
                                      End Using
                                      ClickNext(tool)
                                  End Sub)
        Assert.Equal({"Select EHR vendor", "Train staff"}, bars("Planned"))
        Assert.Equal({"Train staff"}, bars("Actual"))
        Using db As New DB
            Dim cmd = db.DBData.Connection.CreateCommand()
            cmd.CommandText = "SELECT PlannedStartDate, PlannedEndDate, ActualStartDate, ActualEndDate FROM EHRImplementationTimeline WHERE Task = 'Train staff'"
            Dim rows As New DataTable
            rows.Load(cmd.ExecuteReader())
            Assert.Equal(first, CDate(rows.Rows(0)("PlannedStartDate")))
            Assert.Equal(last, CDate(rows.Rows(0)("PlannedEndDate")))
            Assert.Equal(first, CDate(rows.Rows(0)("ActualStartDate")))
            Assert.Equal(Today, CDate(rows.Rows(0)("ActualEndDate")))
        End Using
    End Sub

    <Fact>
    Public Sub TheGanttChartIsNotShownWhenTheTimelineCannotBeSaved()
        Driving.WithHome(Sub(main, home)
                             home.TileItemProjectManagementPlan.PerformItemClick()
                             Dim tool = CType(main.pnlTool.Controls(0), ProjectManagementTool)
                             ClickNext(tool) : ClickNext(tool)
                             Dim grid = Grids(Assert.IsType(Of CommonStepTimeline)(tool.LoadedStep).devGrid).First()
                             PickInto(grid, "Train staff", "Planned Start Date", New Date(Today.Year, Today.Month, 1))
                             ' The data file turns read-only: every write fails.
                             tool.DB.ConfigureUpdateCommand("PRAGMA query_only = 1").ExecuteNonQuery()
                             Dim asked = TestSupport.Answering(DialogResult.OK, Sub() ButtonOf(tool.ButtonPanelMain, 2).PerformClick())
                             Assert.Contains("readonly", Assert.Single(asked))
                         End Sub)
    End Sub

    Friend Shared Sub ClickNext(tool As ToolControl)
        ButtonOf(tool.ButtonPanelNavigation, 1).PerformClick()
    End Sub

    ' The Windows Forms button that shows a bottom-bar button.
    Friend Shared Function ButtonOf(panel As Control, index As Integer) As Button
        Return panel.Controls.OfType(Of Button)().ElementAt(index)
    End Function

    Friend Shared Function Grids(c As Control) As IEnumerable(Of DataGridView)
        Return c.Controls.Cast(Of Control).SelectMany(Function(ch) If(TypeOf ch Is DataGridView, {CType(ch, DataGridView)}, Grids(ch)))
    End Function

    Private Shared Function CellOf(grid As DataGridView, task As String, header As String) As DataGridViewCell
        Dim col = grid.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.HeaderText = header).Index
        Dim taskCol = grid.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.HeaderText = "Task").Index
        Return grid.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells(taskCol).FormattedValue) = task).Cells(col)
    End Function

    ' Types text into a cell as the user does: the cell's editor takes the text and the edit ends.
    Friend Shared Sub TypeInto(grid As DataGridView, cell As DataGridViewCell, text As String)
        grid.CurrentCell = cell
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        grid.EndEdit()
    End Sub

    ' Picks a date as the user does: a click on the cell opens its editor, whose calendar is dropped down and clicked on
    ' the day (or on Today).
    Private Shared Sub PickInto(grid As DataGridView, task As String, header As String, Optional day As Date? = Nothing)
        Dim cell = CellOf(grid, task, header), r = grid.GetCellDisplayRectangle(cell.ColumnIndex, cell.RowIndex, False)
        Driving.MouseClick(grid, New Drawing.Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
        Driving.ClickCalendar(grid.EditingControl, If(day.HasValue, MonthCalendar.HitArea.Date, MonthCalendar.HitArea.TodayLink), day.GetValueOrDefault())
    End Sub

End Class
