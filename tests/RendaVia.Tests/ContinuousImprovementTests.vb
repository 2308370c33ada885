' The Continuous Improvement Tool's jobs, driven as the user drives them: FormMain, the home tile, then the section
' menu and the Next button; grid cells are typed into and their buttons clicked.
<Collection("Program")>
Public Class ContinuousImprovementTests

    <Fact>
    Public Sub IncomeStatementAmountIsSavedForItsYearAndAYearIsAddedAsACopy()
        TestSupport.FreshDataFolders()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = OpenTool(main)
                                      ClickSection(tool, "Revenue && Expenses")
                                      ClickButton(tool, "Next")
                                      Dim page = Assert.IsType(Of ContinuousImprovementStepIncomeStatementEntry)(tool.LoadedStep)
                                      Dim thisYear = CInt(page.devLookUpEditYear.EditValue)
                                      TypeInCell(page.devGrid, 0, "Amount", "5000")
                                      Dim asked = WithDialog(Of FormCopyData)(Sub(f)
                                                                                 f.devLookUpEditCopyYear.EditValue = thisYear
                                                                                 f.devButtonAddYear.PerformClick()
                                                                             End Sub, Sub() page.devLookUpEditYear.EditValue = 2014)
                                      Assert.Contains("No income statement data exists for 2014.", Assert.Single(asked))
                                      Assert.Equal(5000D, CDec(page.GridView1.GetRowCellValue(0, "Amount")))
                                      TypeInCell(page.devGrid, 0, "Amount", "7000")
                                      ClickButton(tool, "Next")
                                      Using db As New DB
                                          Assert.Equal(5000D, CDec(db.GetIncomeStatementData(thisYear).Rows(0)("Amount")))
                                          Assert.Equal(7000D, CDec(db.GetIncomeStatementData(2014).Rows(0)("Amount")))
                                      End Using
                                  End Sub)
    End Sub

    <Fact>
    Public Sub IncomeStatementChartButtonShowsTheAccountOverTheYears()
        TestSupport.FreshDataFolders()
        Using db As New DB
            For Each y In {2013, 2014}
                db.AddIncomeStatement(y)
                Dim update = db.ConfigureUpdateCommand("Update CI_IncomeStatement set Amount = ? where IncomeStatementID = ?")
                update.Parameters.AddWithValue("@Amount", y - 2000)
                update.Parameters.AddWithValue("@IncomeStatementID", db.GetIncomeStatementData(y).Rows(0)("IncomeStatementID"))
                update.ExecuteNonQuery()
            Next
        End Using
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = OpenTool(main)
                                      ClickSection(tool, "Revenue && Expenses")
                                      WithDialog(Of FormCopyData)(Sub(f) f.devButtonCancel.PerformClick(), Sub() ClickButton(tool, "Next"))
                                      Dim page = Assert.IsType(Of ContinuousImprovementStepIncomeStatementEntry)(tool.LoadedStep)
                                      page.devLookUpEditYear.EditValue = 2014
                                      Dim points As List(Of DevExpress.XtraCharts.SeriesPoint) = Nothing
                                      Dim titles As String() = Nothing
                                      WithDialog(Of FormPopupChart)(Sub(f)
                                                                        titles = f.ChartControl1.Titles.Cast(Of DevExpress.XtraCharts.ChartTitle).Select(Function(t) t.Text).ToArray()
                                                                        points = Assert.Single(f.ChartControl1.Series.Cast(Of DevExpress.XtraCharts.Series)).Points.ToList()
                                                                        Driving.PickFromList(f.devComboBoxEditChartType, "Line")
                                                                        Assert.IsType(Of DevExpress.XtraCharts.LineSeriesView)(f.ChartControl1.Series(0).View)
                                                                        f.Close()
                                                                    End Sub, Sub() ClickCell(page.devGrid, 0, "Amount", -3))
                                      Assert.Equal({"Revenue and Expenses", CStr(page.GridView1.GetRowCellValue(0, "Account"))}, titles)
                                      Assert.Equal({#12/31/2013#, #12/31/2014#}, points.Select(Function(p) CDate(p.Argument)))
                                      Assert.Equal({13.0, 14.0}, points.Select(Function(p) p.Values(0)))
                                  End Sub)
    End Sub

    <Fact>
    Public Sub TrackedMeasureValueIsSavedAndTheActionPlanBuildsItsGaugeAndChartFromIt()
        TestSupport.FreshDataFolders()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = OpenTool(main)
                                      ClickSection(tool, "Goal Setting Review")
                                      ClickButton(tool, "Next")
                                      Dim goals = Assert.IsType(Of CommonStepGoalSettingEntry)(tool.LoadedStep)
                                      Dim measure = CStr(goals.GridView1.GetRowCellValue(0, "Measure"))
                                      Dim tick = CellOf(goals.devGrid, 0, "IsSelected")
                                      GridOf(goals.devGrid).CurrentCell = tick
                                      tick.Value = True
                                      TypeInCell(goals.devGrid, 0, "Goal", "90")
                                      ClickButton(tool, "Next")
                                      ClickButton(tool, "Next")
                                      ClickButton(tool, "Next")
                                      Dim track = Assert.IsType(Of ContinuousImprovementStepTrackPerformanceEntry)(tool.LoadedStep)
                                      Assert.Equal(measure, CStr(track.GridView1.GetRowCellValue(0, "Measure")))
                                      TypeInCell(track.devGrid, 0, "PracticeAverage", "75")
                                      ClickButton(tool, "Next")
                                      Using db As New DB
                                          Dim saved = db.ConfigureUpdateCommand("select PracticeAverage from CI_Performance where PracticeAverage is not null").ExecuteScalar()
                                          Assert.Equal(75D, CDec(saved))
                                      End Using

                                      ClickSection(tool, "Action Plan")
                                      ClickButton(tool, "Next")
                                      Dim plan = Assert.IsType(Of ContinuousImprovementStepResultsActionPlan)(tool.LoadedStep)
                                      Assert.Equal(measure, CStr(plan.LayoutView1.GetRowCellValue(0, "Measure")))
                                      Assert.IsAssignableFrom(Of System.Drawing.Image)(plan.LayoutView1.GetRowCellValue(0, "GoalGauge"))
                                      Assert.IsAssignableFrom(Of System.Drawing.Image)(plan.LayoutView1.GetRowCellValue(0, "ChartImage"))
                                      Dim gauge = CType(PrivateField(plan, "circularGauge"), DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge)
                                      Assert.Equal(90.0F, CSng(gauge.Scales(0).Value))
                                      Dim chart = CType(PrivateField(plan, "_chartControl"), DevExpress.XtraCharts.ChartControl)
                                      Assert.Equal({75.0}, chart.Series(0).Points.Cast(Of DevExpress.XtraCharts.SeriesPoint).Select(Function(pt) pt.Values(0)))
                                      Dim goalLine = Assert.Single(CType(chart.Diagram, DevExpress.XtraCharts.XYDiagram).AxisY.ConstantLines.Cast(Of DevExpress.XtraCharts.ConstantLine))
                                      Assert.Equal(90, CInt(goalLine.AxisValue))
                                      Dim steps = AllControls(plan.devGrid).OfType(Of TextBox).Single(Function(b) b.Multiline)
                                      steps.Focus()
                                      steps.Text = "Call patients with balances"
                                      ClickButton(tool, "Next")
                                      Using db As New DB
                                          Assert.Equal("Call patients with balances", CStr(db.ConfigureUpdateCommand("select StepsForImprovement from CI_GoalSettingActionPlan where IsSelected = 1").ExecuteScalar()))
                                      End Using
                                  End Sub)
    End Sub

    <Fact>
    Public Sub RoiSummaryShowsTheMeasuresRoiAndItsDetailsWindowSavesTheGoal()
        TestSupport.FreshDataFolders()
        Dim year As Integer
        Using db As New DB
            year = New FiscalYear(Today, db).StartYear
            DBTests.EnterRoiYear(db, year)
        End Using
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = OpenTool(main)
                                      ClickSection(tool, "ROI Summary")
                                      ClickButton(tool, "Next")
                                      Dim totals = Assert.IsType(Of ContinuousImprovementStepResultsSummary)(tool.LoadedStep)
                                      Assert.Equal({"$205,000", "$15,000", "$190,000"}, {totals.LblRevenueSum, totals.LblITCosts, totals.LblInvestment}.Select(Function(l) l.Text.Trim()))
                                      ' A year without data shows $0, not the amounts of the year shown before it.
                                      totals.devLookUpEditYear.EditValue = year - 1
                                      Assert.Equal({"$0", "$0", "$0"}, {totals.LblRevenueSum, totals.LblITCosts, totals.LblInvestment}.Select(Function(l) l.Text.Trim()))
                                      totals.devLookUpEditYear.EditValue = year
                                      ClickButton(tool, "Next")
                                      Dim summary = Assert.IsType(Of ContinuousImprovementStepResultsSummary1)(tool.LoadedStep)
                                      Assert.Equal("$205,000", Shown(summary.devGridFinancial, 0, "ROIToDate").Value)
                                      Assert.Equal("$237,500", Shown(summary.devGridFinancial, 0, "ROIGoal").Value)
                                      Dim linked = Shown(summary.devGridFinancial, 0, "Measure").CellStyle
                                      Assert.Equal(System.Drawing.Color.Blue, linked.ForeColor)
                                      Assert.True(linked.Font.Underline)
                                      Dim figures As String() = Nothing, saved As List(Of String) = Nothing
                                      WithDialog(Of FormSummary1)(Sub(f)
                                                                      TypeInCell(f.DevGrid1, 0, "Fiscal Year ROI Goal", "90")
                                                                      figures = {f.LblROI.Text.Trim(), f.LblFutureROI.Text.Trim()}
                                                                      saved = TestSupport.Answering(DialogResult.OK, Sub() ClickButton(f, "Save"))
                                                                  End Sub, Sub() ClickCell(summary.devGridFinancial, 0, "Measure", 5))
                                      Assert.Equal({"$205,000", "$225,000"}, figures)
                                      Assert.Contains(saved, Function(text) text.EndsWith("|Data updated."))
                                      Using db As New DB
                                          Assert.Equal(90.0, CDbl(db.GetGoalSettingData(year).Select("MeasureTemplateID = 1")(0)("Goal")))
                                      End Using
                                  End Sub)
    End Sub

    <Fact>
    Public Sub TheDetailsWindowShowsItsRowsWhenItsHelpTextIsBlank()
        TestSupport.FreshDataFolders()
        Dim rows As New DataTable
        rows.Columns.Add("Goal")
        rows.Columns.Add("Amount", GetType(Double))
        rows.Rows.Add("Increase Revenue", 5000.0)
        Using db As New DB, form As New FormSummary1(db)
            form.LoadHelpText(0, "Increase Revenue", rows) ' there is no question 0, so no help text
            Assert.Equal("No help found.", form.devRichEditControl.Text)
            Assert.Equal(5000.0, CDbl(form.GridView1.GetRowCellValue(0, "Amount")))
        End Using
    End Sub

    ' The text and style the grid shows for a cell, as its formatting gives them.
    Private Shared Function Shown(grid As Control, rowHandle As Integer, fieldName As String) As DataGridViewCellFormattingEventArgs
        Dim dgv = GridOf(grid)
        Dim cell = CellOf(grid, rowHandle, fieldName)
        Dim args As New DataGridViewCellFormattingEventArgs(cell.ColumnIndex, cell.RowIndex, cell.Value, GetType(String), New DataGridViewCellStyle(cell.InheritedStyle))
        GetType(DataGridView).GetMethod("OnCellFormatting", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dgv, {args})
        Return args
    End Function

    Friend Shared Function PrivateField(o As Object, name As String) As Object
        Return o.GetType().GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(o)
    End Function

    ' ---- helpers: the user's clicks and keys ----

    Friend Shared Function OpenTool(main As FormMain) As ContinuousImprovementTool
        CType(main.pnlTool.Controls(0), Home_Screen).TileItemContinuousImprovement.PerformItemClick()
        Return Assert.IsType(Of ContinuousImprovementTool)(main.pnlTool.Controls(0))
    End Function

    Friend Shared Sub ClickSection(tool As ToolControl, title As String)
        RaiseClick(AllControls(tool).OfType(Of DevExpress.XtraEditors.LabelControl).First(Function(l) l.Visible AndAlso l.Text.Trim() = title))
    End Sub

    Friend Shared Sub ClickButton(parent As Control, text As String)
        AllControls(parent).OfType(Of Button).First(Function(b) b.Visible AndAlso b.Text = text).PerformClick()
    End Sub

    Friend Shared Sub RaiseClick(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    Friend Shared Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    Friend Shared Function GridOf(grid As Control) As DataGridView
        Return AllControls(grid).OfType(Of DataGridView).First()
    End Function

    ' Finds the shown cell of a data row (by its row handle) and column, as the user sees it.
    Friend Shared Function CellOf(grid As Control, rowHandle As Integer, fieldName As String) As DataGridViewCell
        Dim dgv = GridOf(grid)
        Dim col = dgv.Columns.Cast(Of DataGridViewColumn).First(Function(c) CType(c.Tag, DevExpress.XtraGrid.Columns.GridColumn).FieldName = fieldName)
        Dim rows = dgv.Rows.Cast(Of DataGridViewRow).Where(Function(r) CInt(r.Tag.GetType().GetField("Handle").GetValue(r.Tag)) = rowHandle AndAlso CInt(r.Tag.GetType().GetField("Kind").GetValue(r.Tag)) = 0)
        Return rows.First().Cells(col.Index)
    End Function

    Friend Shared Sub TypeInCell(grid As Control, rowHandle As Integer, fieldName As String, text As String)
        Dim dgv = GridOf(grid)
        dgv.CurrentCell = CellOf(grid, rowHandle, fieldName)
        Assert.True(dgv.BeginEdit(True))
        dgv.EditingControl.Text = text
        dgv.EndEdit()
    End Sub

    ' Clicks the grid cell at x pixels from its left (negative: from its right edge).
    Friend Shared Sub ClickCell(grid As Control, rowHandle As Integer, fieldName As String, x As Integer)
        Dim dgv = GridOf(grid)
        Dim cell = CellOf(grid, rowHandle, fieldName)
        dgv.CurrentCell = cell
        Dim r = dgv.GetCellDisplayRectangle(cell.ColumnIndex, cell.RowIndex, False)
        Dim cx = If(x < 0, r.Width + x, x)
        Dim args As New DataGridViewCellMouseEventArgs(cell.ColumnIndex, cell.RowIndex, cx, r.Height \ 2, New MouseEventArgs(MouseButtons.Left, 1, r.X + cx, r.Y + r.Height \ 2, 0))
        GetType(DataGridView).GetMethod("OnCellMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dgv, {args})
    End Sub

    ' Runs action; the first modal form of type T it opens is handed to act (which must close it). Returns the texts of
    ' the labels on that form.
    Friend Shared Function WithDialog(Of T As Form)(act As Action(Of T), action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim failure As Exception = Nothing
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible AndAlso x.Modal)
                                       If f Is Nothing OrElse seen.Count > 0 Then Return
                                       seen.Add(String.Join(" ", AllControls(f).OfType(Of Label).Select(Function(l) l.Text)))
                                       Try
                                           act(f)
                                       Catch ex As Exception
                                           failure = ex
                                           f.Close()
                                       End Try
                                   End Sub
            timer.Start()
            action()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        Return seen
    End Function

End Class
