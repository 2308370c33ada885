Imports RendaVia.Common
Imports RendaVia.ToolSectionMenuControl
Imports RendaVia.ToolStepControl

Partial Public Class ContinuousImprovementTool

#Region " Global/Public Variables "
    Private Enum Sections
        Introduction
        PracticeProfile
        IncomeStatement
        GoalSetting
        TrackPerformance
        Summary
        ActionPlan
        ToolComplete
    End Enum

    ' Where are we
    Private Enum Steps
        ''' <summary>
        ''' None is 0 and acts as the "nothing to load" marker in the navigation methods. Later
        ''' members count up in declaration order, so ToolIntroduction is 1, and an integer passed
        ''' as InitialStep maps onto these names; for example, 5 selects CommonStaff.
        ''' </summary>
        None
        ToolIntroduction
        PracticeProfileIntroduction
        CommonContactInformation
        CommonOperational
        CommonStaff
        CommonPatients
        CommonDiseaseConditions
        CommonPayer
        CommonPriority
        PracticeProfileComplete
        IncomeStatementIntroduction
        IncomeStatementDataEntry
        IncomeStatementComplete
        GoalSettingIntroduction
        GoalSettingDataEntry
        GoalSettingComplete
        TrackPerformanceIntroduction
        TrackPerformanceDataEntry
        TrackPerformanceComplete
        ActionPlanIntroduction
        ''' <summary>
        ''' The action plan steps are declared before ResultsIntroduction, which is the same order
        ''' GotoNextStep walks: the action plan is visited before the ROI summary.
        ''' </summary>
        ResultsActionPlan
        ResultsActionPlanComplete
        ResultsIntroduction
        ResultsSummary
        ResultsSummary1
        ToolComplete
    End Enum

    ' Section Names
    Private sectionTitleIntroduction As String = "Introduction"
    Private sectionTitlePracticeProfile As String = "Practice Profile Review"
    ''' <summary>
    ''' A doubled ampersand makes Windows Forms text show one literal "&amp;" instead of treating it
    ''' as a mnemonic marker. GotoSection compares the trimmed text of the clicked section against
    ''' this exact string.
    ''' </summary>
    Private sectionTitleRevenueAndExpenses As String = "Revenue && Expenses"
    Private sectionTitleGoalSetting As String = "Goal Setting Review"
    Private sectionTitleTrackPerformance As String = "Track Performance"
    Private sectionTitleActionPlan As String = "Action Plan"
    Private sectionTitleSummary As String = "ROI Summary"
    Private sectionTitleComplete As String = "Complete"
    Private SectionNames() As String = {sectionTitleIntroduction, _
                                        sectionTitlePracticeProfile, _
                                        sectionTitleRevenueAndExpenses, _
                                        sectionTitleGoalSetting, _
                                        sectionTitleTrackPerformance, _
                                        sectionTitleSummary, _
                                        sectionTitleActionPlan, _
                                        sectionTitleComplete}
    ''' <summary>
    ''' Filled once in the Load handler in menu order, with Action Plan before ROI Summary. LoadStep
    ''' looks titles up here with Find, so the list must be populated before the first LoadStep
    ''' call.
    ''' </summary>
    Private sectionList As List(Of Section) = New List(Of Section)

#End Region

#Region " Steps "
    ' --- Steps ---
    Private stepToolIntroduction As ContinuousImprovementStepToolIntroduction

    ' - Practice Profile - 
    Private WithEvents stepPracticeProfileIntroduction As ContinuousImprovementStepPracticeProfileIntroduction
    ''' <summary>
    ''' Each step field holds the control most recently built by LoadStep for that step.
    ''' GotoNextStep, GotoPreviousStep, PrintGrid and ExportGrid call SaveData, Print or Export on a
    ''' field only while CurrentStep names that step, so the field they touch is the page on screen.
    ''' </summary>
    Private stepCommonContactInformation As CommonStepContactInformation
    Private stepCommonOperational As CommonStepOperational
    Private stepCommonStaff As CommonStepStaffMix
    Private stepCommonPatients As CommonStepPatients
    Private stepCommonDiseaseConditions As CommonStepDiseasesAndConditions
    Private stepCommonPayer As CommonStepPayerMix
    Private stepCommonPriority As CommonStepPriority
    Private stepCommonFinancial As CommonStepFinancial
    Private stepPracticeProfileComplete As ContinuousImprovementStepPracticeProfileComplete

    ' - Revenue & Expenses -
    Private WithEvents stepIncomeStatementIntroduction As ContinuousImprovementStepIncomeStatementIntroduction
    Private stepIncomeStatementEntry As ContinuousImprovementStepIncomeStatementEntry
    Private stepIncomeStatementComplete As ContinuousImprovementStepIncomeStatementComplete

    ' - Goal Setting -
    Private WithEvents stepGoalSettingIntroduction As ContinuousImprovementStepGoalSettingIntroduction
    Private stepGoalSettingEntry As CommonStepGoalSettingEntry
    Private stepGoalSettingComplete As ContinuousImprovementStepGoalSettingComplete

    'Track Performance
    Private WithEvents stepTrackPerformanceIntroduction As ContinuousImprovementStepTrackPerformanceIntroduction
    Private stepTrackPerformanceEntry As ContinuousImprovementStepTrackPerformanceEntry
    Private stepTrackPerformanceComplete As ContinuousImprovementStepTrackPerformanceComplete

    ' - Results Summary -
    Private WithEvents stepResultsIntroduction As ContinuousImprovementStepResultsIntroduction
    ''' <summary>
    ''' Because this field is WithEvents, the Handles clause on gonextpage follows whatever instance
    ''' LoadStep assigns. Each reassignment detaches Link_Click from the old control and attaches it
    ''' to the new one.
    ''' </summary>
    Private WithEvents stepResultsSummary As ContinuousImprovementStepResultsSummary
    Private stepResultsSummary1 As ContinuousImprovementStepResultsSummary1

    ' - Action Plan -
    Private WithEvents stepActionPlanIntroduction As ContinuousImprovementStepResultsActionPlanIntroduction
    Private stepResultsActionPlan As ContinuousImprovementStepResultsActionPlan
    Private stepResultsActionPlanComplate As ContinuousImprovementResultsActionPlanComplete

    ' - Tool Complete -
    Private WithEvents stepToolComplete As ContinuousImprovementStepToolComplete
#End Region

#Region " New "

    ' Sub New with Testing parameter
    Public Sub New(ByVal db As DB, Optional ByVal InitialStep As Integer = 0)

        ' InitialStep goes to the base class, and the Load handler reads it back to choose the
        ' first step to show.
        MyBase.New(db, InitialStep)
        ' This call is required by the Windows Form Designer
        InitializeComponent()

    End Sub
#End Region

#Region "Setup"
    ''' <summary>
    ''' On load, the control sets the tool identity, builds the section menu, shows the first step,
    ''' then sizes the panels and hooks the keyboard shortcuts. Sections must be added before any
    ''' LoadStep call, because LoadStep resolves section titles through sectionList.
    ''' </summary>
    Private Sub ProviderIncentiveTool_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.ToolID = Tools.ContinuousImprovement
        Me.AutoGenerateHeadingAndSubheading = True

        ' FindForm must return the hosting form at this point; the control has to be placed on a
        ' form before Load fires, or setting Text here fails.
        FindForm.Text = "Practice Transformation Toolkit - Continuous Improvement Tool"

        'Draw the sections 
        sectionList.Add(New Section(sectionTitleIntroduction, My.Resources.section_signpost3))
        ' If Load ran more than once, these sections would be appended again. Find returns the
        ' first match, so title lookups in LoadStep would still succeed.
        sectionList.Add(New Section(sectionTitlePracticeProfile, My.Resources.section_conference3))
        sectionList.Add(New Section(sectionTitleRevenueAndExpenses, My.Resources.section_calculator2))
        sectionList.Add(New Section(sectionTitleGoalSetting, My.Resources.section_combochart2))
        sectionList.Add(New Section(sectionTitleTrackPerformance, My.Resources.section_manincircle2))
        ' Action Plan is added before ROI Summary, the same order in which GotoNextStep visits the
        ' two sections.
        sectionList.Add(New Section(sectionTitleActionPlan, My.Resources.section_lightbulb2))
        sectionList.Add(New Section(sectionTitleSummary, My.Resources.section_dashboard2))
        sectionList.Add(New Section(sectionTitleComplete, My.Resources.section_throphy2))

        'Draw the sections to the toolsectionmenucontrol
        DrawSections(sectionList)

        'Just started the tool
        CurrentStep = Steps.ToolIntroduction

        'Set the current step
        If InitialStep = 0 Then
            'No initial step, start at the current step
            LoadStep(CurrentStep)
        Else
            'Load the initial step that was passed into this constructor
            LoadStep(InitialStep)
        End If

        'Setting the tool section width
        Me.ToolSectionMenuWidth = 250

        DisplayPanelsAccordingToFormSize()

        ' Disable form-level short cut keys for tool specific ones
        AddHandler FormMain.AltNPressed, AddressOf GotoNextStepShortCutKeyPressed
        AddHandler FormMain.AltPPressed, AddressOf GotoPreviousStepShortCutKeyPressed
        AddHandler FormMain.AltTPressed, AddressOf PrintShortCutKeyPressed
        AddHandler FormMain.AltEPressed, AddressOf ExportShortCutKeyPressed
        Focus()

    End Sub

    Private Sub ContinuousImprovementTool_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        'disable the keyboard events
        RemoveHandler FormMain.AltNPressed, AddressOf GotoNextStepShortCutKeyPressed
        RemoveHandler FormMain.AltPPressed, AddressOf GotoPreviousStepShortCutKeyPressed
        RemoveHandler FormMain.AltTPressed, AddressOf PrintShortCutKeyPressed
        RemoveHandler FormMain.AltEPressed, AddressOf ExportShortCutKeyPressed
    End Sub

    ''' <summary>
    ''' Each shortcut acts only when the matching button is enabled. Alt+P on the introduction,
    ''' where LoadStep disables Previous, does nothing, and so does Alt+N on the final page.
    ''' </summary>
    Private Sub GotoNextStepShortCutKeyPressed()
        If NextButton.Enabled Then
            GotoNextStep()
        End If
    End Sub

    Private Sub GotoPreviousStepShortCutKeyPressed()
        If PreviousButton.Enabled Then
            GotoPreviousStep()
        End If
    End Sub

    ''' <summary>
    ''' The print and export shortcuts test Enabled, not Visible. LoadStep only toggles Visible, but
    ''' PrintGrid and ExportGrid ignore steps without a grid through their Case Else branches.
    ''' </summary>
    Private Sub PrintShortCutKeyPressed()
        If PrintButton.Enabled Then
            PrintGrid()
        End If
    End Sub

    Private Sub ExportShortCutKeyPressed()
        If ExportButton.Enabled Then
            ExportGrid()
        End If
    End Sub

#End Region

#Region "  Goto "
    'Go to the next step
    Private Sub GotoNextStep() Handles MyBase.NextButtonClicked

        'Show loading message
        ShowLoadingMessage(True)

        ' loadStep starts at None. When no case assigns it (ToolComplete, or a CurrentStep outside
        ' the enum), nothing is loaded and the user stays on the current page.
        Dim loadStep As Steps = Steps.None

        'which step are we currently on?
        Select Case CurrentStep
            Case Steps.ToolIntroduction

                ' Introduction and completion pages are never saved here; their case only chooses
                ' the next step.
                loadStep = Steps.PracticeProfileIntroduction

            Case Steps.PracticeProfileIntroduction

                loadStep = Steps.CommonContactInformation
            Case Steps.CommonContactInformation
                ' On the practice-profile data pages, invalid data ends the method here. Nothing
                ' is saved, no step is loaded and CurrentStep is unchanged. Saving happens only
                ' after validation passes.
                If Not stepCommonContactInformation.ValidateData() Then ShowLoadingMessage(False) : Exit Sub
                stepCommonContactInformation.SaveData()

                loadStep = Steps.CommonOperational

            Case Steps.CommonOperational
                If Not stepCommonOperational.ValidateData() Then ShowLoadingMessage(False) : Exit Sub
                stepCommonOperational.SaveData()

                loadStep = Steps.CommonStaff
            Case Steps.CommonStaff
                If Not stepCommonStaff.ValidateData() Then ShowLoadingMessage(False) : Exit Sub
                stepCommonStaff.SaveData()

                loadStep = Steps.CommonPatients
            Case Steps.CommonPatients
                If Not stepCommonPatients.ValidateData() Then ShowLoadingMessage(False) : Exit Sub
                stepCommonPatients.SaveData()

                loadStep = Steps.CommonDiseaseConditions
            Case Steps.CommonDiseaseConditions
                If Not stepCommonDiseaseConditions.ValidateData() Then ShowLoadingMessage(False) : Exit Sub
                stepCommonDiseaseConditions.SaveData()

                loadStep = Steps.CommonPayer

            Case Steps.CommonPayer
                If Not stepCommonPayer.ValidateData() Then ShowLoadingMessage(False) : Exit Sub
                stepCommonPayer.SaveData()

                loadStep = Steps.CommonPriority
            Case Steps.CommonPriority
                If Not stepCommonPriority.ValidateData() Then ShowLoadingMessage(False) : Exit Sub
                stepCommonPriority.SaveData()

                loadStep = Steps.PracticeProfileComplete

                'Revenue & Expenses
            Case Steps.PracticeProfileComplete
                ' Each section's completion page leads to the next section's introduction, e.g.
                ' PracticeProfileComplete to IncomeStatementIntroduction.
                loadStep = Steps.IncomeStatementIntroduction

            Case Steps.IncomeStatementIntroduction
                loadStep = Steps.IncomeStatementDataEntry

            Case Steps.IncomeStatementDataEntry
                ' From here on, the data-entry pages (income statement, goal setting, tracking,
                ' action plan and both results pages) save without any ValidateData check before
                ' advancing.
                stepIncomeStatementEntry.SaveData()
                loadStep = Steps.IncomeStatementComplete

            Case Steps.IncomeStatementComplete
                loadStep = Steps.GoalSettingIntroduction

            Case Steps.GoalSettingIntroduction
                loadStep = Steps.GoalSettingDataEntry

            Case Steps.GoalSettingDataEntry
                stepGoalSettingEntry.SaveData()
                loadStep = Steps.GoalSettingComplete

            Case Steps.GoalSettingComplete
                loadStep = Steps.TrackPerformanceIntroduction

            Case Steps.TrackPerformanceIntroduction
                loadStep = Steps.TrackPerformanceDataEntry

            Case Steps.TrackPerformanceDataEntry
                stepTrackPerformanceEntry.SaveData()
                loadStep = Steps.TrackPerformanceComplete

            Case Steps.TrackPerformanceComplete
                loadStep = Steps.ActionPlanIntroduction

            ' The action plan section follows Track Performance, and its completion page leads
            ' into the ROI summary introduction at ResultsIntroduction.
            Case Steps.ActionPlanIntroduction
                loadStep = Steps.ResultsActionPlan

            Case Steps.ResultsActionPlan
                stepResultsActionPlan.SaveData()
                loadStep = Steps.ResultsActionPlanComplete

            Case Steps.ResultsActionPlanComplete
                loadStep = Steps.ResultsIntroduction

            Case Steps.ResultsIntroduction
                loadStep = Steps.ResultsSummary

            Case Steps.ResultsSummary
                stepResultsSummary.SaveData()

                ' ResultsSummary is saved and the next page becomes ResultsSummary1. tabpos is not
                ' changed on this path, so the detail page opens on whatever tab was last chosen,
                ' or 0 if none was.
                loadStep = Steps.ResultsSummary1
            Case Steps.ResultsSummary1
                stepResultsSummary1.SaveData()
                loadStep = Steps.ToolComplete

            ' ToolComplete leaves loadStep as None, so Next on the last page loads nothing;
            ' LoadStep also disables the Next button there.
            Case Steps.ToolComplete
                'end of the tool
        End Select

        'Load the next step
        If loadStep <> Steps.None Then
            Me.LoadStep(loadStep)
        End If

        ShowLoadingMessage(False)

    End Sub

    ' Go to the previous step
    Private Sub GotoPreviousStep() Handles MyBase.PreviousButtonClicked
        'Show loading message
        ShowLoadingMessage(True)
        Dim loadStep As Steps = Steps.None
        Select Case CurrentStep
            Case Steps.ToolIntroduction
                ' Mapping to None means Previous on the first page loads nothing, consistent with
                ' LoadStep disabling the Previous button on that step.
                loadStep = Steps.None
            Case Steps.PracticeProfileIntroduction
                loadStep = Steps.ToolIntroduction
            Case Steps.CommonContactInformation
                ' Moving backward saves the current page without validating it. CommonStaff below
                ' is the one exception.
                stepCommonContactInformation.SaveData()
                loadStep = Steps.PracticeProfileIntroduction
            Case Steps.CommonOperational
                stepCommonOperational.SaveData()
                loadStep = Steps.CommonContactInformation
            Case Steps.CommonStaff
                ' CommonStaff validates before moving backward too, so invalid staff data blocks
                ' leaving that page in either direction.
                If Not stepCommonStaff.ValidateData() Then ShowLoadingMessage(False) : Exit Sub
                stepCommonStaff.SaveData()
                loadStep = Steps.CommonOperational
            Case Steps.CommonPatients
                stepCommonPatients.SaveData()
                loadStep = Steps.CommonStaff
            Case Steps.CommonDiseaseConditions
                stepCommonDiseaseConditions.SaveData()
                loadStep = Steps.CommonPatients
            Case Steps.CommonPayer
                stepCommonPayer.SaveData()
                loadStep = Steps.CommonDiseaseConditions
            Case Steps.CommonPriority
                stepCommonPriority.SaveData()
                loadStep = Steps.CommonPayer
            Case Steps.PracticeProfileComplete
                ' Back from a completion page goes to the last data page of its section, not to
                ' the section introduction; PracticeProfileComplete returns to CommonPriority.
                loadStep = Steps.CommonPriority
                'Revenue and expenses
            Case Steps.IncomeStatementIntroduction
                ' Each section introduction steps back to the previous section's completion page,
                ' so Previous retraces the Next path exactly in reverse.
                loadStep = Steps.PracticeProfileComplete
            Case Steps.IncomeStatementDataEntry
                stepIncomeStatementEntry.SaveData()
                loadStep = Steps.IncomeStatementIntroduction

            Case Steps.IncomeStatementComplete
                loadStep = Steps.IncomeStatementDataEntry
                'Goal Setting
            Case Steps.GoalSettingIntroduction
                loadStep = Steps.IncomeStatementComplete
            Case Steps.GoalSettingDataEntry
                stepGoalSettingEntry.SaveData()
                loadStep = Steps.GoalSettingIntroduction

            Case Steps.GoalSettingComplete
                loadStep = Steps.GoalSettingDataEntry

                'Track Performance
            Case Steps.TrackPerformanceIntroduction
                loadStep = Steps.GoalSettingComplete
            Case Steps.TrackPerformanceDataEntry
                stepTrackPerformanceEntry.SaveData()
                loadStep = Steps.TrackPerformanceIntroduction

            Case Steps.TrackPerformanceComplete
                loadStep = Steps.TrackPerformanceDataEntry
            Case Steps.ActionPlanIntroduction
                loadStep = Steps.TrackPerformanceComplete

            Case Steps.ResultsActionPlan
                stepResultsActionPlan.SaveData()
                loadStep = Steps.ActionPlanIntroduction
            Case Steps.ResultsActionPlanComplete
                loadStep = Steps.ResultsActionPlan

            Case Steps.ResultsIntroduction
                ' ResultsIntroduction steps back to the action plan's completion page, mirroring
                ' the forward order where the action plan precedes the ROI summary.
                loadStep = Steps.ResultsActionPlanComplete

            Case Steps.ResultsSummary
                stepResultsSummary.SaveData()
                loadStep = Steps.ResultsIntroduction

            Case Steps.ResultsSummary1
                stepResultsSummary1.SaveData()
                loadStep = Steps.ResultsSummary

            Case Steps.ToolComplete
                loadStep = Steps.ResultsSummary1
        End Select

        'Load the next step
        If loadStep <> Steps.None Then
            Me.LoadStep(loadStep)
        End If
        ShowLoadingMessage(False)
    End Sub

    ''' <summary>
    ''' Saves the current page without validation, then maps the clicked menu entry to its section's
    ''' first page; Complete maps to ToolComplete. Text that matches no title after Trim loads
    ''' nothing, though the save has already run.
    ''' </summary>
    Private Sub GotoSection(ByVal sender As Object, ByVal e As NavigateSectionEventArgs) Handles ToolSectionMenuControl1.NavigateSectionRequest
        SaveStep()
        If saveStepFailed Then Exit Sub
        Select Case Trim(e.RequestedSection.Text)
            Case sectionTitleIntroduction
                LoadStep(Steps.ToolIntroduction)
            Case sectionTitlePracticeProfile
                LoadStep(Steps.PracticeProfileIntroduction)
            Case sectionTitleRevenueAndExpenses
                LoadStep(Steps.IncomeStatementIntroduction)
            Case sectionTitleGoalSetting
                LoadStep(Steps.GoalSettingIntroduction)
            Case sectionTitleTrackPerformance
                LoadStep(Steps.TrackPerformanceIntroduction)
            Case sectionTitleActionPlan
                LoadStep(Steps.ActionPlanIntroduction)
            Case sectionTitleSummary
                LoadStep(Steps.ResultsIntroduction)
            Case sectionTitleComplete
                LoadStep(Steps.ToolComplete)
        End Select
    End Sub

    ''' <summary>
    ''' Only the income statement entry step has a Chart method called from here; every other step
    ''' returns without action.
    ''' </summary>
    Private Sub Chart() Handles MyBase.ChartButtonClicked
        Select Case CurrentStep
            Case Steps.IncomeStatementDataEntry
                stepIncomeStatementEntry.Chart()
            Case Else
                Return
        End Select
    End Sub

    ''' <summary>
    ''' Dispatches on CurrentStep to the grid on the live step control. The cases match exactly the
    ''' steps where LoadStep makes the Print button visible: staff mix, income statement, goal
    ''' setting, performance tracking and the action plan.
    ''' </summary>
    Private Sub PrintGrid() Handles MyBase.PrintButtonClicked
        Select Case CurrentStep
            Case Steps.IncomeStatementDataEntry
                stepIncomeStatementEntry.Print()
            Case Steps.GoalSettingDataEntry
                stepGoalSettingEntry.Print()
            Case Steps.TrackPerformanceDataEntry
                stepTrackPerformanceEntry.Print()
            Case Steps.ResultsActionPlan
                stepResultsActionPlan.Print()
            Case Steps.CommonStaff
                stepCommonStaff.Print()
            Case Else
                Return
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same step set as PrintGrid, matching where LoadStep makes the Export button
    ''' visible.
    ''' </summary>
    Private Sub ExportGrid() Handles MyBase.ExportButtonClicked
        Select Case CurrentStep
            Case Steps.IncomeStatementDataEntry
                stepIncomeStatementEntry.Export()
            Case Steps.GoalSettingDataEntry
                stepGoalSettingEntry.Export()
            Case Steps.TrackPerformanceDataEntry
                stepTrackPerformanceEntry.Export()
            Case Steps.ResultsActionPlan
                stepResultsActionPlan.Export()
            Case Steps.CommonStaff
                stepCommonStaff.Export()
            Case Else
                Return
        End Select
    End Sub

    ''' <summary>
    ''' Saves whatever control the base currently has loaded, regardless of CurrentStep, and only if
    ''' that control derives from ToolStepControl. Any exception from SaveData is caught and shown
    ''' as a message. A failed save sets saveStepFailed, and callers then stay on the current step.
    ''' </summary>
    Private Sub SaveStep()
        saveStepFailed = False
        Try
            If TypeOf Me.LoadedStep Is ToolStepControl Then
                'Save data on this step before navigating to another step
                DirectCast(Me.LoadedStep, ToolStepControl).SaveData()
            End If
        Catch ex As Exception
            saveStepFailed = True
            ShowMessage(Tools.SharedNotToolSpecific, "Could not save data on this page.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Handles the jump-to-page request: saves the current page, then passes e.PageID to LoadStep
    ''' as a Steps value. PageID follows the Steps numbering, so 3 opens CommonContactInformation.
    ''' </summary>
    Private Sub GotoPage(ByVal sender As Object, ByVal e As FormJumpToPage.JumpToPageEventArgs) Handles _formJumpToPage.JumpToPageRequested
        Me.SaveStep()
        If saveStepFailed Then Exit Sub
        Me.LoadStep(e.PageID)
    End Sub

    ''' <summary>
    ''' Tab index chosen on the results summary page. It starts at 0 and persists between loads, so
    ''' any later visit to ResultsSummary1 (by Next, link or jump) reopens the last chosen tab. It
    ''' must be a valid index into devTabControl.TabPages, or the TabPages(tabpos) lookup in
    ''' LoadStep fails.
    ''' </summary>
    Dim tabpos As Integer = 0
    Private saveStepFailed As Boolean = False
    ''' <summary>
    ''' The summary page raises Link_Click with a tab index. Storing it before LoadStep lets the
    ''' detail page open on that tab.
    ''' </summary>
    Private Sub gonextpage(ByVal sender As Object, ByVal e As Integer) Handles stepResultsSummary.Link_Click
        tabpos = e
        LoadStep(Steps.ResultsSummary1)
    End Sub

    'Going to a another page from a text link click
    Private Sub GotoPageFromTextLinkRequest(ByVal sender As Object, ByVal e As DevExpress.XtraRichEdit.HyperlinkClickEventArgs) Handles stepPracticeProfileIntroduction.LinkClick, stepIncomeStatementIntroduction.LinkClick, stepGoalSettingIntroduction.LinkClick, stepTrackPerformanceIntroduction.LinkClick, stepResultsIntroduction.LinkClick, stepActionPlanIntroduction.LinkClick, stepToolComplete.LinkClick
        ' Drops the first seven characters of the URI text and upper-cases the rest, so targets
        ' match regardless of case. For example, a URI whose text after those seven characters is
        ' "payer" becomes "PAYER" and opens CommonPayer. Link URIs need at least seven characters
        ' for Substring to succeed.
        Dim linkLocation As String = e.Hyperlink.NavigateUri.ToString().Substring(7).ToUpper()
        If linkLocation = "RESULTSSUMMARY" Then
            ' Every recognised target sets e.Handled to mark the click as processed here. An
            ' unrecognised target leaves Handled unset and loads nothing.
            e.Handled = True
            Me.LoadStep(Steps.ResultsSummary)
        ElseIf linkLocation = "RESULTSDETAIL" Then
            e.Handled = True
            Me.LoadStep(Steps.ResultsSummary1)
        ElseIf linkLocation = "CONTACTINFORMATION" Then
            e.Handled = True
            Me.LoadStep(Steps.CommonContactInformation)
        ElseIf linkLocation = "OPERATIONAL" Then
            e.Handled = True
            Me.LoadStep(Steps.CommonOperational)
        ElseIf linkLocation = "STAFFING" Then
            e.Handled = True
            Me.LoadStep(Steps.CommonStaff)
        ElseIf linkLocation = "PATIENT" Then
            e.Handled = True
            Me.LoadStep(Steps.CommonPatients)
        ElseIf linkLocation = "DISEASESCONDITIONS" Then
            e.Handled = True
            Me.LoadStep(Steps.CommonDiseaseConditions)
        ElseIf linkLocation = "PAYER" Then
            e.Handled = True
            Me.LoadStep(Steps.CommonPayer)
        ElseIf linkLocation = "PRIORITIES" Then
            e.Handled = True
            Me.LoadStep(Steps.CommonPriority)
        ElseIf linkLocation = "REVENUE" Then
            e.Handled = True
            ' REVENUE and EXPENSES both open the same IncomeStatementDataEntry step.
            Me.LoadStep(Steps.IncomeStatementDataEntry)
        ElseIf linkLocation = "EXPENSES" Then
            e.Handled = True
            Me.LoadStep(Steps.IncomeStatementDataEntry)
        ElseIf linkLocation = "GOALSETTING" Then
            e.Handled = True
            Me.LoadStep(Steps.GoalSettingDataEntry)

        ElseIf linkLocation = "TRACKPERFORMANCE" Then
            e.Handled = True
            Me.LoadStep(Steps.TrackPerformanceDataEntry)
        ElseIf linkLocation = "ACTIONPLAN" Then
            e.Handled = True
            Me.LoadStep(Steps.ResultsActionPlan)
        ElseIf linkLocation = "CQIPRIMER" Then
            ' CQIPRIMER does not navigate within this tool. It asks for confirmation using a
            ' format string filled with this tool's name and the primer tool's name, and only on
            ' OK raises a launch request for the primer; Cancel does nothing.
            e.Handled = True
            Dim result As DialogResult = ShowMessage(Tools.ContinuousImprovement, String.Format(RendaVia.Common.GetLaunchToolConfirmationDialogText(False), RendaVia.Common.GetToolName(RendaVia.Common.Tools.ContinuousImprovement), RendaVia.Common.GetToolName(RendaVia.Common.Tools.ContinuousQualityImprovementPrimer)), MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            If result = Windows.Forms.DialogResult.OK Then
                RaiseLaunchToolRequestEvent(Me, New LaunchToolRequestEventArgs(RendaVia.Common.Tools.ContinuousQualityImprovementPrimer))
            End If
        End If
    End Sub
    ' Called to load a specific step
    Private Sub LoadStep(ByVal stepToLoad As Steps)

        ' Enable buttons (we may disable them below)
        PreviousButton.Enabled = True
        ' Every load starts with both navigation buttons enabled and print, export and chart
        ' hidden. The cases below then disable or show only what applies, so no button state
        ' carries over from the previous step.
        NextButton.Enabled = True

        ' Remove the buttons from printing and exporting and charting if the current step isn't one that can handle that
        PrintButton.Visible = False
        ExportButton.Visible = False
        ChartButton.Visible = False

        ' which step are we supposed to load right now?
        Select Case stepToLoad
            Case Steps.ToolIntroduction

                ' No previous button on this step
                Me.PreviousButton.Enabled = False
                ' The second number in HighlightSection grows across the whole wizard, from 4 here
                ' to 100 at ToolComplete. The third restarts in each section and reaches 100 on
                ' that section's last page. Find returns Nothing when no title matches, and
                ' reading Title would then throw, so every lookup depends on the titles added in
                ' the Load handler.
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleIntroduction).Title, 4, 0)
                ' Each visit constructs a fresh control and overwrites the field, so the field
                ' always refers to the page currently shown.
                stepToolIntroduction = New ContinuousImprovementStepToolIntroduction(Me)
                MyBase.LoadStep(stepToolIntroduction)

            Case Steps.PracticeProfileIntroduction

                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitlePracticeProfile).Title, 8, 12)
                stepPracticeProfileIntroduction = New ContinuousImprovementStepPracticeProfileIntroduction(Me)
                MyBase.LoadStep(stepPracticeProfileIntroduction)
            Case Steps.CommonContactInformation
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitlePracticeProfile).Title, 12, 12)
                stepCommonContactInformation = New CommonStepContactInformation(Me)
                MyBase.LoadStep(stepCommonContactInformation)
            Case Steps.CommonOperational
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitlePracticeProfile).Title, 16, 38)
                stepCommonOperational = New CommonStepOperational(Me)
                MyBase.LoadStep(stepCommonOperational)
            Case Steps.CommonStaff
                ' Staff mix is the only practice-profile page with Print and Export, matching the
                ' CommonStaff cases in PrintGrid and ExportGrid.
                PrintButton.Visible = True
                PrintButtonLabel = "Print"
                ExportButton.Visible = True
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitlePracticeProfile).Title, 20, 51)
                stepCommonStaff = New CommonStepStaffMix(Me)
                MyBase.LoadStep(stepCommonStaff)
            Case Steps.CommonPatients
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitlePracticeProfile).Title, 24, 64)
                stepCommonPatients = New CommonStepPatients(Me)
                MyBase.LoadStep(stepCommonPatients)
            Case Steps.CommonDiseaseConditions
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitlePracticeProfile).Title, 28, 70)
                stepCommonDiseaseConditions = New CommonStepDiseasesAndConditions(Me)
                MyBase.LoadStep(stepCommonDiseaseConditions)
            Case Steps.CommonPayer
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitlePracticeProfile).Title, 31, 77)
                stepCommonPayer = New CommonStepPayerMix(Me)
                MyBase.LoadStep(stepCommonPayer)
            Case Steps.CommonPriority
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitlePracticeProfile).Title, 35, 89)
                stepCommonPriority = New CommonStepPriority(Me)
                MyBase.LoadStep(stepCommonPriority)
            Case Steps.PracticeProfileComplete
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitlePracticeProfile).Title, 39, 100)
                stepPracticeProfileComplete = New ContinuousImprovementStepPracticeProfileComplete(Me)

                MyBase.LoadStep(stepPracticeProfileComplete)

                'Income Statement 
            Case Steps.IncomeStatementIntroduction
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleRevenueAndExpenses).Title, 43, 33)
                stepIncomeStatementIntroduction = New ContinuousImprovementStepIncomeStatementIntroduction(Me)
                MyBase.LoadStep(stepIncomeStatementIntroduction)
            Case Steps.IncomeStatementDataEntry
                ' Data-entry pages show Print and Export and reset the print label; the same steps
                ' appear in PrintGrid and ExportGrid.
                PrintButton.Visible = True
                PrintButtonLabel = "Print"
                ExportButton.Visible = True
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleRevenueAndExpenses).Title, 47, 66)
                stepIncomeStatementEntry = New ContinuousImprovementStepIncomeStatementEntry(Me)
                MyBase.LoadStep(stepIncomeStatementEntry)
            Case Steps.IncomeStatementComplete
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleRevenueAndExpenses).Title, 51, 100)
                stepIncomeStatementComplete = New ContinuousImprovementStepIncomeStatementComplete(Me)
                MyBase.LoadStep(stepIncomeStatementComplete)

                'GoalSettings
            Case Steps.GoalSettingIntroduction
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleGoalSetting).Title, 54, 33)
                stepGoalSettingIntroduction = New ContinuousImprovementStepGoalSettingIntroduction(Me)
                MyBase.LoadStep(stepGoalSettingIntroduction)
            Case Steps.GoalSettingDataEntry
                PrintButton.Visible = True
                PrintButtonLabel = "Print"
                ExportButton.Visible = True
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleGoalSetting).Title, 58, 66)
                stepGoalSettingEntry = New CommonStepGoalSettingEntry(Me)
                MyBase.LoadStep(stepGoalSettingEntry)
            Case Steps.GoalSettingComplete
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleGoalSetting).Title, 62, 100)
                stepGoalSettingComplete = New ContinuousImprovementStepGoalSettingComplete(Me)
                MyBase.LoadStep(stepGoalSettingComplete)

                'Track Performance
            Case Steps.TrackPerformanceIntroduction
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleTrackPerformance).Title, 66, 33)
                stepTrackPerformanceIntroduction = New ContinuousImprovementStepTrackPerformanceIntroduction(Me)
                MyBase.LoadStep(stepTrackPerformanceIntroduction)
            Case Steps.TrackPerformanceDataEntry
                PrintButton.Visible = True
                PrintButtonLabel = "Print"
                ExportButton.Visible = True
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleTrackPerformance).Title, 70, 66)
                stepTrackPerformanceEntry = New ContinuousImprovementStepTrackPerformanceEntry(Me)
                MyBase.LoadStep(stepTrackPerformanceEntry)
            Case Steps.TrackPerformanceComplete
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleTrackPerformance).Title, 74, 100)
                stepTrackPerformanceComplete = New ContinuousImprovementStepTrackPerformanceComplete(Me)
                MyBase.LoadStep(stepTrackPerformanceComplete)

                'Action Plan 
            Case Steps.ActionPlanIntroduction
                PrintButton.Visible = False
                ExportButton.Visible = False
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleActionPlan).Title, 78, 33)
                stepActionPlanIntroduction = New ContinuousImprovementStepResultsActionPlanIntroduction(Me)
                MyBase.LoadStep(stepActionPlanIntroduction)
            Case Steps.ResultsActionPlan
                PrintButton.Visible = True

                ExportButton.Visible = True
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleActionPlan).Title, 82, 66)
                stepResultsActionPlan = New ContinuousImprovementStepResultsActionPlan(Me)
                MyBase.LoadStep(stepResultsActionPlan)
            Case Steps.ResultsActionPlanComplete
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleActionPlan).Title, 85, 100)
                stepResultsActionPlanComplate = New ContinuousImprovementResultsActionPlanComplete(Me)
                MyBase.LoadStep(stepResultsActionPlanComplate)

                ' ResultsSummary
            Case Steps.ResultsIntroduction
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleSummary).Title, 89, 33)
                stepResultsIntroduction = New ContinuousImprovementStepResultsIntroduction(Me)
                MyBase.LoadStep(stepResultsIntroduction)
            Case Steps.ResultsSummary
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleSummary).Title, 93, 66)
                ' Assigning the new control to this WithEvents field rewires its Link_Click to
                ' gonextpage, so a tab link on the summary page opens ResultsSummary1 on that tab.
                stepResultsSummary = New ContinuousImprovementStepResultsSummary(Me)
                MyBase.LoadStep(stepResultsSummary)
            Case Steps.ResultsSummary1
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleSummary).Title, 96, 100)
                stepResultsSummary1 = New ContinuousImprovementStepResultsSummary1(Me)
                ' tabpos is applied before MyBase.LoadStep, so the page appears already on the
                ' chosen tab, with that tab's header coloured SlateBlue. A tabpos of 2 selects the
                ' third tab and colours only its header on this new control.
                stepResultsSummary1.devTabControl.SelectedTabPageIndex = tabpos
                stepResultsSummary1.devTabControl.TabPages(tabpos).Appearance.Header.ForeColor = Color.SlateBlue
                MyBase.LoadStep(stepResultsSummary1)


                ' Tool Complete page
            Case Steps.ToolComplete

                ' No next button on the last step, only previous!
                Me.NextButton.Enabled = False
                ' Disabling Next here, together with GotoNextStep leaving ToolComplete unmapped,
                ' means neither the button nor Alt+N can advance past the last page.
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleComplete).Title, 100, 100)
                stepToolComplete = New ContinuousImprovementStepToolComplete(Me)
                MyBase.LoadStep(stepToolComplete)
        End Select

        ' Save current step
        CurrentStep = stepToLoad

        ' Generate heading for last section and subheading for the step
        GenerateHeadingAndSubheading(Nothing)
    End Sub

#End Region


End Class
