' The Practice Readiness Tool's surveys and results, and the Provider Incentive Tool's eligibility rules, driven as the
' user drives them: a home tile, then the tool's Next button or section menu, then the page's own controls.
<Collection("Program")>
Public Class ReadinessTests

    ''' <summary>
    ''' Two password-protected staff surveys are added and scored, with rejected passwords along the
    ''' way. The saved headers and the Results page's averages are then checked.
    ''' </summary>
    <Fact>
    Public Sub StaffSurveysAddedAndAnsweredShowTheirNonZeroAveragesInTheResults()
        TestSupport.FreshDataFolders()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      ' OpenTool clicks the Practice Readiness tile and asserts
                                      ' that the tool now fills pnlTool.
                                      Dim tool = OpenTool(Of PracticeReadinessTool)(main, CType(main.pnlTool.Controls(0), Home_Screen).TileItemPracticeReadiness)
                                      ' From the introduction, Next leads to the staff survey.
                                      ClickButton(tool.ButtonPanelNavigation, "Next")
                                      Dim survey = Assert.IsType(Of PracticeReadinessStepStaffSurvey)(tool.LoadedStep)
                                      ' A single "pw1|pw1" pair is accepted with no message box,
                                      ' so the survey is created and its grid rows are loaded for
                                      ' scoring.
                                      Assert.Empty(WithPasswords(Sub() survey.devButtonAdd.PerformClick(), "pw1|pw1"))
                                      survey.GridView1.SetRowCellValue(0, "Score", 2) ' Leadership: Vision
                                      survey.GridView1.SetRowCellValue(1, "Score", 4) ' Leadership: Commitment
                                      ' The attempts go in order. "a|b" fails on the mismatch and
                                      ' "pw1|pw1" fails as already used. The dialog stays open
                                      ' after each failure, so the next pair is typed, and
                                      ' "pw2|pw2" then creates the second survey.
                                      Assert.Equal({"Practice Readiness Tool|The password and the confirmation do not match. Please correct to continue.",
                                                    "Practice Readiness Tool|This password is already associated with another survey. Please choose a different password."},
                                                   WithPasswords(Sub() survey.devButtonAdd.PerformClick(), "a|b", "pw1|pw1", "pw2|pw2"))
                                      survey.GridView1.SetRowCellValue(0, "Score", 3)
                                      ' The second survey scores Commitment 0. The results below
                                      ' show Commitment as 4.0, not 2.0, so zero scores are left
                                      ' out of the average.
                                      survey.GridView1.SetRowCellValue(1, "Score", 0)
                                      Assert.Equal({"Practice Readiness Tool|You will now return to the Introduction page."},
                                                   TestSupport.Answering(DialogResult.OK, Sub() ClickButton(tool.ButtonPanelNavigation, "Next")))
                                      Assert.IsType(Of PracticeReadinessStepToolIntroduction)(tool.LoadedStep)

                                      Using db As New DB
                                          Dim headers = db.GetContentDataTableFromSQL("select SurveyType, Password from PR_SurveyHeader order by SurveyHeaderID").Rows.Cast(Of DataRow)
                                          ' Only the accepted passwords are stored, each under
                                          ' survey type "S"; the mismatched "a" never reaches
                                          ' PR_SurveyHeader.
                                          Assert.Equal({"S pw1", "S pw2"}, headers.Select(Function(r) r(0) & " " & r(1)))
                                          Assert.Equal(2, db.GetPracticeReadinessSurveyCount("S"))
                                      End Using

                                      ClickSection(tool, "Results")
                                      Dim results = Assert.IsType(Of PracticeReadinessStepResults)(tool.LoadedStep)
                                      Dim scores = Enumerable.Range(0, results.GridView1.DataRowCount).ToDictionary(Function(h) CStr(results.GridView1.GetRowCellValue(h, "Topic")), Function(h) CStr(results.GridView1.GetRowCellValue(h, "FormattedScore")))
                                      ' Vision averages the two non-zero scores: (2 + 3) / 2 =
                                      ' 2.5, shown to one decimal above its readiness label.
                                      Assert.Equal("2.5" & vbCrLf & "Almost Ready", scores("Vision"))
                                      Assert.Equal("4.0" & vbCrLf & "Not Ready", scores("Commitment"))
                                      ' If(…, "") turns Nothing into "", so a topic with no
                                      ' non-zero score passes whether its cell is empty or null.
                                      Assert.Equal("", If(scores("Processes"), ""))
                                  End Sub)
    End Sub

    <Fact>
    Public Sub StaffSurveyIsFoundByItsPasswordForEditAndDelete()
        TestSupport.FreshDataFolders()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = OpenTool(Of PracticeReadinessTool)(main, CType(main.pnlTool.Controls(0), Home_Screen).TileItemPracticeReadiness)
                                      ClickSection(tool, "Staff Survey")
                                      Dim survey = Assert.IsType(Of PracticeReadinessStepStaffSurvey)(tool.LoadedStep)
                                      ' Edit starts disabled while no staff survey exists.
                                      Assert.False(survey.devButtonEdit.Enabled)
                                      WithPasswords(Sub() survey.devButtonAdd.PerformClick(), "secret|secret")
                                      survey.GridView1.SetRowCellValue(0, "Score", 5)
                                      Assert.Equal({"Practice Readiness Tool|No survey found matching this password. Please correct password or click Cancel."},
                                                   WithPasswords(Sub() survey.devButtonEdit.PerformClick(), "wrong|wrong"))
                                      WithPasswords(Sub() survey.devButtonEdit.PerformClick(), "secret|secret")
                                      ' The score 5 set before the Edit was kept with the survey,
                                      ' and finding it by password loads it back into the grid.
                                      Assert.Equal(5, CInt(survey.GridView1.GetRowCellValue(0, "Score")))
                                      ' On fresh data this is survey 1. Deleting it removes its
                                      ' detail rows as well as its header, as the two counts below
                                      ' show.
                                      Assert.Equal({"Practice Readiness Tool|Survey 1 has been deleted."}, WithPasswords(Sub() survey.devButtonDelete.PerformClick(), "secret|secret"))
                                      Using db As New DB
                                          Assert.Equal(0, db.GetPracticeReadinessSurveyCount("S"))
                                          Assert.Equal(0, db.GetContentDataTableFromSQL("select * from PR_SurveyDetail").Rows.Count)
                                      End Using
                                  End Sub)
    End Sub

    <Fact>
    Public Sub LeadershipSurveyAnsweredIsSavedAndDeletedOnYes()
        TestSupport.FreshDataFolders()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = OpenTool(Of PracticeReadinessTool)(main, CType(main.pnlTool.Controls(0), Home_Screen).TileItemPracticeReadiness)
                                      ClickSection(tool, "Leadership Survey")
                                      Dim survey = Assert.IsType(Of PracticeReadinessStepLeadershipSurvey)(tool.LoadedStep)
                                      survey.devButtonAdd.PerformClick()
                                      Assert.True(survey.GridView1.DataRowCount > 0)
                                      survey.GridView1.SetRowCellValue(0, "Score", 1)
                                      ' Leaving the page with Next saves the score; any message it
                                      ' shows is answered OK.
                                      TestSupport.Answering(DialogResult.OK, Sub() ClickButton(tool.ButtonPanelNavigation, "Next"))
                                      Dim id As Integer
                                      Using db As New DB
                                          id = db.GetPracticeReadinessLeadershipSurveyID()
                                          ' Score is compared as text, so "1" passes whatever type
                                          ' the column holds.
                                          Assert.Equal("1", CStr(db.GetContentDataTableFromSQL("select Score from PR_SurveyDetail where SurveyHeaderID = " & id & " order by SurveyDetailID").Rows(0)(0)))
                                      End Using

                                      ClickSection(tool, "Leadership Survey")
                                      survey = Assert.IsType(Of PracticeReadinessStepLeadershipSurvey)(tool.LoadedStep)
                                      ' With a leadership survey already saved, Add is disabled
                                      ' when the page is opened again.
                                      Assert.False(survey.devButtonAdd.Enabled)
                                      Assert.Equal(1, CInt(survey.GridView1.GetRowCellValue(0, "Score")))
                                      ' Answering No to the confirmation leaves the survey in
                                      ' place, so the Yes click that follows still finds it to
                                      ' delete.
                                      TestSupport.Answering(DialogResult.No, Sub() survey.devButtonDelete.PerformClick())
                                      Assert.Equal({"Practice Readiness Tool|Delete the leadership survey?", "Practice Readiness Tool|Survey " & id & " has been deleted."},
                                                   TestSupport.Answering(DialogResult.Yes, Sub() survey.devButtonDelete.PerformClick()))
                                      Using db As New DB
                                          ' GetPracticeReadinessLeadershipSurveyID returns -1 once
                                          ' no leadership survey is left.
                                          Assert.Equal(-1, db.GetPracticeReadinessLeadershipSurveyID())
                                      End Using
                                  End Sub)
    End Sub

    <Fact>
    Public Sub EligibilityAnswersChooseTheIncentivePrograms()
        TestSupport.FreshDataFolders()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = OpenTool(Of ProviderIncentiveTool)(main, CType(main.pnlTool.Controls(0), Home_Screen).TileItemProviderIncentive)
                                      ' The section menu blocks Program Details until Check
                                      ' Eligibility is done.
                                      Assert.Equal({"Provider Incentive Tool|Please complete Check Eligibility before moving to this section."},
                                                   TestSupport.Answering(DialogResult.OK, Sub() ClickSection(tool, "Program Details")))
                                      ClickButton(tool.ButtonPanelNavigation, "Next")
                                      Assert.IsType(Of ProviderIncentiveStepCheckEligibility)(tool.LoadedStep)
                                      ' Next with unanswered questions is refused. The message's
                                      ' caption is the Practice Profile tool's name, not this
                                      ' tool's.
                                      Assert.Equal({Common.GetToolName(Common.Tools.PracticeProfile) & "|Please answer all questions to continue."},
                                                   TestSupport.Answering(DialogResult.OK, Sub() ClickButton(tool.ButtonPanelNavigation, "Next")))

                                      ' Medicaid only: the Medicaid EHR program alone; ticked, it is saved and Next shows its details.
                                      Assert.Equal({"Program_Medicaid_EHR"}, ProgramsFor(tool, "1", "0"))
                                      Dim selectPrograms = CType(tool.LoadedStep, ProviderIncentiveStepSelectPrograms)
                                      ' Exactly one program box is expected, on the right-hand
                                      ' panel; Single throws otherwise.
                                      selectPrograms.FlowLayoutPanelRight.Controls.OfType(Of DevExpress.XtraEditors.CheckEdit).Single().Checked = True
                                      ClickButton(tool.ButtonPanelNavigation, "Next")
                                      Assert.IsType(Of ProviderIncentiveStepProgramDetails)(tool.LoadedStep)
                                      ' Ticking the box stores the response "1" under the
                                      ' program's key.
                                      Assert.Equal("1", tool.DB.GetResponse(Common.Tools.ProviderIncentive, "Program_Medicaid_EHR", 1))
                                      ClickButton(tool.ButtonPanelNavigation, "Previous")
                                      ' The two Previous clicks go back from Program Details
                                      ' through Select Programs to Check Eligibility.
                                      ClickButton(tool.ButtonPanelNavigation, "Previous")
                                      ' Medicare only: the four Medicare programs.
                                      Assert.Equal({"Program_Medicare_EHR", "Program_Medicare_PQRS", "Program_Medicare_ERX", "Program_Primary_Care_Incentive"}, ProgramsFor(tool, "0", "1"))
                                      ' Neither: no programs, and Next goes on past Program Details to Other Programs.
                                      ClickButton(tool.ButtonPanelNavigation, "Previous")
                                      Assert.Empty(ProgramsFor(tool, "0", "0"))
                                      ' With no program offered, Next goes past Program Details.
                                      ClickButton(tool.ButtonPanelNavigation, "Next")
                                      Assert.IsType(Of ProviderIncentiveStepOtherPrograms)(tool.LoadedStep)
                                  End Sub)
    End Sub

    ' Answers Check Eligibility with the state and the two Yes/No values, presses Next and returns the keys of the
    ' program check boxes Select Programs shows.
    Private Function ProgramsFor(tool As ProviderIncentiveTool, medicaid As String, medicare As String) As List(Of String)
        Dim eligibility = Assert.IsType(Of ProviderIncentiveStepCheckEligibility)(tool.LoadedStep)
        ' "1" and "0" are the EditValues the Yes/No combos take.
        eligibility.cmbMedicaidProvider.EditValue = medicaid
        eligibility.cmbMedicareProvider.EditValue = medicare
        ' The first state in the combo's DataTable is enough, since only the two Yes/No answers
        ' are varied.
        eligibility.cmbState.EditValue = CType(eligibility.cmbState.Properties.DataSource, DataTable).Rows(0)("State")
        ClickButton(tool.ButtonPanelNavigation, "Next")
        Dim selectPrograms = Assert.IsType(Of ProviderIncentiveStepSelectPrograms)(tool.LoadedStep)
        ' Boxes from both panels are gathered, so the result does not depend on the panel each
        ' program is laid out in.
        Dim boxes = selectPrograms.FlowLayoutPanelLeft.Controls.Cast(Of Control).Concat(selectPrograms.FlowLayoutPanelRight.Controls.Cast(Of Control)).OfType(Of DevExpress.XtraEditors.CheckEdit).ToList()
        ' Keys are sorted into a fixed order so the assertions can compare sequences. An unlisted
        ' key gets -1 and sorts first.
        Return boxes.Select(Function(b) b.Tag.ToString()).OrderBy(Function(k) KeyOrder(k)).ToList()
    End Function

    Private Shared Function KeyOrder(key As String) As Integer
        ' Array.IndexOf gives each known key its position and -1 for any other key.
        Return Array.IndexOf({"Program_Medicaid_EHR", "Program_Medicare_EHR", "Program_Medicare_PQRS", "Program_Medicare_ERX", "Program_Primary_Care_Incentive"}, key)
    End Function

    ' ---- driving the tools as the user does ----

    Private Function OpenTool(Of T As ToolControl)(main As FormMain, tile As DevExpress.XtraEditors.TileItem) As T
        tile.PerformItemClick()
        ' The tool replaces the home screen at pnlTool.Controls(0), so the new tool is asserted
        ' there.
        Return Assert.IsType(Of T)(main.pnlTool.Controls(0))
    End Function

    Private Sub ClickButton(panel As Control, caption As String)
        ' Buttons are matched by caption, and Single throws if none or several match.
        panel.Controls.OfType(Of Button).Single(Function(b) b.Text = caption).PerformClick()
    End Sub

    Private Sub ClickSection(tool As ToolControl, title As String)
        ' Labels are matched on trimmed text anywhere under the section menu, and the first match
        ' is taken.
        Dim label = tool.ToolSectionMenuControl1.Controls.Cast(Of Control).SelectMany(Function(c) Descendants(c)).OfType(Of DevExpress.XtraEditors.LabelControl).First(Function(l) l.Text.Trim() = title)
        ' Control.OnClick is protected, so reflection raises the label's Click as a user's click
        ' would.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(label, {EventArgs.Empty})
    End Sub

    Private Function Descendants(c As Control) As IEnumerable(Of Control)
        ' The result is pre-order: each control comes before its children.
        Return {c}.Concat(c.Controls.Cast(Of Control).SelectMany(Function(x) Descendants(x)))
    End Function

    ''' <summary>
    ''' Runs action, which opens FormPRAddEditDeleteSurvey; each "password|confirmation" pair is typed in turn and Continue
    ''' pressed, then Cancel if the dialog is still open. Message boxes are answered OK; returns their "caption|text".
    ''' </summary>
    Private Function WithPasswords(action As Action, ParamArray attempts As String()) As List(Of String)
        ' These three variables are shared with the tick handler. busy blocks a new attempt while
        ' the last Continue click, and any message boxes it raised, are still running.
        Dim seen As New List(Of String), pending As New Queue(Of String)(attempts), busy As Boolean
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                           ' Forms that are hidden, non-modal or already given a
                                           ' DialogResult (and so closing) are skipped.
                                           If Not f.Visible OrElse Not f.Modal OrElse f.DialogResult <> DialogResult.None Then Continue For
                                           Dim dialog = TryCast(f, FormPRAddEditDeleteSurvey)
                                           If dialog Is Nothing Then
                                               ' Any other modal form is taken to be a message box.
                                               ' Its text comes from a private msgbox_text field
                                               ' when one exists, and is empty otherwise.
                                               seen.Add(f.Text & "|" & CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)?.GetValue(f)))
                                               ' Setting DialogResult closes the modal form and
                                               ' returns control to the code that showed it.
                                               f.DialogResult = DialogResult.OK
                                           ElseIf Not busy AndAlso Not Application.OpenForms.Cast(Of Form).Any(Function(o) o IsNot dialog AndAlso o.Modal AndAlso o.Visible) Then
                                               busy = True
                                               If pending.Count = 0 Then
                                                   ' With no pairs left, Cancel is pressed. busy stays
                                                   ' True, so nothing more is typed into the closing
                                                   ' dialog.
                                                   dialog.BeginInvoke(Sub() dialog.devButtonCancel.PerformClick())
                                               Else
                                                   Dim pair = pending.Dequeue().Split("|"c)
                                                   dialog.devTxtPassword1.Text = pair(0)
                                                   dialog.devTxtPassword2.Text = pair(1)
                                                   ' The click is posted so that it runs after this
                                                   ' tick returns. busy is cleared only after
                                                   ' PerformClick returns, which means after any
                                                   ' message box from Continue has been answered on a
                                                   ' later tick.
                                                   dialog.BeginInvoke(Sub()
                                                                          dialog.devButtonAdd.PerformClick()
                                                                          busy = False
                                                                      End Sub)
                                               End If
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            ' action blocks while the survey dialog is modal, and the timer's ticks drive the
            ' dialog until it closes.
            action()
        End Using
        Return seen
    End Function

End Class
