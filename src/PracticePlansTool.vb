Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors.ButtonPanel
Imports RendaVia.Common
Imports RendaVia.ToolSectionMenuControl

''' <summary>
''' Navigation state is CurrentStep, a Steps value from 1 to 6 that LoadStep sets at its end. The
''' next, previous, jump-to-page, section-menu and shortcut paths all end in LoadStep, and only the
''' jump-to-page and section-menu paths call SaveStep first.
''' </summary>
Public Class PracticePlansTool

#Region "Constants and Enumerations"
    ''' <summary>
    ''' Steps runs from Introduction = 1 to ToolComplete = 6 because None takes 0; these are the
    ''' values LoadStep accepts and CurrentStep holds.
    ''' </summary>
    Private Enum Steps
        None
        Introduction
        PrivacyandSecurity
        MeaningfulUse
        HealthExchange
        WorkflowRedesign
        ToolComplete
    End Enum

    ''' <summary>
    ''' Sections starts at 0, so it indexes SectionNames directly and Sections.X + 1 equals Steps.X;
    ''' for example Sections.MeaningfulUse is 2 and Steps.MeaningfulUse is 3.
    ''' </summary>
    Private Enum Sections
        Introduction
        PrivacyandSecurity
        MeaningfulUse
        HealthInformationExchange
        WorkflowRedesign
        ToolComplete
    End Enum

#End Region

#Region "Member Variables"
    ''' <summary>
    ''' These titles label the menu items built in Load and are also compared with the clicked
    ''' item's text in GotoSection, so one edit here changes both the menu and the matching.
    ''' </summary>
    Private sectionTitleIntroduction As String = "Introduction"
    Private sectionTitleSecurity As String = "Privacy and Security"
    Private sectionTitleMU As String = "Meaningful Use"
    Private sectionTitleHIE As String = "Health Information Exchange"
    Private sectionTitleWorkflowRedesign As String = "Workflow Redesign"
    Private sectionTitleComplete As String = "Complete"
    ''' <summary>
    ''' Filled in Load in menu order and handed to DrawSections; the order of the Add calls is the
    ''' order shown.
    ''' </summary>
    Private sectionList As New List(Of ToolSectionMenuControl.Section)

    'Sections of the tool to be displayed in section menu
    Private SectionNames() As String = {sectionTitleIntroduction, _
                                       sectionTitleSecurity, _
                                       sectionTitleMU, _
                                       sectionTitleHIE, _
                                       sectionTitleWorkflowRedesign, _
                                       sectionTitleComplete}

    'Each step in the tool is implemented as a user control
    Private stepIntroduction As PracticePlansStepIntroduction
    ''' <summary>
    ''' Each field holds the latest control that LoadStep created for its step, and a fresh instance
    ''' is built every time that step is shown.
    ''' </summary>
    Private stepPrivacy As PracticePlansStepPrivacy
    Private stepMeaningful As PracticePlansStepMeaningfulUse
    Private stepHealth As PracticePlansStepHealthExchange
    Private stepWorkflowRedesign As PracticePlansStepWorkflowRedesign
    ''' <summary>
    ''' WithEvents lets GotoPageFromTextLinkRequest handle LinkClick, and each new control assigned
    ''' to this field in LoadStep takes over the handler.
    ''' </summary>
    Private WithEvents stepComplete As PracticePlansStepComplete


#End Region

    ''' <summary>
    ''' InitialStep defaults to 0 (Steps.None), which Load treats as start at the introduction; a
    ''' Steps value from 1 to 6 opens that step instead.
    ''' </summary>
    Public Sub New(ByVal db As DB, Optional ByVal InitialStep As Integer = CType(Steps.None, Integer))

        MyBase.New(db, InitialStep)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Runs when the control loads, in this order: the tool ID and heading mode, the window title,
    ''' the section menu, the first step, the layout, then the Alt-key handlers. FindForm has to
    ''' return the hosting form at this point, so the control must already be on a form.
    ''' </summary>
    Private Sub ProviderIncentiveTool_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.ToolID = Tools.PracticeTransformationPlan
        'Specify that we want the base class to generate the Heading and Sub-Heading automatically for each step
        'i.e. when a step is loaded. If a tool generates the heading elsewhere, set the following to False
        Me.AutoGenerateHeadingAndSubheading = True

        'Specify the tool name to be used in the Window's Title
        Me.FindForm.Text = "Practice Transformation Toolkit - Practice Plans"

        'Draw the sections of the tool within the section menu
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleIntroduction, My.Resources.section_signpost3))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleSecurity, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleMU, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleHIE, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleWorkflowRedesign, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleComplete, My.Resources.section_throphy2))
        ' DrawSections builds the menu from sectionList, so the six Add calls above fix the menu's
        ' order and icons.
        DrawSections(sectionList)

        ' 1 is Steps.Introduction, and LoadStep overwrites CurrentStep with whichever step it
        ' loads.
        CurrentStep = Steps.Introduction

        'Automatically load step 1, step 1 contains introductory text
        If InitialStep = 0 Then
            LoadStep(CType(CurrentStep, Steps))
        Else
            ' InitialStep is cast straight to Steps, so 4 opens Health Information Exchange, while
            ' a value outside 1 to 6 matches no case in LoadStep and loads no step control.
            LoadStep(CType(InitialStep, Steps))
        End If

        'Section menu takes up a certain amount of the tool panel. Set the width it takes up:
        Me.ToolSectionMenuWidth = 270
        ' Called after ToolSectionMenuWidth is set so that the panel layout uses the 270 width.
        MyBase.DisplayPanelsAccordingToFormSize()

        'Handle the event raised when the Alt + one of the magic keys is pressed while the form is active
        AddHandler FormMain.AltNPressed, AddressOf GotoNextStepShortCutKeyPressed
        ' Each shortcut handler checks the Enabled state of its button, so Alt+N and Alt+P obey
        ' the same limits that LoadStep puts on the buttons.
        AddHandler FormMain.AltPPressed, AddressOf GotoPreviousStepShortCutKeyPressed

        AddHandler FormMain.AltTPressed, AddressOf PrintShortCutKeyPressed
        AddHandler FormMain.AltEPressed, AddressOf ExportShortCutKeyPressed


        'Send the focus to the descendant User Control. This will then send the focus to the first focusable control inside
        'descendant.
        Me.Focus()

    End Sub

    Private Sub PracticePlansTool_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        'disable the keyboard events
        RemoveHandler FormMain.AltNPressed, AddressOf GotoNextStepShortCutKeyPressed
        RemoveHandler FormMain.AltPPressed, AddressOf GotoPreviousStepShortCutKeyPressed
        RemoveHandler FormMain.AltTPressed, AddressOf PrintShortCutKeyPressed
        RemoveHandler FormMain.AltEPressed, AddressOf ExportShortCutKeyPressed
    End Sub

    ''' <summary>
    ''' On the completion step LoadStep disables NextButton, so Alt+N does nothing there.
    ''' </summary>
    Private Sub GotoNextStepShortCutKeyPressed()
        'Handle the event raised when the Alt + N (Magic Key for NextButton) is pressed while the form is active
        If Me.NextButton.Enabled Then
            GotoNextStep()
        End If
    End Sub

    ''' <summary>
    ''' On the introduction step LoadStep disables PreviousButton, so Alt+P does nothing there.
    ''' </summary>
    Private Sub GotoPreviousStepShortCutKeyPressed()
        'Handle the event raised when the Alt + P (Magic Key for PreviousButton) is pressed while the form is active
        If Me.PreviousButton.Enabled Then
            GotoPreviousStep()
        End If
    End Sub

    Private Sub PrintShortCutKeyPressed()
        'Handle the event raised when the Alt + T (Magic Key for PrintButton) is pressed while the form is active
        If PrintButton.Enabled Then
        End If
    End Sub

    Private Sub ExportShortCutKeyPressed()
        If ExportButton.Enabled Then
        End If
    End Sub

    ''' <summary>
    ''' The page ID is cast straight to Steps. SaveStep reads LoadedStep, so it must run before
    ''' LoadStep hands a new control to the base class, or the entries on the current page would not
    ''' be saved.
    ''' </summary>
    Private Sub GotoPage(ByVal sender As Object, ByVal e As FormJumpToPage.JumpToPageEventArgs) Handles _formJumpToPage.JumpToPageRequested
        SaveStep()
        LoadStep(CType(e.PageID, Steps))
    End Sub

    ''' <summary>
    ''' Saves only when the shown step derives from ToolStepControl. Any exception from SaveData is
    ''' reported and swallowed, so callers such as GotoSection still load the requested step after a
    ''' failed save.
    ''' </summary>
    Private Sub SaveStep()
        'Save the data present in the step shown on the screen. The step must be of type ToolStepControl for the save to occur

        Try
            If TypeOf (Me.LoadedStep) Is ToolStepControl Then
                Dim loadedStepDowncast As ToolStepControl
                loadedStepDowncast = CType(Me.LoadedStep, ToolStepControl)
                loadedStepDowncast.SaveData()

            End If
        Catch ex As Exception
            ' Reported under SharedNotToolSpecific, with OK as the only choice.
            Common.ShowMessage(Tools.SharedNotToolSpecific, "Could not save data on this page.", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        End Try


    End Sub

    ''' <summary>
    ''' Maps CurrentStep to the following step by the rule that Sections.X + 1 equals Steps.X:
    ''' CurrentStep 3 matches Sections.MeaningfulUse + 1 and loads Steps.HealthExchange (4).
    ''' SaveStep is not called on this path.
    ''' </summary>
    Private Sub GotoNextStep() Handles MyBase.NextButtonClicked

        ShowLoadingMessage(True)

        ' Nothing for an enum is 0, that is Steps.None, so a CurrentStep outside 1 to 6 leaves
        ' nothing to load.
        Dim nextStep As Steps = Nothing

        Select Case Me.CurrentStep
            Case Sections.Introduction + 1
                nextStep = Steps.PrivacyandSecurity
                Exit Select
            Case Sections.PrivacyandSecurity + 1
                nextStep = Steps.MeaningfulUse
                Exit Select
            Case Sections.MeaningfulUse + 1
                nextStep = Steps.HealthExchange
                Exit Select
            Case Sections.HealthInformationExchange + 1
                nextStep = Steps.WorkflowRedesign
                Exit Select
            Case Sections.WorkflowRedesign + 1
                nextStep = Steps.ToolComplete
                Exit Select
            ' Next from the completion step (6) gives None, so the current step stays on screen.
            Case Sections.ToolComplete + 1
                nextStep = Steps.None
                Exit Select
        End Select


        If nextStep <> Steps.None Then
            LoadStep(nextStep)
        End If

        ShowLoadingMessage(False)

    End Sub

    ''' <summary>
    ''' Mirrors GotoNextStep: CurrentStep 4 matches Sections.HealthInformationExchange + 1 and loads
    ''' Steps.MeaningfulUse (3). From the introduction (1) it gives None and nothing changes.
    ''' </summary>
    Private Sub GotoPreviousStep() Handles MyBase.PreviousButtonClicked

        ShowLoadingMessage(True)

        Dim previousstep As Steps = Nothing

        Select Case Me.CurrentStep
            Case Sections.Introduction + 1
                previousstep = Steps.None
                Exit Select
            Case Sections.PrivacyandSecurity + 1
                previousstep = Steps.Introduction
                Exit Select
            Case Sections.MeaningfulUse + 1
                previousstep = Steps.PrivacyandSecurity
                Exit Select
            Case Sections.HealthInformationExchange + 1
                previousstep = Steps.MeaningfulUse
                Exit Select
            Case Sections.WorkflowRedesign + 1
                previousstep = Steps.HealthExchange
                Exit Select
            Case Sections.ToolComplete + 1
                previousstep = Steps.WorkflowRedesign
                Exit Select

        End Select


        If previousstep <> Steps.None Then
            LoadStep(previousstep)
        End If


        ShowLoadingMessage(False)
    End Sub

    ''' <summary>
    ''' Saves first, then matches the clicked item's trimmed text against the title fields. Text
    ''' that matches none of them loads nothing, although the save has already run.
    ''' </summary>
    Private Sub GotoSection(ByVal sender As Object, ByVal e As ToolSectionMenuControl.NavigateSectionEventArgs) Handles _
            ToolSectionMenuControl1.NavigateSectionRequest
        SaveStep()


        Dim sectionToGoto As String = Trim(e.RequestedSection.Text)

        If sectionToGoto = sectionTitleIntroduction Then
            LoadStep(Steps.Introduction)
        ElseIf sectionToGoto = sectionTitleSecurity Then
            LoadStep(Steps.PrivacyandSecurity)
        ElseIf sectionToGoto = sectionTitleMU Then
            LoadStep(Steps.MeaningfulUse)
        ElseIf sectionToGoto = sectionTitleHIE Then
            LoadStep(Steps.HealthExchange)
        ElseIf sectionToGoto = sectionTitleWorkflowRedesign Then
            LoadStep(Steps.WorkflowRedesign)
        ElseIf sectionToGoto = sectionTitleComplete Then
            LoadStep(Steps.ToolComplete)
        End If

    End Sub

    Private Sub PrintSheet() Handles MyBase.PrintButtonClicked
    End Sub

    ''' <summary>
    ''' Acts only on a link whose text after its first seven characters upper-cases to
    ''' VENDORSELECTION, so the match ignores case; every other link leaves e.Handled unchanged. A
    ''' link string shorter than seven characters makes Substring throw.
    ''' </summary>
    Private Sub GotoPageFromTextLinkRequest(ByVal sender As Object, ByVal e As HyperlinkClickEventArgs) Handles stepComplete.LinkClick

        'When clicking a link to go to another tool, make sure user wants to view this tool.
        'They may have already viewed the linked tool and decided to come back.

        Dim link As String
        link = e.Hyperlink.NavigateUri.ToString.Substring(7).ToUpper
        Select Case link
            Case "VENDORSELECTION"
                ' Handled is set before asking, so the rich edit control does not follow this link
                ' itself even when the user cancels.
                e.Handled = True
                ' The confirmation text is a format string filled with this tool's name and the
                ' vendor selection tool's name, and only OK raises the launch request.
                If ShowMessage(Tools.PracticeTransformationPlan, String.Format(GetLaunchToolConfirmationDialogText(True), GetToolName(Tools.PracticeTransformationPlan), GetToolName(Tools.VendorSelection)), MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.OK Then
                    RaiseLaunchToolRequestEvent(Me, New ToolControl.LaunchToolRequestEventArgs(Common.Tools.VendorSelection))
                End If


        End Select

    End Sub

    ''' <summary>
    ''' Resets the button panel, then sets the headings, highlights the menu entry and shows a new
    ''' control for the requested step. CurrentStep is updated last, after the base class has loaded
    ''' the control.
    ''' </summary>
    Private Sub LoadStep(ByVal stepToLoad As Steps)

        'Enable all Buttons
        Me.PreviousButton.Enabled = True
        Me.NextButton.Enabled = True
        'Hide all custom buttons (like print, export, chart buttons)
        PrintButton.Visible = False
        ExportButton.Visible = False
        ChartButton.Visible = False

        ' Values outside 1 to 6 fall through every case, leaving the buttons reset and enabled but
        ' loading no new control.
        Select Case CInt(stepToLoad)
            Case Steps.Introduction
                Heading = "Practice Plans"
                SubHeading = DB.GetLookupValue(Tools.PracticeTransformationPlan, "practice_plan_intro_heading")
                'This step disable Previous button
                Me.PreviousButton.Enabled = False

                'Select the appropriate section in the Menu
                HighlightSection(SectionNames(Sections.Introduction), 17, 0)

                'Load the controls
                stepIntroduction = New PracticePlansStepIntroduction(Me)
                MyBase.LoadStep(stepIntroduction)


            Case Steps.PrivacyandSecurity
                'Load the controls
                Heading = "Practice Plans"
                ' Subheadings come from the lookup table under this tool's ID, each under its own
                ' key.
                SubHeading = DB.GetLookupValue(Tools.PracticeTransformationPlan, "practice_plan_privacy_security_heading")
                'Select the appropriate section in the Menu
                HighlightSection(SectionNames(Sections.PrivacyandSecurity), 34, 0)

                stepPrivacy = New PracticePlansStepPrivacy(Me)
                MyBase.LoadStep(stepPrivacy)


            Case Steps.MeaningfulUse
                'Load the controls
                Heading = "Practice Plans"
                SubHeading = DB.GetLookupValue(Tools.PracticeTransformationPlan, "practice_plan_meaningful_use_heading")

                'Select the appropriate section in the Menu
                HighlightSection(SectionNames(Sections.MeaningfulUse), 51, 0)

                stepMeaningful = New PracticePlansStepMeaningfulUse(Me)
                MyBase.LoadStep(stepMeaningful)

            Case Steps.HealthExchange
                'Load the controls
                Heading = "Practice Plans"
                SubHeading = DB.GetLookupValue(Tools.PracticeTransformationPlan, "practice_plan_health_information_exchange_heading")

                'Select the appropriate section in the Menu
                HighlightSection(SectionNames(Sections.HealthInformationExchange), 68, 0)

                stepHealth = New PracticePlansStepHealthExchange(Me)
                MyBase.LoadStep(stepHealth)


            Case Steps.WorkflowRedesign
                'Load the Controls
                Heading = "Practice Plans"
                ' Unlike the other steps, this subheading is fixed text and is not read from the
                ' lookup table.
                SubHeading = "Workflow Redesign"
                'Select the appropriate section in the Menu
                HighlightSection(SectionNames(Sections.WorkflowRedesign), 85, 0)

                stepWorkflowRedesign = New PracticePlansStepWorkflowRedesign(Me)
                MyBase.LoadStep(stepWorkflowRedesign)

            Case Steps.ToolComplete
                Heading = "Practice Plans"
                SubHeading = DB.GetLookupValue(Tools.PracticeTransformationPlan, "practice_plan_complete_heading")
                'The Next Button in the button panel is used to navigate to the next step.
                'So the next button must be disabled for the last step. Do that now by setting the Enabled property of NextButton to false:
                Me.NextButton.Enabled = False
                'Select the appropriate section in the Menu
                HighlightSection(SectionNames(Sections.ToolComplete), 100, 0)

                'Load the Controls
                stepComplete = New PracticePlansStepComplete(Me)
                ' Assigning stepComplete, a WithEvents field, just above is what connects
                ' LinkClick on the new completion control.
                MyBase.LoadStep(stepComplete)

        End Select

        ' Stores the Steps value (1 to 6) that GotoNextStep and GotoPreviousStep compare against
        ' Sections + 1.
        CurrentStep = stepToLoad

    End Sub

End Class
