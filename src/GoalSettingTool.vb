' Runs the tool as a four-step wizard that can be driven from the Next and Previous buttons, the
' section menu, the jump-to-page form and Alt shortcut keys that mirror the buttons. Every move
' first saves the page being left through SaveStep, then calls LoadStep. LoadStep resets the
' buttons, highlights a section and hands a new page to the base LoadStep before it records
' CurrentStep. Print and export reach the goal-entry page through stepGoalSettingEntry.
Imports RendaVia.ToolSectionMenuControl

''' <summary>
''' The stand-alone Practice Goal Setting Tool: an introduction, the goal setting information page
''' and the goal-entry page the Continuous Improvement tool also uses, then a completion page. The
''' read-only pages show the lookup values GoalSettingCommon names.
''' </summary>
Partial Public Class GoalSettingTool

    'Define the Steps on the Tool
    Private Enum Steps
        ''' <summary>
        ''' Next and Previous move by adding or subtracting 1, so these values must stay consecutive
        ''' in page order; None and any value outside 1 to 4 reach Case Else in LoadStep and load
        ''' nothing.
        ''' </summary>
        None = 0
        ToolIntroduction = 1
        GoalSettingInformation = 2
        GoalSettingDataEntry = 3
        ToolComplete = 4
    End Enum

    ' Section titles
    Private sectionTitleIntroduction As String = "Introduction"
    ''' <summary>
    ''' GotoSection compares the trimmed menu text with these strings, so they must equal the titles
    ''' given to the Section objects; Goal Setting covers steps 2 and 3, and choosing it from the
    ''' menu opens step 2.
    ''' </summary>
    Private sectionTitleGoalSetting As String = "Goal Setting"
    Private sectionTitleComplete As String = "Complete"

    Private sectionList As New List(Of Section)

    'Tool steps 
    Private stepGoalSettingEntry As CommonStepGoalSettingEntry

    Public Sub New(ByVal db As DB, Optional ByVal InitialStep As Integer = 0)
        MyBase.New(db, InitialStep)

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private Sub GoalSettingTool_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.ToolID = Tools.GoalsAndObjectives
        AutoGenerateHeadingAndSubheading = True

        Me.FindForm().Text = "Practice Transformation Toolkit - " & GoalSettingCommon.ToolTitle

        sectionList.Add(New Section(sectionTitleIntroduction, My.Resources.section_signpost3))
        sectionList.Add(New Section(sectionTitleGoalSetting, My.Resources.section_combochart2))
        sectionList.Add(New Section(sectionTitleComplete, My.Resources.section_throphy2))

        DrawSections(sectionList)

        ' This is set before loading so that CurrentStep is valid even when InitialStep is out of
        ' range: with InitialStep 7, LoadStep returns at Case Else without loading a page, and
        ' CurrentStep stays 1.
        CurrentStep = Steps.ToolIntroduction

        'Load first step
        If InitialStep = 0 Then
            LoadStep(CurrentStep)
        Else
            LoadStep(InitialStep)
        End If

        'Organise the display
        Me.ToolSectionMenuWidth = 300
        DisplayPanelsAccordingToFormSize()

        'Tool buttons
        AddHandler FormMain.AltNPressed, AddressOf GotoNextStepShortCutKeyPressed
        ' Each AddHandler here has a RemoveHandler with the same AddressOf in the Disposed
        ' handler, so a disposed tool stops answering these keys.
        AddHandler FormMain.AltPPressed, AddressOf GotoPreviousStepShortCutKeyPressed
        AddHandler FormMain.AltTPressed, AddressOf PrintShortCutKeyPressed
        AddHandler FormMain.AltEPressed, AddressOf ExportShortCutKeyPressed

        Me.Focus()

    End Sub

    Private Sub GoalSettingTool_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        'disable the keyboard events
        RemoveHandler FormMain.AltNPressed, AddressOf GotoNextStepShortCutKeyPressed
        RemoveHandler FormMain.AltPPressed, AddressOf GotoPreviousStepShortCutKeyPressed
        RemoveHandler FormMain.AltTPressed, AddressOf PrintShortCutKeyPressed
        RemoveHandler FormMain.AltEPressed, AddressOf ExportShortCutKeyPressed
    End Sub
    Private Sub GotoNextStepShortCutKeyPressed()
        ' The shortcuts test the same Enabled flags that LoadStep sets, so Alt+N on the completion
        ' page does nothing, just as the disabled button would.
        If Me.NextButton.Enabled Then GotoNextStep()
    End Sub
    Private Sub GotoPreviousStepShortCutKeyPressed()
        If Me.PreviousButton.Enabled Then GotoPreviousStep()
    End Sub
    Private Sub PrintShortCutKeyPressed()
        If Me.PrintButton.Enabled Then PrintGrid()
    End Sub
    Private Sub ExportShortCutKeyPressed()
        If Me.ExportButton.Enabled Then ExportGrid()
    End Sub

    Private Sub GotoNextStep() Handles MyBase.NextButtonClicked
        ShowLoadingMessage(True)
        SaveStep()
        ' From step 2 this loads step 3; on step 4 it only saves, and the current page stays.
        If CurrentStep < Steps.ToolComplete Then LoadStep(CurrentStep + 1)
        ShowLoadingMessage(False)
    End Sub

    Private Sub GotoPreviousStep() Handles MyBase.PreviousButtonClicked
        ShowLoadingMessage(True)
        SaveStep()
        If CurrentStep > Steps.ToolIntroduction Then LoadStep(CurrentStep - 1)
        ShowLoadingMessage(False)
    End Sub

    Private Sub GotoSection(ByVal sender As Object, ByVal e As ToolSectionMenuControl.NavigateSectionEventArgs) Handles ToolSectionMenuControl1.NavigateSectionRequest

        'save data from current step
        SaveStep()

        ' A title that matches no case loads nothing, although the current page was already saved
        ' above.
        Select Case Trim(e.RequestedSection.Text)
            Case sectionTitleIntroduction
                LoadStep(Steps.ToolIntroduction)
            Case sectionTitleGoalSetting
                LoadStep(Steps.GoalSettingInformation)
            Case sectionTitleComplete
                LoadStep(Steps.ToolComplete)
        End Select

    End Sub

    Private Sub PrintGrid() Handles MyBase.PrintButtonClicked
        ' stepGoalSettingEntry is assigned only when step 3 loads and keeps that page after the
        ' user leaves it, so the CurrentStep test limits printing to the entry page actually
        ' shown.
        If CurrentStep = Steps.GoalSettingDataEntry Then stepGoalSettingEntry.Print()
    End Sub

    Private Sub ExportGrid() Handles MyBase.ExportButtonClicked
        If CurrentStep = Steps.GoalSettingDataEntry Then stepGoalSettingEntry.Export()
    End Sub

    Private Sub SaveStep()
        Try
            ' Only pages derived from ToolStepControl are saved; if SaveData throws, a message is
            ' shown and the caller still goes on to load the requested page.
            If TypeOf (LoadedStep) Is ToolStepControl Then DirectCast(LoadedStep, ToolStepControl).SaveData()
        Catch ex As Exception
            ShowMessage(Common.Tools.SharedNotToolSpecific, "Could not save data on this page.", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub GotoPage(ByVal sender As Object, ByVal e As FormJumpToPage.JumpToPageEventArgs) Handles _formJumpToPage.JumpToPageRequested
        SaveStep()
        LoadStep(e.PageID)
    End Sub

    Private Sub LoadStep(ByVal stepToLoad As Steps)

        ' Every load starts with navigation enabled and the print, export and chart buttons
        ' hidden; each case then changes only what its page needs.
        PreviousButton.Enabled = True
        NextButton.Enabled = True

        PrintButton.Visible = False
        ExportButton.Visible = False
        ChartButton.Visible = False

        'load new step
        Select Case stepToLoad
            Case Steps.ToolIntroduction
                PreviousButton.Enabled = False
                HighlightSection(sectionTitleIntroduction, 33, 100)
                MyBase.LoadStep(New GoalSettingStepPage(Me, GoalSettingCommon.lookup_tool_introduction_page, "Introduction"))

            Case Steps.GoalSettingInformation
                HighlightSection(sectionTitleGoalSetting, 67, 50)
                MyBase.LoadStep(New GoalSettingStepPage(Me, GoalSettingCommon.lookup_tool_goal_setting_info_page, "Information"))

            Case Steps.GoalSettingDataEntry
                PrintButton.Visible = True
                PrintButtonLabel = "Print"
                ExportButton.Visible = True
                HighlightSection(sectionTitleGoalSetting, 67, 100)
                ' A new entry page is built on each visit rather than reusing the previous
                ' instance.
                stepGoalSettingEntry = New CommonStepGoalSettingEntry(Me)
                MyBase.LoadStep(stepGoalSettingEntry)

            Case Steps.ToolComplete
                NextButton.Enabled = False
                HighlightSection(sectionTitleComplete, 100, 100)
                MyBase.LoadStep(New GoalSettingStepPage(Me, GoalSettingCommon.lookup_toolcomplete_page, "Tool Complete"))

            Case Else
                ' This returns before CurrentStep and the heading are updated, so an unknown step
                ' leaves the tool's state as it was.
                Return
        End Select

        CurrentStep = stepToLoad

        'add heading and subheading
        GenerateHeadingAndSubheading(Nothing)
    End Sub

End Class
