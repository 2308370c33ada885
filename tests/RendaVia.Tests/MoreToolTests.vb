' The content tools' further pages and the small home-screen jobs, opened as the user opens them.
<Collection("Program")>
Public Class MoreToolTests

    ''' <summary>
    ''' Walks the whole Provider Incentive tool with both programs ticked. It checks each program's
    ''' info text and link, the combined details, the saved completion flag, and the Previous/Next
    ''' path around Program Details.
    ''' </summary>
    <Fact>
    Public Sub TheTickedIncentiveProgramsShowTheirDetailsThenOtherProgramsCompletesTheTool()
        ' WithHome supplies the main form and its home screen. Clicking the tile replaces the
        ' control at index 0 of main.pnlTool with the opened tool, which is why each test reads
        ' the tool from there.
        WithHome(Sub(main, home)
                     home.TileItemProviderIncentive.PerformItemClick()
                     Dim tool = Assert.IsType(Of ProviderIncentiveTool)(main.pnlTool.Controls(0))
                     Press(tool.ButtonPanelNavigation, "Next")
                     Dim eligibility = Assert.IsType(Of ProviderIncentiveStepCheckEligibility)(tool.LoadedStep)
                     ' These eligibility answers are enough for Next to move on to Select
                     ' Programs. Alaska is used so that the Medicaid link below can be checked
                     ' against that state's stored address.
                     eligibility.cmbMedicaidProvider.EditValue = "1"
                     eligibility.cmbMedicareProvider.EditValue = "1"
                     eligibility.cmbState.EditValue = "Alaska"
                     Press(tool.ButtonPanelNavigation, "Next")
                     Dim programs = Assert.IsType(Of ProviderIncentiveStepSelectPrograms)(tool.LoadedStep)
                     ' Program icons and checkboxes are split over two flow panels. They are
                     ' joined into one list so that any of them can be found by name, whichever
                     ' column it sits in.
                     Dim boxes = programs.FlowLayoutPanelLeft.Controls.Cast(Of Control).Concat(programs.FlowLayoutPanelRight.Controls.Cast(Of Control)).ToList()
                     ' The Medicaid program's info icon shows its description and a link to the state's Medicaid page.
                     Invoke(boxes.Single(Function(c) c.Name = "devPic_Program_Medicaid_EHR"), "OnClick", EventArgs.Empty)
                     ' A single rich edit on the Select Programs page is shared. Whichever info
                     ' icon was clicked last sets its text, so the second click below replaces the
                     ' first program's text.
                     Dim info = programs.devRichEditControl
                     ' The description and the link text sit on separate lines, joined by a line
                     ' feed. TrimEnd drops only the trailing line break the control adds.
                     Assert.Equal("Provider incentive program selection info medicaid ehr" & vbLf & "Alaska State Medicaid Information", info.Text.TrimEnd())
                     Dim opened As String = Nothing
                     ' The handler records where the link points. Setting Handled stops the
                     ' control's own navigation, so no browser opens during the test.
                     AddHandler info.HyperlinkClick, Sub(s, e)
                                                         opened = e.Hyperlink.NavigateUri
                                                         e.Handled = True
                                                     End Sub
                     ClickLink(info, "Alaska State Medicaid Information")
                     Using db As New DB
                         ' The expected address is read from the same database call, so the test
                         ' does not repeat the URL itself.
                         Assert.Equal(db.GetMedicaidURL("Alaska"), opened)
                     End Using
                     Invoke(boxes.Single(Function(c) c.Name = "devPic_Program_Medicare_PQRS"), "OnClick", EventArgs.Empty)
                     Assert.Equal("Provider incentive program selection info medicare pqrs", info.Text.TrimEnd())

                     ' Each program's checkbox is named "devCheckBox_" plus the same key that
                     ' follows "devPic_" in its info icon's name.
                     For Each key In {"Program_Medicaid_EHR", "Program_Medicare_PQRS"}
                         CType(boxes.Single(Function(c) c.Name = "devCheckBox_" & key), DevExpress.XtraEditors.CheckEdit).Checked = True
                     Next
                     Press(tool.ButtonPanelNavigation, "Next")
                     Dim details = Assert.IsType(Of ProviderIncentiveStepProgramDetails)(tool.LoadedStep)
                     ' With two programs ticked, the details page shows one block per ticked
                     ' program, in the same order the keys were ticked.
                     Assert.Equal("Provider incentive program details medicaid ehr" & vbLf & "Provider incentive program details medicare pqrs", details.devRichEditControl.Text.Trim())
                     ' Each program's text ends its own line on the screen.
                     Assert.Equal({"Provider incentive program details medicaid ehr", "Provider incentive program details medicare pqrs"}, details.devRichEditControl.Lines.Take(2))
                     Assert.Equal("Provider incentive program details instruction", details.lblInstruction.Text)
                     Press(tool.ButtonPanelNavigation, "Next")
                     Dim others = Assert.IsType(Of ProviderIncentiveStepOtherPrograms)(tool.LoadedStep)
                     Assert.Equal("Provider incentive other programs", others.devRichEditControl.Text.Trim())
                     ' Reaching Other Programs is enough to store "1" under ToolCompleted; the
                     ' Tool Complete page is not needed for that.
                     Assert.Equal("1", tool.DB.GetResponse(Common.Tools.ProviderIncentive, "ToolCompleted"))
                     ' Because programs are ticked, Previous returns to Program Details rather
                     ' than skipping it. Two Nexts then pass Other Programs and land on Tool
                     ' Complete.
                     Press(tool.ButtonPanelNavigation, "Previous")
                     Assert.IsType(Of ProviderIncentiveStepProgramDetails)(tool.LoadedStep)
                     Press(tool.ButtonPanelNavigation, "Next")
                     Press(tool.ButtonPanelNavigation, "Next")
                     Assert.IsType(Of ProviderIncentiveStepToolComplete)(tool.LoadedStep)
                 End Sub)
    End Sub

    ''' <summary>
    ''' The section menu can open Other Programs directly, without passing Select Programs. Previous
    ''' from there still lands on Select Programs, because nothing is ticked.
    ''' </summary>
    <Fact>
    Public Sub PreviousOnOtherProgramsOpenedFromTheMenuGoesBackToSelectPrograms()
        WithHome(Sub(main, home)
                     home.TileItemProviderIncentive.PerformItemClick()
                     Dim tool = Assert.IsType(Of ProviderIncentiveTool)(main.pnlTool.Controls(0))
                     Press(tool.ButtonPanelNavigation, "Next")
                     Dim eligibility = Assert.IsType(Of ProviderIncentiveStepCheckEligibility)(tool.LoadedStep)
                     ' Medicaid "0" with Medicare "1" is a mix the eligibility page accepts.
                     ' Previous then returns to the introduction, so the section jump below starts
                     ' from there.
                     eligibility.cmbMedicaidProvider.EditValue = "0"
                     eligibility.cmbMedicareProvider.EditValue = "1"
                     eligibility.cmbState.EditValue = "Ohio"
                     Press(tool.ButtonPanelNavigation, "Previous")
                     ClickSection(tool, "Other Programs")
                     Assert.IsType(Of ProviderIncentiveStepOtherPrograms)(tool.LoadedStep)
                     Press(tool.ButtonPanelNavigation, "Previous")
                     Assert.IsType(Of ProviderIncentiveStepSelectPrograms)(tool.LoadedStep)
                 End Sub)
    End Sub

    ''' <summary>
    ''' Introduction links to later steps stay blocked until Check Eligibility is done. With no
    ''' program ticked, Program Details is skipped by Next and Previous but still opens, empty, from
    ''' the menu.
    ''' </summary>
    <Fact>
    Public Sub TheIntroductionsLinksWaitForEligibilityAndWithNoProgramTickedDetailsAreSkippedAndEmpty()
        WithHome(Sub(main, home)
                     home.TileItemProviderIncentive.PerformItemClick()
                     Dim tool = Assert.IsType(Of ProviderIncentiveTool)(main.pnlTool.Controls(0))
                     Dim intro = Assert.IsType(Of ProviderIncentiveStepIntroduction)(tool.LoadedStep).devRichEditControl
                     ' Answering presses OK on each message box the action raises and returns the
                     ' texts, each as "title|message". Here exactly one is expected, the block on
                     ' the fourth step's link.
                     Assert.Equal({"Provider Incentive Tool|Please complete Check Eligibility before moving to this section."},
                                  TestSupport.Answering(DialogResult.OK, Sub() ClickLink(intro, "Pistep4")))
                     ' The blocked link leaves the introduction loaded, while the first step's
                     ' link below is allowed.
                     Assert.IsType(Of ProviderIncentiveStepIntroduction)(tool.LoadedStep)
                     ClickLink(intro, "Pistep1")
                     Dim eligibility = Assert.IsType(Of ProviderIncentiveStepCheckEligibility)(tool.LoadedStep)
                     eligibility.cmbMedicaidProvider.EditValue = "0"
                     eligibility.cmbMedicareProvider.EditValue = "1"
                     eligibility.cmbState.EditValue = "Ohio"
                     Press(tool.ButtonPanelNavigation, "Next")
                     ' The first Next goes from eligibility to Select Programs. The second, with
                     ' nothing ticked, goes straight on to Other Programs.
                     Press(tool.ButtonPanelNavigation, "Next")
                     ' Nothing ticked: Next passes Program Details by, and Previous comes back the same way.
                     Assert.IsType(Of ProviderIncentiveStepOtherPrograms)(tool.LoadedStep)
                     Press(tool.ButtonPanelNavigation, "Previous")
                     Assert.IsType(Of ProviderIncentiveStepSelectPrograms)(tool.LoadedStep)
                     ClickSection(tool, "Program Details")
                     Dim details = Assert.IsType(Of ProviderIncentiveStepProgramDetails)(tool.LoadedStep)
                     ' Opened this way with no selection, the details text is empty and the
                     ' instruction switches to its no-selection wording.
                     Assert.Equal("", details.devRichEditControl.Text.Trim())
                     Assert.Equal("Provider incentive program details no selection instruction", details.lblInstruction.Text)
                 End Sub)
    End Sub

    ''' <summary>
    ''' Every primer page is visited by Next; each must show some text, and the Complete page's link
    ''' must switch to the Provider Incentive tool after its confirmation.
    ''' </summary>
    <Fact>
    Public Sub EveryPageOfTheChangeManagementPrimerShowsItsTextAndItsCompleteLinkOpensTheIncentiveTool()
        WithHome(Sub(main, home)
                     home.TileItemChangeManagementPrimer.PerformItemClick()
                     Dim tool = Assert.IsType(Of ChangeManagementPrimerTool)(main.pnlTool.Controls(0))
                     Dim pages = WalkToTheEnd(tool)
                     ' The count of distinct page types the walk recorded; a page type appearing
                     ' twice would instead fail inside WalkToTheEnd.
                     Assert.Equal(34, pages.Count)
                     ' Each value is the joined rich-edit text of one page, so a page with no
                     ' text, or with only blank text, fails here.
                     Assert.All(pages, Sub(p) Assert.NotEqual("", p.Value))
                     ' The overview pages show their .htm guide.
                     Assert.Equal("Paper to EHR Overview", pages("ChangeManagementPrimerStepPaperToEHR5"))
                     Assert.Equal("Patient Centered Overview", pages("ChangeManagementPrimerStepPatientCentered5"))
                     ' The link first asks for confirmation. Answering presses OK, so the tool
                     ' switches, and the single message must name the tool it opens.
                     Dim asked = TestSupport.Answering(DialogResult.OK, Sub() ClickLink(Assert.IsType(Of ChangeManagementPrimerStepComplete)(tool.LoadedStep).devRichEditControl, "Providerincentivetool"))
                     Assert.Contains("the Provider Incentive Tool.", Assert.Single(asked))
                     Assert.IsType(Of ProviderIncentiveTool)(main.pnlTool.Controls(0))
                 End Sub)
    End Sub

    ''' <summary>
    ''' The same walk as for the change management primer, over the continuous quality improvement
    ''' primer. Walking to the last page also stores the completion flag.
    ''' </summary>
    <Fact>
    Public Sub EveryPageOfTheCQIPrimerShowsItsTextAndItsCompleteLinkOpensTheRoadmaps()
        WithHome(Sub(main, home)
                     home.TileItemContinousQualityImprovementPrimer.PerformItemClick()
                     Dim tool = Assert.IsType(Of CQIPrimerTool)(main.pnlTool.Controls(0))
                     Dim pages = WalkToTheEnd(tool)
                     ' Fifteen distinct page types, counted the same way as in the change
                     ' management test above.
                     Assert.Equal(15, pages.Count)
                     Assert.All(pages, Sub(p) Assert.NotEqual("", p.Value))
                     Assert.Equal("Which Strategy Chart", pages("CQIPrimerStepWhichStrategy"))
                     Assert.Equal("1", tool.DB.GetResponse(Common.Tools.ContinuousQualityImprovementPrimer, "ToolCompleted"))
                     ' OK on the link's confirmation is what lets the Roadmap tool replace the
                     ' primer in the panel.
                     TestSupport.Answering(DialogResult.OK, Sub() ClickLink(Assert.IsType(Of CQIPrimerToolStepComplete)(tool.LoadedStep).devRichEditControl, "Roadmap"))
                     Assert.IsType(Of RoadMapTool)(main.pnlTool.Controls(0))
                 End Sub)
    End Sub

    ''' <summary>Presses Next until it is disabled; returns each page's type name and the text of its rich edits.</summary>
    Private Shared Function WalkToTheEnd(tool As ToolControl) As Dictionary(Of String, String)
        ' Keyed by the page's type name, so Add throws if Next ever loads a page type a second
        ' time.
        Dim pages As New Dictionary(Of String, String)
        Do
            ' All rich edits under the page, at any depth, are trimmed and joined with spaces.
            ' This way, a page made of several text boxes yields one string.
            pages.Add(tool.LoadedStep.GetType().Name, String.Join(" ", Descendants(tool.LoadedStep).OfType(Of DevExpress.XtraRichEdit.RichEditControl).Select(Function(r) r.Text.Trim())).Trim())
            ' The Next button is looked up again on every pass, found by its caption among the
            ' navigation buttons.
            Dim [next] = tool.ButtonPanelNavigation.Controls.OfType(Of Button).Single(Function(b) b.Text = "Next")
            ' The page is recorded before this check, so the last page, whose Next is disabled, is
            ' included in the result.
            If Not [next].Enabled Then Return pages
            [next].PerformClick()
        Loop
    End Function

    <Fact>
    Public Sub PrintPrimerPrintsThePrimersDocument()
        WithHome(Sub(main, home)
                     home.TileItemContinousQualityImprovementPrimer.PerformItemClick()
                     Dim tool = Assert.IsType(Of CQIPrimerTool)(main.pnlTool.Controls(0))
                     ' PrintedText returns the text of what the action printed, so the primer's
                     ' title must appear in the printed document.
                     Assert.Contains("Continuous Quality Improvement Primer", PrintedText(Sub() Press(tool.ButtonPanelMain, "Print Primer")))
                 End Sub)
    End Sub

    ''' <summary>
    ''' Practice Plans has six pages ending in Complete. Its link, once confirmed, opens Vendor
    ''' Selection.
    ''' </summary>
    <Fact>
    Public Sub ThePracticePlansPagesLeadToCompleteWhoseLinkOpensVendorSelection()
        WithHome(Sub(main, home)
                     home.TileItemPracticePlans.PerformItemClick()
                     Dim tool = Assert.IsType(Of PracticePlansTool)(main.pnlTool.Controls(0))
                     Dim pages = WalkToTheEnd(tool)
                     Assert.Equal({"Practice plan intro page", "Practice plan privacy security page", "Practice plan meaninful use page", "Practice plan health information exchange page", "Practice plan workflow redesign page", "Practice plan complete page"},
                                  pages.Values.Select(Function(t) t.Split(CChar(vbLf))(0).Trim()))
                     TestSupport.Answering(DialogResult.OK, Sub() ClickLink(Assert.IsType(Of PracticePlansStepComplete)(tool.LoadedStep).devRichEditControl, "Vendorselection"))
                     Assert.IsType(Of VendorSelectionTool)(main.pnlTool.Controls(0))
                 End Sub)
    End Sub

    <Fact>
    Public Sub TheTutorialsNavigationAndPageTypesPagesShowAndPrintTheirText()
        WithHome(Sub(main, home)
                     ' The tutorial opens in its own FormTutorial window, not in main.pnlTool, so
                     ' the form is found among the open forms and its tool among the form's
                     ' controls.
                     MouseClick(Descendants(home.devLinkWelcomeTutorial).OfType(Of LinkLabel).Single())
                     Dim tutorial = Application.OpenForms.OfType(Of FormTutorial).Single()
                     Dim tool = Descendants(tutorial).OfType(Of TutorialTool).Single()
                     Dim pages = WalkToTheEnd(tool)
                     Assert.Equal("Tutorial tools overview", pages("TutorialStepToolIntroduction"))
                     Assert.Equal("Tutorial page types", pages("TutorialStepPageTypes"))
                     ' From the last page, Previous must reload the Page Types step. Print is then
                     ' pressed there, not on the final page.
                     Press(tool.ButtonPanelNavigation, "Previous")
                     Assert.IsType(Of TutorialStepPageTypes)(tool.LoadedStep)
                     Assert.Contains("Tutorial page types", PrintedText(Sub() Press(tool.ButtonPanelMain, "Print")))
                     ' The tutorial window is closed so that it is not left open for later tests.
                     tutorial.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub TheHomeTilesShowTheEnteredData()
        ' Data is reset and written before FormMain starts, so the home tiles read these rows when
        ' they are first drawn.
        TestSupport.FreshDataFolders()
        Dim year = New FiscalYear(Today, New DB).StartYear
        Using db As New DB
            ' The startup tutorial setting is saved as "0" before the main form starts.
            db.SaveResponse(Common.Tools.WelcomeAndTutorial, "ShowTutorialAtStartUp", "0")
            ' Two staff surveys, which the readiness tile is expected to show as "2 surveys
            ' completed".
            db.InsertPracticeReadinessStaffSurvey("lake1")
            db.InsertPracticeReadinessStaffSurvey("lake2")
            db.AddGoalSetting(year)
            ' The first goal row of the year supplies the measure template that is then updated
            ' into one goal.
            Dim measure = CInt(db.GetGoalSettingData(year).Rows(0)("MeasureTemplateID"))
            db.FormSummary1UpdateGoalSettingActionPlan(80, True, measure, 1, year)
            db.SaveResponse(Common.Tools.VendorManagement, VendorManagementCommon.lookup_open_issue_count, "1")
            ' The go-live date as the implementation timeline's grid saves it.
            Using cmd = db.DBData.Connection.CreateCommand()
                cmd.CommandText = "Update EHRImplementationTimeline set PlannedStartDate = ? where TimelineID = 5"
                Dim p = cmd.CreateParameter()
                ' Ten days from today, which the project tile shows as the date and "(10 days to
                ' go)".
                p.Value = Today.AddDays(10)
                cmd.Parameters.Add(p)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim home = CType(main.pnlTool.Controls(0), Home_Screen)
                                      ' The first element of each tile is skipped; the remaining
                                      ' elements' texts are the data lines being checked.
                                      Dim lines = Function(tile As DevExpress.XtraEditors.TileItem) tile.Elements.Skip(1).Select(Function(e) e.Text).ToList()
                                      Assert.Equal({"2 surveys completed"}, lines(home.TileItemPracticeReadiness))
                                      Assert.Equal({"1 goal"}, lines(home.TileItemGoalSetting))
                                      ' The date follows a line break and uses the "MMM dd, yyyy"
                                      ' format, with the day count in brackets.
                                      Assert.Equal({"Planned go-live date is " & vbCrLf & Today.AddDays(10).ToString("MMM dd, yyyy") & " (10 days to go)"}, lines(home.TileItemProjectManagementPlan))
                                      Assert.Equal({"Tracking 1 open issue"}, lines(home.TileItemVendorManagement))
                                      ' Nothing is entered for continuous improvement, so its tile
                                      ' has no elements after the first.
                                      Assert.Empty(lines(home.TileItemContinuousImprovement))
                                  End Sub)
    End Sub

    <Fact>
    Public Sub TheUninstallLinkShowsHowToUninstall()
        WithHome(Sub(main, home)
                     Dim shown As String = Nothing
                     ' WhenShown runs the handler on the uninstall form once the link's click
                     ' opens it. The handler reads the text, then closes the form with its own
                     ' Close button.
                     WhenShown(Of FormUninstallInfo)(Sub(f)
                                                         shown = f.devRichEditControl.Text.Trim()
                                                         f.ButtonClose.PerformClick()
                                                     End Sub, Sub() MouseClick(Descendants(home.devLinkUninstall).OfType(Of LinkLabel).Single()))
                     Assert.Equal("Uninstall app", shown)
                 End Sub)
    End Sub

    <Fact>
    Public Sub JumpToPageOpensEachListedPageOfTheContentTools()
        WithHome(Sub(main, home)
                     For Each tile In {"TileItemChangeManagementPrimer", "TileItemContinousQualityImprovementPrimer", "TileItemPracticePlans"}
                         ' The home screen is read from the panel on each pass, since every pass
                         ' leaves its tool through the Home button.
                         CType(main.pnlTool.Controls(0), Home_Screen).TileControl.Groups.SelectMany(Function(g) g.Items).Single(Function(i) i.Name = tile).PerformItemClick()
                         Dim tool = CType(main.pnlTool.Controls(0), ToolControl)
                         Dim walked = WalkToTheEnd(tool).Keys.ToList()
                         Dim list = tool.DB.GetJumpToPageList(tool.ToolID)
                         ' One list row per page visited, so a page missing from the list, or an
                         ' extra entry, fails here.
                         Assert.Equal(walked.Count, list.Rows.Count)
                         For Each row As DataRow In list.Rows
                             JumpTo(tool, CStr(row("PageTitle")))
                             ' StepID counts from 1, while the walked list counts from 0. For
                             ' example, StepID 1 must open walked(0), the tool's first page.
                             Assert.Equal(walked(CInt(row("StepID")) - 1), tool.LoadedStep.GetType().Name)
                         Next
                         ' OK answers any message that leaving the tool raises, which returns the
                         ' panel to the home screen.
                         TestSupport.Answering(DialogResult.OK, Sub() Press(tool.ButtonPanelExit, "Home"))
                     Next
                 End Sub)
    End Sub

    <Fact>
    Public Sub APrimerPageMarkedFavoriteIsOpenedAgainFromTheFavoritesBar()
        WithHome(Sub(main, home)
                     home.TileItemChangeManagementPrimer.PerformItemClick()
                     Dim tool = Assert.IsType(Of ChangeManagementPrimerTool)(main.pnlTool.Controls(0))
                     ' Favorite marks the page that is loaded, so the jump must come first.
                     JumpTo(tool, "Rip and replace page 5")
                     Press(tool.ButtonPanelMain, "Favorite")
                     Press(tool.ButtonPanelExit, "Home")
                     ' The bar is taken before the link is clicked, and its list is read after the
                     ' click.
                     Dim bar = CType(main.pnlTool.Controls(0), Home_Screen).FavoritesBarControl1
                     ' The window as the user has it (the window manager maximises it); the home screen's paint fits the bar to it.
                     main.Size = Screen.PrimaryScreen.WorkingArea.Size
                     ' Refresh forces the paint that fits the favourites bar to the new size
                     ' before the link shows it.
                     main.Refresh()
                     MouseClick(Descendants(CType(main.pnlTool.Controls(0), Home_Screen).devLinkFavorites).OfType(Of LinkLabel).Single())
                     ' Exactly one favourite is expected, the page marked above.
                     Assert.Equal(1, bar.devListBoxFavorites.Items.Count)
                     Dim list = Descendants(bar.devListBoxFavorites).OfType(Of ListBox).First()
                     ' The click lands 5 pixels right of and below the first item's corner, inside
                     ' that item, so it selects the first favourite.
                     MouseClick(list, list.GetItemRectangle(0).Location + New Drawing.Size(5, 5))
                     tool = Assert.IsType(Of ChangeManagementPrimerTool)(main.pnlTool.Controls(0))
                     Assert.IsType(Of ChangeManagementPrimerStepRipReplace5)(tool.LoadedStep)
                     ' The reopened page must show its own overview text, not just load the right
                     ' page type.
                     Assert.Equal("Rip and Replace Overview", Descendants(CType(tool.LoadedStep, Control)).OfType(Of DevExpress.XtraRichEdit.RichEditControl).Single().Text.Trim())
                 End Sub)
    End Sub

    ' ---- driving the program as the user does ----

    ' Presses Jump and clicks the page title in the Jump to Page dialog.
    Private Shared Sub JumpTo(tool As ToolControl, pageTitle As String)
        ' The handler runs on the Jump to Page dialog opened by the Jump button passed as the
        ' second action.
        WhenShown(Of FormJumpToPage)(Sub(f)
                                         Dim grid = Descendants(f).OfType(Of DataGridView).Single()
                                         ' The first cell in any column whose value equals the
                                         ' title. Calling Equals on the title also copes with
                                         ' empty cells.
                                         Dim cell = grid.Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell)).First(Function(c) pageTitle.Equals(c.Value))
                                         grid.CurrentCell = cell
                                         ' The grid's protected content-click method is called
                                         ' through reflection, as a click on a link cell's text
                                         ' would call it.
                                         GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, {New DataGridViewCellEventArgs(cell.ColumnIndex, cell.RowIndex)})
                                     End Sub, Sub() Press(tool.ButtonPanelMain, "Jump"))
    End Sub

End Class
