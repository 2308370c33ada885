' More of the Continuous Improvement Tool's jobs: provider data, tracking periods, the chart popup's buttons, the income
' statement's gap column, the pages' print and export and the Complete page's links, driven as ContinuousImprovementTests
' drives them (its helpers).

<Collection("Program")>
Public Class ContinuousImprovementMoreTests

    Private Const ProviderMeasure As String = "Adult weight screening"

    <Fact>
    Public Sub ProviderDataIsAveragedIntoThePracticeAverageOnceTheYearHasActiveProviders()
        Dim year = SelectedProviderMeasure()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim track = OpenTrackPerformance(main)
                                      Dim row = RowOf(track.GridView1, ProviderMeasure)
                                      ' A practice average typed on a practice row leaves the provider row its button (the rows share one editor).
                                      ContinuousImprovementTests.TypeInCell(track.devGrid, RowOf(track.GridView1, "Increase collections"), "PracticeAverage", "55")
                                      Dim asked = TestSupport.Answering(DialogResult.OK, Sub() ContinuousImprovementTests.ClickCell(track.devGrid, row, "Goal", -21))
                                      Assert.Contains("No active providers are defined", Assert.Single(asked))
                                      AddProviders(year)
                                      ContinuousImprovementTests.WithDialog(Of FormCIProviderDataEntry)(Sub(f)
                                                                                    Assert.Equal(2, f.GridView1.DataRowCount)
                                                                                    ContinuousImprovementTests.TypeInCell(f.devGrid, 0, "NumeratorValue", "7")
                                                                                    ContinuousImprovementTests.TypeInCell(f.devGrid, 0, "DenominatorValue", "9")
                                                                                    ContinuousImprovementTests.TypeInCell(f.devGrid, 1, "NumeratorValue", "1")
                                                                                    ContinuousImprovementTests.TypeInCell(f.devGrid, 1, "DenominatorValue", "2")
                                                                                    Assert.Equal(64.0F, f.ProviderAverage)
                                                                                    f.devButtonSave.PerformClick()
                                                                                End Sub, Sub() ContinuousImprovementTests.ClickCell(track.devGrid, row, "Goal", -21))
                                      Assert.Equal(64D, CDec(track.GridView1.GetRowCellValue(row, "PracticeAverage")))
                                      ContinuousImprovementTests.ClickButton(track.ToolInstance, "Next")
                                  End Sub)
        Using db As New DB
            Assert.Equal(64D, CDec(db.ConfigureUpdateCommand("select PracticeAverage from CI_Performance where MeasureTemplateID = 3").ExecuteScalar()))
            Assert.Equal(2L, CLng(db.ConfigureUpdateCommand("select count(*) from CI_PerformanceProvider where AverageValue in (78, 50)").ExecuteScalar()))
        End Using
    End Sub

    <Fact>
    Public Sub ProviderDataWhoseSaveFailsKeepsTheDialogOpen()
        AddProviders(SelectedProviderMeasure())
        Using db As New DB
            db.SaveResponse(Common.Tools.WelcomeAndTutorial, "ShowTutorialAtStartUp", "0")
        End Using
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim track = OpenTrackPerformance(main)
                                      Dim asked As List(Of String) = Nothing, stillOpen = False
                                      ContinuousImprovementTests.WithDialog(Of FormCIProviderDataEntry)(Sub(f)
                                                                                    ContinuousImprovementTests.TypeInCell(f.devGrid, 0, "NumeratorValue", "3")
                                                                                    ContinuousImprovementTests.TypeInCell(f.devGrid, 0, "DenominatorValue", "4")
                                                                                    ' The data file turns read-only: every write fails.
                                                                                    track.ToolInstance.DB.ConfigureUpdateCommand("PRAGMA query_only = 1").ExecuteNonQuery()
                                                                                    asked = TestSupport.Answering(DialogResult.OK, Sub() f.devButtonSave.PerformClick())
                                                                                    stillOpen = f.Visible AndAlso f.DialogResult = DialogResult.None
                                                                                    f.devButtonCancel.PerformClick()
                                                                                End Sub, Sub() ContinuousImprovementTests.ClickCell(track.devGrid, RowOf(track.GridView1, ProviderMeasure), "Goal", -21))
                                      Assert.True(stillOpen)
                                      Assert.Contains("readonly", Assert.Single(asked))
                                  End Sub)
    End Sub

    <Theory>
    <InlineData(2, "QuarterValue")>
    <InlineData(1, "MonthValue")>
    Public Sub APracticeAverageIsKeptForTheQuarterOrMonthPickedAfterTheTrackingPeriodIsChanged(period As Integer, column As String)
        SelectedProviderMeasure()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim track = OpenTrackPerformance(main)
                                      ContinuousImprovementTests.WithDialog(Of FormCITrackingPeriod)(Sub(f)
                                                                                 f.RadioGroupTrackingPeriod.EditValue = period
                                                                                 f.devButtonSave.PerformClick()
                                                                             End Sub, Sub() track.devHyperLinkTrackingPeriod.PerformOpenLink())
                                      Dim picker = track.CiDatePicker1
                                      Assert.True(picker.Visible)
                                      Dim radios = If(period = 2, picker.devRadioGroupQuarters, picker.devRadioGroupMonths)
                                      radios.EditValue = 3
                                      ContinuousImprovementTests.RaiseClick(picker.devButtonSelect)
                                      Assert.Contains(If(period = 2, "Q3", "March"), track.GridView1.ViewCaption)
                                      Dim row = RowOf(track.GridView1, "Increase collections")
                                      ContinuousImprovementTests.TypeInCell(track.devGrid, row, "PracticeAverage", "55")
                                      ContinuousImprovementTests.ClickButton(track.ToolInstance, "Next")
                                  End Sub)
        Using db As New DB
            Assert.Equal(CStr(period), db.GetResponse(Common.Tools.SharedNotToolSpecific, "fiscal_time_period", 1))
            Assert.Equal(3L, CLng(db.ConfigureUpdateCommand("select " & column & " from CI_Performance where PracticeAverage = 55").ExecuteScalar()))
        End Using
    End Sub

    <Fact>
    Public Sub TrackingByYearAgainAfterQuartersShowsTheYearsRows()
        Dim year = SelectedProviderMeasure()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim track = OpenTrackPerformance(main)
                                      For Each period In {3, 2, 3}
                                          ContinuousImprovementTests.WithDialog(Of FormCITrackingPeriod)(Sub(f)
                                                                                     f.RadioGroupTrackingPeriod.EditValue = period
                                                                                     f.devButtonSave.PerformClick()
                                                                                 End Sub, Sub() track.devHyperLinkTrackingPeriod.PerformOpenLink())
                                      Next
                                      Assert.StartsWith("Track Performance for " & year & " (", track.GridView1.ViewCaption)
                                  End Sub)
    End Sub

    <Fact>
    Public Sub AYearWithNoTrackedMeasuresShowsNoRows()
        Dim year = SelectedProviderMeasure()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim track = OpenTrackPerformance(main)
                                      ContinuousImprovementTests.WithDialog(Of FormCITrackingPeriod)(Sub(f)
                                                                                 f.RadioGroupTrackingPeriod.EditValue = 3
                                                                                 f.devButtonSave.PerformClick()
                                                                             End Sub, Sub() track.devHyperLinkTrackingPeriod.PerformOpenLink())
                                      Assert.Equal(2, track.GridView1.DataRowCount)
                                      Dim asked = TestSupport.Answering(DialogResult.OK, Sub() track.devLookUpEditYear.EditValue = year - 1)
                                      Assert.Contains("No goals have been selected", Assert.Single(asked))
                                      Assert.Equal(0, track.GridView1.DataRowCount)
                                  End Sub)
    End Sub

    <Fact>
    Public Sub TheChartPopupTogglesItsLinesLegendAndProvidersAndSavesItsImage()
        Dim year = SelectedProviderMeasure()
        AddProviders(year)
        Dim file = Path.Combine(Path.GetTempPath(), "chart-" & Guid.NewGuid().ToString("N") & ".png")
        Dim printed = Path.ChangeExtension(file, ".ps")
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim track = OpenTrackPerformance(main)
                                      Dim row = RowOf(track.GridView1, ProviderMeasure)
                                      ContinuousImprovementTests.WithDialog(Of FormCIProviderDataEntry)(Sub(f)
                                                                                    ContinuousImprovementTests.TypeInCell(f.devGrid, 0, "NumeratorValue", "3")
                                                                                    ContinuousImprovementTests.TypeInCell(f.devGrid, 0, "DenominatorValue", "4")
                                                                                    f.devButtonSave.PerformClick()
                                                                                End Sub, Sub() ContinuousImprovementTests.ClickCell(track.devGrid, row, "Goal", -21))
                                      ContinuousImprovementTests.WithDialog(Of FormPopupChart)(Sub(f)
                                                                           Dim chart = f.ChartControl1
                                                                           Dim series = chart.Series.Cast(Of DevExpress.XtraCharts.Series).ToList()
                                                                           Dim providers = series.Where(Function(s) s.Tag = ChartData.DataTypes.Provider).ToList()
                                                                           Assert.Equal({"Dr. Adams", "Dr. Baker"}, providers.Select(Function(s) s.Name).OrderBy(Function(n) n))
                                                                           f.devCheckShowProviders.Checked = False
                                                                           Assert.All(providers, Sub(s) Assert.False(s.Visible))
                                                                           Dim goal = CType(chart.Diagram, DevExpress.XtraCharts.XYDiagram).AxisY.ConstantLines.Cast(Of DevExpress.XtraCharts.ConstantLine).Single(Function(l) l.Name = "Goal")
                                                                           f.devCheckEditShowGoalLine.Checked = Not f.devCheckEditShowGoalLine.Checked
                                                                           Assert.Equal(f.devCheckEditShowGoalLine.Checked, goal.Visible)
                                                                           f.devCheckEditShowLegend.Checked = Not f.devCheckEditShowLegend.Checked
                                                                           Assert.Equal(f.devCheckEditShowLegend.Checked, chart.Legend.Visible)
                                                                           f.devCheckEditTrendLine.Checked = True
                                                                           f.devCheckEditRegression.Checked = True
                                                                           Dim indicators = CType(chart.Series(0).View, DevExpress.XtraCharts.XYDiagram2DSeriesViewBase).Indicators.Cast(Of DevExpress.XtraCharts.Indicator).ToList()
                                                                           Assert.Equal({"Trend", "Regression"}, indicators.Where(Function(i) i.Visible).Select(Function(i) i.IndicatorName))
                                                                           f.devCheckEditTrendLine.Checked = False
                                                                           Assert.False(indicators(0).Visible)
                                                                           Dim asked = SavingAs(file, Sub() ContinuousImprovementTests.RaiseClick(f.ButtonPanelSave))
                                                                           Assert.Contains("Chart image saved.", Assert.Single(asked))
                                                                           Printing(printed, Sub() ContinuousImprovementTests.RaiseClick(f.ButtonPanelPrint))
                                                                           f.Close()
                                                                       End Sub, Sub() ContinuousImprovementTests.ClickCell(track.devGrid, row, "Goal", -3))
                                  End Sub)
        Using image = System.Drawing.Image.FromFile(file)
            Assert.True(image.Width > 100)
        End Using
        Assert.True(New FileInfo(printed).Length > 0)
        IO.File.Delete(file)
        IO.File.Delete(printed)
    End Sub

    <Fact>
    Public Sub IncomeStatementGapIsTheAmountLessTheNationalAverageAndTheTableIsExported()
        TestSupport.FreshDataFolders()
        Dim file = Path.Combine(Path.GetTempPath(), "income-" & Guid.NewGuid().ToString("N") & ".xls")
        Dim account As String = Nothing, printed = Path.ChangeExtension(file, ".ps")
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = ContinuousImprovementTests.OpenTool(main)
                                      ContinuousImprovementTests.ClickSection(tool, "Revenue && Expenses")
                                      ContinuousImprovementTests.ClickButton(tool, "Next")
                                      Dim page = Assert.IsType(Of ContinuousImprovementStepIncomeStatementEntry)(tool.LoadedStep)
                                      ContinuousImprovementTests.TypeInCell(page.devGrid, 0, "Amount", "1500")
                                      account = CStr(page.GridView1.GetRowCellValue(0, "Account"))
                                      Dim national = CDec(page.GridView1.GetRowCellValue(0, "NationalAverage"))
                                      Assert.Equal(1500D - national, CDec(page.GridView1.GetRowCellValue(0, "GridColumnGap")))
                                      Printing(printed, Sub() ContinuousImprovementTests.ClickButton(tool, "Print"))
                                      Dim asked = SavingAs(file, Sub() ContinuousImprovementTests.ClickButton(tool, "Export"))
                                      Assert.Contains("Export file created.", Assert.Single(asked))
                                  End Sub)
        ' The workbook keeps its strings as plain bytes: the account's name is in the file.
        Dim bytes = IO.File.ReadAllBytes(file)
        Assert.Equal({&HD0, &HCF, &H11, &HE0}, bytes.Take(4).Select(Function(b) CInt(b)))
        Assert.Contains(account, Text.Encoding.ASCII.GetString(bytes))
        Assert.True(New FileInfo(printed).Length > 0)
        IO.File.Delete(printed)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub ActionPlanCardsAreExported()
        SelectedProviderMeasure()
        Dim file = Path.Combine(Path.GetTempPath(), "plan-" & Guid.NewGuid().ToString("N") & ".xls")
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = ContinuousImprovementTests.OpenTool(main)
                                      ContinuousImprovementTests.ClickSection(tool, "Action Plan")
                                      ContinuousImprovementTests.ClickButton(tool, "Next")
                                      Assert.IsType(Of ContinuousImprovementStepResultsActionPlan)(tool.LoadedStep)
                                      Assert.Contains("Export file created.", Assert.Single(SavingAs(file, Sub() ContinuousImprovementTests.ClickButton(tool, "Export"))))
                                  End Sub)
        Dim written = System.Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(file))
        Assert.Contains("Increase collections", written)
        Assert.Contains(ProviderMeasure, written)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub AnActionPlanYearChangeWhoseSaveFailsKeepsTheYearAndTheEdits()
        TypingInTheActionPlan(Sub(plan, year)
                                  ' The user goes from the box to the year list; leaving the box posts its text.
                                  plan.devLookUpEditYear.Focus()
                                  ' The data file turns read-only: every write fails.
                                  plan.ToolInstance.DB.ConfigureUpdateCommand("PRAGMA query_only = 1").ExecuteNonQuery()
                                  Dim asked = TestSupport.Answering(DialogResult.OK, Sub() plan.devLookUpEditYear.EditValue = year - 1)
                                  Assert.Equal(year, CInt(plan.devLookUpEditYear.EditValue))
                                  Assert.Equal("Call patients with balances", CStr(plan.LayoutView1.GetRowCellValue(0, "StepsForImprovement")))
                                  Assert.Contains("readonly", Assert.Single(asked))
                              End Sub)
    End Sub

    <Fact>
    Public Sub TextLeftInAnActionPlanCardStaysWithItsYear()
        TypingInTheActionPlan(Sub(plan, year)
                                  ' The year is picked while the box still has the focus.
                                  plan.devLookUpEditYear.EditValue = year - 1
                                  Assert.True(IsDBNull(plan.LayoutView1.GetRowCellValue(0, "StepsForImprovement")))
                              End Sub)
    End Sub

    ' Opens the action plan of a year whose year before has cards too, and types into the first card's steps box.
    Private Shared Sub TypingInTheActionPlan(steps As Action(Of ContinuousImprovementStepResultsActionPlan, Integer))
        Dim year = SelectedProviderMeasure()
        Using db As New DB
            db.AddGoalSetting(year - 1, year)
            db.SaveResponse(Common.Tools.WelcomeAndTutorial, "ShowTutorialAtStartUp", "0")
        End Using
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = ContinuousImprovementTests.OpenTool(main)
                                      ContinuousImprovementTests.ClickSection(tool, "Action Plan")
                                      ContinuousImprovementTests.ClickButton(tool, "Next")
                                      Dim plan = Assert.IsType(Of ContinuousImprovementStepResultsActionPlan)(tool.LoadedStep)
                                      Dim box = ContinuousImprovementTests.AllControls(plan.devGrid).OfType(Of TextBox).First(Function(b) b.Multiline)
                                      box.Focus()
                                      box.Text = "Call patients with balances"
                                      steps(plan, year)
                                  End Sub)
    End Sub

    <Fact>
    Public Sub TheCompletePageLinksBackToTheToolsPages()
        TestSupport.FreshDataFolders()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = ContinuousImprovementTests.OpenTool(main)
                                      ContinuousImprovementTests.ClickSection(tool, "Complete")
                                      Dim edit = Assert.IsType(Of ContinuousImprovementStepToolComplete)(tool.LoadedStep).devRichEditControl
                                      Dim at = edit.GetPositionFromCharIndex(edit.Text.IndexOf("Revenue", StringComparison.Ordinal) + 3)
                                      edit.Select(0, 0)
                                      GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(edit, {New MouseEventArgs(MouseButtons.Left, 1, at.X + 1, at.Y + 3, 0)})
                                      Assert.IsType(Of ContinuousImprovementStepIncomeStatementEntry)(tool.LoadedStep)
                                  End Sub)
    End Sub

    ' ---- set-up as the program's own pages store it, and the user's answers ----

    ' The fiscal year's goal-setting rows with the provider measure and "Increase collections" selected, goal 80.
    Private Shared Function SelectedProviderMeasure() As Integer
        TestSupport.FreshDataFolders()
        Using db As New DB
            Dim year = New FiscalYear(Today, db).StartYear
            db.AddGoalSetting(year)
            Dim update = db.ConfigureUpdateCommand("update CI_GoalSettingActionPlan set IsSelected = 1, Goal = 80 where YearValue = ? and MeasureTemplateID in (1, 3)")
            update.Parameters.AddWithValue("@YearValue", year)
            update.ExecuteNonQuery()
            Return year
        End Using
    End Function

    ' Two active practitioners for the year, saved as the staffing page saves them.
    Private Shared Sub AddProviders(year As Integer)
        Using db As New DB
            For Each name In {"Dr. Adams", "Dr. Baker"}
                db.StaffInsert(year)
                Dim id = CInt(db.GetStaffData(year).Rows.Cast(Of DataRow).Last()("StaffID"))
                db.SaveUpdateStaff(id, year, 1, name, True, New Date(year, 1, 15), Date.MinValue, 1, 1)
            Next
        End Using
    End Sub

    Private Shared Function OpenTrackPerformance(main As FormMain) As ContinuousImprovementStepTrackPerformanceEntry
        Dim tool = ContinuousImprovementTests.OpenTool(main)
        ContinuousImprovementTests.ClickSection(tool, "Track Performance")
        ContinuousImprovementTests.ClickButton(tool, "Next")
        Return Assert.IsType(Of ContinuousImprovementStepTrackPerformanceEntry)(tool.LoadedStep)
    End Function

    Private Shared Function RowOf(view As DevExpress.XtraGrid.Views.Grid.GridView, measure As String) As Integer
        Return Enumerable.Range(0, view.DataRowCount).First(Function(h) CStr(view.GetRowCellValue(h, "Measure")) = measure)
    End Function

    ' Runs action; its print preview prints to the file (PostScript) and is closed.
    Private Shared Sub Printing(file As String, action As Action)
        ContinuousImprovementTests.WithDialog(Of PrintPreviewDialog)(Sub(preview)
                                                                          preview.Document.PrinterSettings.PrintToFile = True
                                                                          preview.Document.PrinterSettings.PrintFileName = file
                                                                          Dim bar = preview.Controls.OfType(Of ToolBar).Single()
                                                                          GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(bar, {New ToolBarButtonClickEventArgs(bar.Buttons(0))})
                                                                          preview.Close()
                                                                      End Sub, action)
    End Sub

    ' Runs action; its save dialog gets fileName and Save, the question after it (open the file?) No. Returns the
    ' questions' texts.
    Private Shared Function SavingAs(fileName As String, action As Action) As List(Of String)
        Dim asked As New List(Of String), before = Application.OpenForms.Cast(Of Form).ToList()
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                           If Not f.Modal OrElse Not f.Visible OrElse f.Tag Is timer OrElse before.Contains(f) Then Continue For
                                           f.Tag = timer
                                           Dim controls = ContinuousImprovementTests.AllControls(f).ToList()
                                           Dim save = controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Save")
                                           If save IsNot Nothing AndAlso controls.OfType(Of ComboBox).Any() Then
                                               controls.OfType(Of ComboBox).First(Function(c) c.Text <> "" AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                                               f.BeginInvoke(Sub() save.PerformClick())
                                           Else
                                               asked.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)?.GetValue(f)))
                                               f.DialogResult = DialogResult.No
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return asked
    End Function

End Class
