' The Project Management tool as the user drives it: the implementation timeline's grid and its Gantt chart.
<Collection("Program")>
Public Class ProjectManagementTests

    <Fact>
    Public Sub TimelineDatesTypedInTheGridAreSavedAndTheGanttChartHoldsOneBarPerDatedTask()
        TestSupport.FreshDataFolders()
        Dim main As New FormMain
        Dim bars As New Dictionary(Of String, String())
        TestSupport.RunForm(main, Sub()
                                      CType(main.pnlTool.Controls(0), Home_Screen).TileItemProjectManagementPlan.PerformItemClick()
                                      Dim tool = CType(main.pnlTool.Controls(0), ProjectManagementTool)
                                      ClickNext(tool) : ClickNext(tool)
                                      Dim timeline = Assert.IsType(Of CommonStepTimeline)(tool.LoadedStep)
                                      Dim grid = Grids(timeline.devGrid).First()
                                      TypeInto(grid, "Select EHR vendor", "Planned Start Date", "1/5/2026")
                                      TypeInto(grid, "Select EHR vendor", "Planned End Date", "2/10/2026")
                                      TypeInto(grid, "Train staff", "Planned Start Date", "3/2/2026")
                                      TypeInto(grid, "Train staff", "Planned End Date", "3/20/2026")
                                      TypeInto(grid, "Train staff", "Actual Start Date", "3/9/2026")
                                      TypeInto(grid, "Train staff", "Actual End Date", "3/27/2026")
                                      Assert.Equal("37 days", CellOf(grid, "Select EHR vendor", "Planned Duration").FormattedValue)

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
            cmd.CommandText = "SELECT PlannedStartDate, PlannedEndDate, ActualStartDate FROM EHRImplementationTimeline WHERE Task = 'Train staff'"
            Dim rows As New DataTable
            rows.Load(cmd.ExecuteReader())
            Assert.Equal(#3/2/2026#, CDate(rows.Rows(0)("PlannedStartDate")))
            Assert.Equal(#3/20/2026#, CDate(rows.Rows(0)("PlannedEndDate")))
            Assert.Equal(#3/9/2026#, CDate(rows.Rows(0)("ActualStartDate")))
        End Using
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

    Private Shared Sub TypeInto(grid As DataGridView, task As String, header As String, text As String)
        TypeInto(grid, CellOf(grid, task, header), text)
    End Sub

End Class
