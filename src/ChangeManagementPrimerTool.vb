Imports System.Type
Imports System.Reflection.Assembly

''' <summary>
''' Runs the change-management primer as a paged wizard inside the ToolControl base class, showing
''' one page control at a time out of 34 pages grouped into eleven menu sections. Every route to a
''' page ends in the Steps overload of LoadStep: the Next and Previous buttons and their Alt
''' shortcuts, a section menu click, the jump-to-page dialog, and the initial step chosen on Load.
''' That overload resets the buttons, highlights the section, builds a fresh page control and stores
''' the step number in CurrentStep. Next and Previous read that stored number to pick the
''' neighbouring Steps value, so CurrentStep always holds a Steps value as an integer. Print and
''' export hand the same Word document to base-class methods, and links on the completion page can
''' ask the host to launch the provider incentive tool.
''' </summary>
Public Class ChangeManagementPrimerTool

#Region "Member Declarations"
    ''' <summary>
    ''' Section titles, filled in the constructor. These strings label the section menu and are the
    ''' names passed to HighlightSection. GotoSection compares the menu text against its own literal
    ''' copies of them, so a title changed here must also be changed there, or that menu entry stops
    ''' navigating.
    ''' </summary>
    Dim sectionTitleIntroduction As String
    Dim sectionTitleModel As String
    Dim sectionTitleImpact As String
    Dim sectionTitleGettingStarted As String
    Dim sectionTitlePaperToEHR As String
    Dim sectionTitleStage1To2 As String
    Dim sectionTitleReplace As String
    Dim sectionTitlePCMH As String
    Dim sectionTitleManagingChange As String
    Dim sectionTitleMoreInfo As String
    Dim sectionTitleComplete As String


    ''' <summary>
    ''' Titles indexed by the Sections enum, entry 0 for the introduction up to entry 10 for
    ''' Complete. LoadStep reads it as SectionNames(Sections.x), so the array order must follow the
    ''' enum order exactly.
    ''' </summary>
    Dim SectionNames() As String
    ''' <summary>
    ''' Menu entries built on Load in the same order as SectionNames and handed to DrawSections;
    ''' starts empty in the constructor.
    ''' </summary>
    Dim sectionList As List(Of ToolSectionMenuControl.Section)

    ''' <summary>
    ''' Each page control is created anew every time its step is loaded and replaces the earlier
    ''' instance in its field, so a field only ever refers to the most recently shown copy of that
    ''' page.
    ''' </summary>
    Private stepToolintro1 As ChangeManagementPrimerStepIntro

    Private stepToolmodel1 As ChangeManagementPrimerStepModel1
    Private stepToolmodel2 As ChangeManagementPrimerStepModel2
    Private stepToolmodel3 As ChangeManagementPrimerStepModel3

    Private stepToolimpact1 As ChangeManagementPrimerStepImpact1
    Private stepToolimpact2 As ChangeManagementPrimerStepImpact2
    Private stepToolimpact3 As ChangeManagementPrimerStepImpact3
    Private stepToolimpact4 As ChangeManagementPrimerStepImpact4

    Private stepToolgetstarted1 As ChangeManagementPrimerStepGetStarted

    Private stepToolpapertoehr1 As ChangeManagementPrimerStepPaperToEHR1
    Private stepToolpapertoehr2 As ChangeManagementPrimerStepPaperToEHR2
    Private stepToolpapertoehr3 As ChangeManagementPrimerStepPaperToEHR3
    Private stepToolpapertoehr4 As ChangeManagementPrimerStepPaperToEHR4
    Private stepToolpapertoehr5 As ChangeManagementPrimerStepPaperToEHR5

    Private stepToolstage1tostage21 As ChangeManagementPrimerStepStage1ToStage21
    Private stepToolstage1tostage22 As ChangeManagementPrimerStepStage1ToStage22
    Private stepToolstage1tostage23 As ChangeManagementPrimerStepStage1ToStage23
    Private stepToolstage1tostage24 As ChangeManagementPrimerStepStage1ToStage24
    Private stepToolstage1tostage25 As ChangeManagementPrimerStepStage1ToStage25

    Private stepToolripreplaces1 As ChangeManagementPrimerStepRipReplace1
    Private stepToolripreplaces2 As ChangeManagementPrimerStepRipReplace2
    Private stepToolripreplaces3 As ChangeManagementPrimerStepRipReplace3
    Private stepToolripreplaces4 As ChangeManagementPrimerStepRipReplace4
    Private stepToolripreplaces5 As ChangeManagementPrimerStepRipReplace5

    Private stepToolpatientcentered1 As ChangeManagementPrimerStepPatientCentered1
    Private stepToolpatientcentered2 As ChangeManagementPrimerStepPatientCentered2
    Private stepToolpatientcentered3 As ChangeManagementPrimerStepPatientCentered3
    Private stepToolpatientcentered4 As ChangeManagementPrimerStepPatientCentered4
    Private stepToolpatientcentered5 As ChangeManagementPrimerStepPatientCentered5

    Private stepToolsuccess_strategies1 As ChangeManagementPrimerStepSuccessStrategies1
    Private stepToolsuccess_strategies2 As ChangeManagementPrimerStepSuccessStrategies2
    Private stepToolsuccess_strategies3 As ChangeManagementPrimerStepSuccessStrategies3

    Private stepToolmoreinformation As ChangeManagementPrimerStepMoreInformation

    ''' <summary>
    ''' Declared WithEvents so that each new completion page assigned here is hooked to
    ''' GotoPageFromTextLinkRequest through its Handles clause, and the instance it replaces is
    ''' unhooked.
    ''' </summary>
    Private WithEvents stepToolToolComplete As ChangeManagementPrimerStepComplete

#End Region

    ''' <summary>
    ''' Member positions are indexes into SectionNames. For example, Sections.impact is 2 and
    ''' selects The Impact of Change, and Sections.ToolComplete is 10 and selects Complete.
    ''' </summary>
    Private Enum Sections
        intro
        model
        impact
        getstarted
        papertoehr
        stage1tostage2
        ripreplaces
        patientcentered
        success_strategies
        moreinformation
        ToolComplete
    End Enum

    ''' <summary>
    ''' The numeric values are the step numbers kept in CurrentStep and used by Next, Previous, the
    ''' jump dialog and InitialStep: None is 0, intro_page1 is 1, model_page1 is 2,
    ''' moreinformation_page is 33 and ToolComplete is 34. Inserting or reordering a member shifts
    ''' every later number, so the Select Case tables in GotoNextStep and GotoPreviousStep must
    ''' change with it.
    ''' </summary>
    Private Enum Steps
        None
        intro_page1
        model_page1
        model_page2
        model_page3
        impact_page1
        impact_page2
        impact_page3
        impact_page4
        getstarted_page_1
        papertoehr_page_1
        papertoehr_page_2
        papertoehr_page_3
        papertoehr_page_4
        papertoehr_page_5
        stage1tostage2_page_1
        stage1tostage2_page_2
        stage1tostage2_page_3
        stage1tostage2_page_4
        stage1tostage2_page_5
        ripreplaces_page_1
        ripreplaces_page_2
        ripreplaces_page_3
        ripreplaces_page_4
        ripreplaces_page_5
        patientcentered_page_1
        patientcentered_page_2
        patientcentered_page_3
        patientcentered_page_4
        patientcentered_page_5
        success_strategies_page1
        success_strategies_page2
        success_strategies_page3
        moreinformation_page
        ToolComplete
    End Enum

#Region "Constructor -- Loading the Tool"

    ''' <summary>
    ''' An InitialStep of 0 means start at the introduction; on Load any other value is read as a
    ''' Steps number.
    ''' </summary>
    Sub New(ByVal db As DB, Optional ByVal InitialStep As Integer = 0)
        MyBase.New(db, InitialStep)

        sectionTitleIntroduction = "Importance of Change Management"
        sectionTitleModel = "Change Management Model"
        sectionTitleImpact = "The Impact of Change"
        sectionTitleGettingStarted = "Getting Started"
        sectionTitlePaperToEHR = "Paper To EHR"
        sectionTitleStage1To2 = "Stage 1 To Stage 2 MU"
        sectionTitleReplace = "Replace an Existing EHR"
        sectionTitlePCMH = "Patient-Centered Medical Home"
        sectionTitleManagingChange = "Managing Change Successfully"
        sectionTitleMoreInfo = "More Information"
        sectionTitleComplete = "Complete"


        ' Built from the title fields rather than fresh literals, so the menu entries added on
        ' Load and the names passed to HighlightSection are the same strings.
        Me.SectionNames = {sectionTitleIntroduction, sectionTitleModel, sectionTitleImpact, _
            sectionTitleGettingStarted, sectionTitlePaperToEHR, sectionTitleStage1To2, _
            sectionTitleReplace, sectionTitlePCMH, sectionTitleManagingChange, _
            sectionTitleMoreInfo, sectionTitleComplete}

        ' Left empty here and filled on Load, so the menu is drawn only once the control loads.
        Me.sectionList = New List(Of ToolSectionMenuControl.Section)

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs once the control loads. It sets the tool identity and the window caption, draws the
    ''' section menu, opens the first page, sizes the panels and subscribes to the main form's Alt
    ''' key events, in that order.
    ''' </summary>
    Private Sub ProviderIncentiveTool_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.ToolID = Tools.ChangeManagementPrimer

        ' Set before the first LoadStep, which ends by calling GenerateHeadingAndSubheading.
        Me.AutoGenerateHeadingAndSubheading = True

        Me.FindForm.Text = "Practice Transformation Toolkit - Change Management Primer"

        ' Same order as SectionNames. The first entry carries the signpost image, the last carries
        ' the trophy image and all the others carry the page image.
        Me.sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleIntroduction, My.Resources.section_signpost3))
        Me.sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleModel, My.Resources.section_page))
        Me.sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleImpact, My.Resources.section_page))
        Me.sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleGettingStarted, My.Resources.section_page))
        Me.sectionList.Add(New ToolSectionMenuControl.Section(sectionTitlePaperToEHR, My.Resources.section_page))
        Me.sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleStage1To2, My.Resources.section_page))
        Me.sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleReplace, My.Resources.section_page))
        Me.sectionList.Add(New ToolSectionMenuControl.Section(sectionTitlePCMH, My.Resources.section_page))
        Me.sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleManagingChange, My.Resources.section_page))
        Me.sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleMoreInfo, My.Resources.section_page))
        Me.sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleComplete, My.Resources.section_throphy2))

        DrawSections(Me.sectionList)

        ' Step 1 is Steps.intro_page1, the default start. LoadStep overwrites CurrentStep either
        ' way.
        Me.CurrentStep = Steps.intro_page1

        ' A nonzero InitialStep is used directly as a Steps number; for example, 10 opens Paper To
        ' EHR page 1. A value with no matching case in LoadStep shows no page but is still stored
        ' in CurrentStep.
        If Me.InitialStep = 0 Then
            LoadStep(CType(Me.CurrentStep, Steps))
        Else
            LoadStep(DirectCast(Me.InitialStep, Steps))
        End If

        ' The menu width is set after the first page loads and before the panels are sized to the
        ' form.
        Me.ToolSectionMenuWidth = 320

        DisplayPanelsAccordingToFormSize()

        ' Add handlers to handle keyboard shortcuts for next step / previous step

        AddHandler FormMain.AltNPressed, AddressOf GotoNextStepShortCutKeyPressed
        ' These subscriptions are to FormMain's events, and are added each time this Load handler
        ' runs.
        AddHandler FormMain.AltPPressed, AddressOf GotoPreviousStepShortCutKeyPressed
        AddHandler FormMain.AltTPressed, AddressOf PrintShortCutKeyPressed
        AddHandler FormMain.AltEPressed, AddressOf ExportShortCutKeyPressed

        Me.Focus()

    End Sub

    Private Sub ChangeManagementPrimerTool_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        'disable the keyboard events
        RemoveHandler FormMain.AltNPressed, AddressOf GotoNextStepShortCutKeyPressed
        RemoveHandler FormMain.AltPPressed, AddressOf GotoPreviousStepShortCutKeyPressed
        RemoveHandler FormMain.AltTPressed, AddressOf PrintShortCutKeyPressed
        RemoveHandler FormMain.AltEPressed, AddressOf ExportShortCutKeyPressed
    End Sub

    ''' <summary>
    ''' The shortcut handlers obey the same limits as the buttons. On the introduction Previous is
    ''' disabled, and on the completion page Next is disabled, so Alt+P or Alt+N there does nothing.
    ''' </summary>
    Private Sub GotoNextStepShortCutKeyPressed()
        If Me.NextButton.Enabled = True Then
            GotoNextStep()
        End If
    End Sub

    Private Sub GotoPreviousStepShortCutKeyPressed()
        If Me.PreviousButton.Enabled = True Then
            GotoPreviousStep()
        End If
    End Sub

    ''' <summary>
    ''' Alt+T prints and Alt+E exports, but only while the matching button is enabled.
    ''' </summary>
    Private Sub PrintShortCutKeyPressed()
        If Me.PrintButton.Enabled = True Then
            PrintDocument()
        End If
    End Sub

    Private Sub ExportShortCutKeyPressed()
        If Me.ExportButton.Enabled = True Then
            SaveDocumentAs()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Handles link clicks raised by the completion page. The first seven characters of the link's
    ''' URI text are dropped and the rest is uppercased before comparing, so a link whose tail is
    ''' providerincentivetool in any letter case matches. Only that target sets e.Handled; any other
    ''' link leaves it as it was.
    ''' </summary>
    Private Sub GotoPageFromTextLinkRequest(sender As Object, e As DevExpress.XtraRichEdit.HyperlinkClickEventArgs) Handles stepToolToolComplete.LinkClick
        Dim queryStringFilename As String = e.Hyperlink.NavigateUri.ToString().Substring(7).ToUpper()

        Select Case queryStringFilename
            Case "PROVIDERINCENTIVETOOL"
                e.Handled = True
                ' The confirmation text is a format string. Its two placeholders are filled with
                ' this tool's name and then the provider incentive tool's name. The launch request
                ' is raised only when the user answers OK; Cancel just closes the dialog.
                If ShowMessage(Tools.ChangeManagementPrimer,
                                String.Format(GetLaunchToolConfirmationDialogText(True), GetToolName(Tools.ChangeManagementPrimer),
                                              GetToolName(Tools.ProviderIncentive)),
                                MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = DialogResult.OK Then
                    RaiseLaunchToolRequestEvent(Me, New LaunchToolRequestEventArgs(Tools.ProviderIncentive))
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Maps the current step number n to the Steps value n + 1. For example, CurrentStep 8
    ''' (impact_page4) loads getstarted_page_1 (9), and 33 (moreinformation_page) loads ToolComplete
    ''' (34). Step 34 has no case, so step2Load stays None and nothing loads.
    ''' </summary>
    Private Sub GotoNextStep() Handles MyBase.NextButtonClicked

        ' The loading message is shown before the page is built and hidden after LoadStep returns.
        ShowLoadingMessage(True)

        Dim step2Load As Steps = Steps.None

        Select Case Me.CurrentStep
            Case Steps.intro_page1
                step2Load = Steps.model_page1
            Case Steps.model_page1
                step2Load = Steps.model_page2
            Case Steps.model_page2
                step2Load = Steps.model_page3
            Case Steps.model_page3
                step2Load = Steps.impact_page1
            Case Steps.impact_page1
                step2Load = Steps.impact_page2
            Case Steps.impact_page2
                step2Load = Steps.impact_page3
            Case Steps.impact_page3
                step2Load = Steps.impact_page4
            Case Steps.impact_page4
                step2Load = Steps.getstarted_page_1
            Case Steps.getstarted_page_1
                step2Load = Steps.papertoehr_page_1
            Case Steps.papertoehr_page_1
                step2Load = Steps.papertoehr_page_2
            Case Steps.papertoehr_page_2
                step2Load = Steps.papertoehr_page_3
            Case Steps.papertoehr_page_3
                step2Load = Steps.papertoehr_page_4
            Case Steps.papertoehr_page_4
                step2Load = Steps.papertoehr_page_5
            Case Steps.papertoehr_page_5
                step2Load = Steps.stage1tostage2_page_1
            Case Steps.stage1tostage2_page_1
                step2Load = Steps.stage1tostage2_page_2
            Case Steps.stage1tostage2_page_2
                step2Load = Steps.stage1tostage2_page_3
            Case Steps.stage1tostage2_page_3
                step2Load = Steps.stage1tostage2_page_4
            Case Steps.stage1tostage2_page_4
                step2Load = Steps.stage1tostage2_page_5
            Case Steps.stage1tostage2_page_5
                step2Load = Steps.ripreplaces_page_1
            Case Steps.ripreplaces_page_1
                step2Load = Steps.ripreplaces_page_2
            Case Steps.ripreplaces_page_2
                step2Load = Steps.ripreplaces_page_3
            Case Steps.ripreplaces_page_3
                step2Load = Steps.ripreplaces_page_4
            Case Steps.ripreplaces_page_4
                step2Load = Steps.ripreplaces_page_5
            Case Steps.ripreplaces_page_5
                step2Load = Steps.patientcentered_page_1
            Case Steps.patientcentered_page_1
                step2Load = Steps.patientcentered_page_2
            Case Steps.patientcentered_page_2
                step2Load = Steps.patientcentered_page_3
            Case Steps.patientcentered_page_3
                step2Load = Steps.patientcentered_page_4
            Case Steps.patientcentered_page_4
                step2Load = Steps.patientcentered_page_5
            Case Steps.patientcentered_page_5
                step2Load = Steps.success_strategies_page1
            Case Steps.success_strategies_page1
                step2Load = Steps.success_strategies_page2
            Case Steps.success_strategies_page2
                step2Load = Steps.success_strategies_page3
            Case Steps.success_strategies_page3
                step2Load = Steps.moreinformation_page
            Case Steps.moreinformation_page
                step2Load = Steps.ToolComplete
        End Select

        ' None means there is no next page. Skipping LoadStep then leaves the current page, the
        ' buttons and CurrentStep as they were.
        If Not step2Load = Steps.None Then LoadStep(step2Load)

        ShowLoadingMessage(False)
    End Sub

    ''' <summary>
    ''' Mirror of GotoNextStep: step n loads the Steps value n - 1. For example, CurrentStep 10
    ''' (papertoehr_page_1) goes back to getstarted_page_1 (9), and 34 goes back to
    ''' moreinformation_page (33). Step 1 maps to None, so nothing loads from the introduction.
    ''' </summary>
    Private Sub GotoPreviousStep() Handles MyBase.PreviousButtonClicked

        ShowLoadingMessage(True)

        Dim step2Load As Steps = Steps.None

        Select Case Me.CurrentStep
            Case Steps.intro_page1
                step2Load = Steps.None
            Case Steps.model_page1
                step2Load = Steps.intro_page1
            Case Steps.model_page2
                step2Load = Steps.model_page1
            Case Steps.model_page3
                step2Load = Steps.model_page2
            Case Steps.impact_page1
                step2Load = Steps.model_page3
            Case Steps.impact_page2
                step2Load = Steps.impact_page1
            Case Steps.impact_page3
                step2Load = Steps.impact_page2
            Case Steps.impact_page4
                step2Load = Steps.impact_page3
            Case Steps.getstarted_page_1
                step2Load = Steps.impact_page4
            Case Steps.papertoehr_page_1
                step2Load = Steps.getstarted_page_1
            Case Steps.papertoehr_page_2
                step2Load = Steps.papertoehr_page_1
            Case Steps.papertoehr_page_3
                step2Load = Steps.papertoehr_page_2
            Case Steps.papertoehr_page_4
                step2Load = Steps.papertoehr_page_3
            Case Steps.papertoehr_page_5
                step2Load = Steps.papertoehr_page_4
            Case Steps.stage1tostage2_page_1
                step2Load = Steps.papertoehr_page_5
            Case Steps.stage1tostage2_page_2
                step2Load = Steps.stage1tostage2_page_1
            Case Steps.stage1tostage2_page_3
                step2Load = Steps.stage1tostage2_page_2
            Case Steps.stage1tostage2_page_4
                step2Load = Steps.stage1tostage2_page_3
            Case Steps.stage1tostage2_page_5
                step2Load = Steps.stage1tostage2_page_4
            Case Steps.ripreplaces_page_1
                step2Load = Steps.stage1tostage2_page_5
            Case Steps.ripreplaces_page_2
                step2Load = Steps.ripreplaces_page_1
            Case Steps.ripreplaces_page_3
                step2Load = Steps.ripreplaces_page_2
            Case Steps.ripreplaces_page_4
                step2Load = Steps.ripreplaces_page_3
            Case Steps.ripreplaces_page_5
                step2Load = Steps.ripreplaces_page_4
            Case Steps.patientcentered_page_1
                step2Load = Steps.ripreplaces_page_5
            Case Steps.patientcentered_page_2
                step2Load = Steps.patientcentered_page_1
            Case Steps.patientcentered_page_3
                step2Load = Steps.patientcentered_page_2
            Case Steps.patientcentered_page_4
                step2Load = Steps.patientcentered_page_3
            Case Steps.patientcentered_page_5
                step2Load = Steps.patientcentered_page_4
            Case Steps.success_strategies_page1
                step2Load = Steps.patientcentered_page_5
            Case Steps.success_strategies_page2
                step2Load = Steps.success_strategies_page1
            Case Steps.success_strategies_page3
                step2Load = Steps.success_strategies_page2
            Case Steps.moreinformation_page
                step2Load = Steps.success_strategies_page3
            Case Steps.ToolComplete
                step2Load = Steps.moreinformation_page
        End Select

        ' As in GotoNextStep, None leaves the current page and CurrentStep untouched.
        If Not step2Load = Steps.None Then LoadStep(step2Load)

        ShowLoadingMessage(False)
    End Sub

    ''' <summary>
    ''' Jumps to the first page of the clicked section. The menu text is trimmed and matched against
    ''' literal copies of the constructor's titles. A text that matches none loads nothing and keeps
    ''' the current page.
    ''' </summary>
    Private Sub GotoSection(sender As Object, e As ToolSectionMenuControl.NavigateSectionEventArgs) Handles ToolSectionMenuControl1.NavigateSectionRequest

        Select Case Trim(e.RequestedSection.Text)
            Case "Importance of Change Management"
                LoadStep(Steps.intro_page1)
            Case "Change Management Model"
                LoadStep(Steps.model_page1)
            Case "The Impact of Change"
                LoadStep(Steps.impact_page1)
            Case "Getting Started"
                LoadStep(Steps.getstarted_page_1)
            Case "Paper To EHR"
                LoadStep(Steps.papertoehr_page_1)
            Case "Stage 1 To Stage 2 MU"
                LoadStep(Steps.stage1tostage2_page_1)
            Case "Replace an Existing EHR"
                LoadStep(Steps.ripreplaces_page_1)
            Case "Patient-Centered Medical Home"
                LoadStep(Steps.patientcentered_page_1)
            Case "Managing Change Successfully"
                LoadStep(Steps.success_strategies_page1)
            Case "More Information"
                LoadStep(Steps.moreinformation_page)
            Case "Complete"
                LoadStep(Steps.ToolComplete)
        End Select

    End Sub

#Region "Print and Save Document Button Code"

    ''' <summary>
    ''' Print and export pass the same file name and OpenXml format to the base class, so both
    ''' buttons act on the same primer document.
    ''' </summary>
    Private Sub PrintDocument() Handles MyBase.PrintButtonClicked
        PrintPreviewDocument("FINAL Change Management Primer _04.10.2013_wo_TC.docx", DevExpress.XtraRichEdit.DocumentFormat.OpenXml)
    End Sub

    Private Sub SaveDocumentAs() Handles MyBase.ExportButtonClicked
        ExportDocument("FINAL Change Management Primer _04.10.2013_wo_TC.docx", DevExpress.XtraRichEdit.DocumentFormat.OpenXml)
    End Sub

#End Region

#Region "Goto Page from Jump-To-Page Dialog"

    ''' <summary>
    ''' The dialog's PageID is cast straight to Steps, so page IDs must use the Steps numbering; for
    ''' example, 34 opens the completion page.
    ''' </summary>
    Private Sub GotoPage(sender As Object, e As FormJumpToPage.JumpToPageEventArgs) Handles _formJumpToPage.JumpToPageRequested
        SavePage()
        LoadStep(CType(e.PageID, Steps))
    End Sub

    Private Sub SavePage()


    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Single entry point for showing a page. It first resets the shared controls: Previous and
    ''' Next enabled, the chart button hidden, and print and export shown with the primer labels and
    ''' image. Each case then changes only what differs for its page. It highlights the page's
    ''' section, creates a new page control and passes it to the base-class LoadStep overload that
    ''' takes a control. Finally it stores the step number and rebuilds the heading.
    ''' </summary>
    Private Overloads Sub LoadStep(ByVal stepToLoad As Steps)

        PreviousButton.Enabled = True
        NextButton.Enabled = True

        ChartButton.Visible = False

        Me.PrintButton.Visible = True
        Me.PrintButtonLabel = "Print Primer"
        Me.ExportButton.Visible = True
        Me.ExportButtonImage = My.Resources.SaveToImageSmall
        Me.ExportButtonLabel = "Export Primer"

            ' Only the introduction disables Previous and only the completion page disables Next;
            ' every other page keeps both enabled from the reset above.
            Select Case stepToLoad
                Case Steps.intro_page1
                    PreviousButton.Enabled = False

                    ' HighlightSection gets the section title by Sections index plus two numbers.
                    ' The first number is fixed for a section: 8 here, 16 for the model pages, 24
                    ' for impact, 30 for getting started, and 52 for every section after that. The
                    ' second rises with the page and reaches 100 on the section's last page. A
                    ' one-page section such as this one passes 100 at once.
                    Me.HighlightSection(Me.SectionNames(Sections.intro), 8, 100)
                    Me.stepToolintro1 = New ChangeManagementPrimerStepIntro(Me)

                    Me.LoadStep(stepToolintro1)

            ' The three model pages pass 34, 67 and 100 as the second number, thirds rounded up to
            ' whole values.
            Case Steps.model_page1
                Me.HighlightSection(Me.SectionNames(Sections.model), 16, 34)
                    Me.stepToolmodel1 = New ChangeManagementPrimerStepModel1(Me)

                    Me.LoadStep(stepToolmodel1)

            Case Steps.model_page2
                Me.HighlightSection(Me.SectionNames(Sections.model), 16, 67)
                    Me.stepToolmodel2 = New ChangeManagementPrimerStepModel2(Me)

                    Me.LoadStep(stepToolmodel2)

            Case Steps.model_page3
                Me.HighlightSection(Me.SectionNames(Sections.model), 16, 100)
                    Me.stepToolmodel3 = New ChangeManagementPrimerStepModel3(Me)

                    Me.LoadStep(stepToolmodel3)

            ' The four impact pages step the second number by 25: 25, 50, 75 and 100.
            Case Steps.impact_page1
                Me.HighlightSection(Me.SectionNames(Sections.impact), 24, 25)
                    Me.stepToolimpact1 = New ChangeManagementPrimerStepImpact1(Me)

                    Me.LoadStep(stepToolimpact1)

            Case Steps.impact_page2
                Me.HighlightSection(Me.SectionNames(Sections.impact), 24, 50)
                    Me.stepToolimpact2 = New ChangeManagementPrimerStepImpact2(Me)

                    Me.LoadStep(stepToolimpact2)

            Case Steps.impact_page3
                Me.HighlightSection(Me.SectionNames(Sections.impact), 24, 75)
                    Me.stepToolimpact3 = New ChangeManagementPrimerStepImpact3(Me)

                    Me.LoadStep(stepToolimpact3)

            Case Steps.impact_page4
                Me.HighlightSection(Me.SectionNames(Sections.impact), 24, 100)
                    Me.stepToolimpact4 = New ChangeManagementPrimerStepImpact4(Me)

                    Me.LoadStep(stepToolimpact4)

            Case Steps.getstarted_page_1
                Me.HighlightSection(Me.SectionNames(Sections.getstarted), 30, 100)
                    Me.stepToolgetstarted1 = New ChangeManagementPrimerStepGetStarted(Me)

                    Me.LoadStep(stepToolgetstarted1)

            ' The five-page sections step the second number by 20: 20, 40, 60, 80 and 100.
            Case Steps.papertoehr_page_1
                Me.HighlightSection(Me.SectionNames(Sections.papertoehr), 52, 20)
                    Me.stepToolpapertoehr1 = New ChangeManagementPrimerStepPaperToEHR1(Me)

                    Me.LoadStep(stepToolpapertoehr1)

            Case Steps.papertoehr_page_2
                Me.HighlightSection(Me.SectionNames(Sections.papertoehr), 52, 40)
                    Me.stepToolpapertoehr2 = New ChangeManagementPrimerStepPaperToEHR2(Me)

                    Me.LoadStep(stepToolpapertoehr2)

            Case Steps.papertoehr_page_3
                Me.HighlightSection(Me.SectionNames(Sections.papertoehr), 52, 60)
                    Me.stepToolpapertoehr3 = New ChangeManagementPrimerStepPaperToEHR3(Me)

                    Me.LoadStep(stepToolpapertoehr3)

            Case Steps.papertoehr_page_4
                Me.HighlightSection(Me.SectionNames(Sections.papertoehr), 52, 80)
                    Me.stepToolpapertoehr4 = New ChangeManagementPrimerStepPaperToEHR4(Me)

                    Me.LoadStep(stepToolpapertoehr4)

            Case Steps.papertoehr_page_5
                Me.PrintButton.Visible = True
                Me.HighlightSection(Me.SectionNames(Sections.papertoehr), 52, 100)
                    Me.stepToolpapertoehr5 = New ChangeManagementPrimerStepPaperToEHR5(Me)

                    Me.LoadStep(stepToolpapertoehr5)

            Case Steps.stage1tostage2_page_1
                Me.HighlightSection(Me.SectionNames(Sections.stage1tostage2), 52, 20)
                    Me.stepToolstage1tostage21 = New ChangeManagementPrimerStepStage1ToStage21(Me)

                    Me.LoadStep(stepToolstage1tostage21)

            Case Steps.stage1tostage2_page_2
                Me.HighlightSection(Me.SectionNames(Sections.stage1tostage2), 52, 40)
                    Me.stepToolstage1tostage22 = New ChangeManagementPrimerStepStage1ToStage22(Me)

                    Me.LoadStep(stepToolstage1tostage22)

            Case Steps.stage1tostage2_page_3
                Me.HighlightSection(Me.SectionNames(Sections.stage1tostage2), 52, 60)
                    Me.stepToolstage1tostage23 = New ChangeManagementPrimerStepStage1ToStage23(Me)

                    Me.LoadStep(stepToolstage1tostage23)

            Case Steps.stage1tostage2_page_4
                Me.HighlightSection(Me.SectionNames(Sections.stage1tostage2), 52, 80)
                    Me.stepToolstage1tostage24 = New ChangeManagementPrimerStepStage1ToStage24(Me)

                    Me.LoadStep(stepToolstage1tostage24)

            Case Steps.stage1tostage2_page_5
                Me.PrintButton.Visible = True
                Me.HighlightSection(Me.SectionNames(Sections.stage1tostage2), 52, 100)
                    Me.stepToolstage1tostage25 = New ChangeManagementPrimerStepStage1ToStage25(Me)

                    Me.LoadStep(stepToolstage1tostage25)

            Case Steps.ripreplaces_page_1
                Me.HighlightSection(Me.SectionNames(Sections.ripreplaces), 52, 20)
                    Me.stepToolripreplaces1 = New ChangeManagementPrimerStepRipReplace1(Me)

                    Me.LoadStep(stepToolripreplaces1)

            Case Steps.ripreplaces_page_2
                Me.HighlightSection(Me.SectionNames(Sections.ripreplaces), 52, 40)
                    Me.stepToolripreplaces2 = New ChangeManagementPrimerStepRipReplace2(Me)

                    Me.LoadStep(stepToolripreplaces2)

            Case Steps.ripreplaces_page_3
                Me.HighlightSection(Me.SectionNames(Sections.ripreplaces), 52, 60)
                    Me.stepToolripreplaces3 = New ChangeManagementPrimerStepRipReplace3(Me)

                    Me.LoadStep(stepToolripreplaces3)

            Case Steps.ripreplaces_page_4
                Me.HighlightSection(Me.SectionNames(Sections.ripreplaces), 52, 80)
                    Me.stepToolripreplaces4 = New ChangeManagementPrimerStepRipReplace4(Me)

                    Me.LoadStep(stepToolripreplaces4)

            Case Steps.ripreplaces_page_5
                Me.HighlightSection(Me.SectionNames(Sections.ripreplaces), 52, 100)
                    Me.stepToolripreplaces5 = New ChangeManagementPrimerStepRipReplace5(Me)

                    Me.LoadStep(stepToolripreplaces5)

            Case Steps.patientcentered_page_1
                Me.HighlightSection(Me.SectionNames(Sections.patientcentered), 52, 20)
                    Me.stepToolpatientcentered1 = New ChangeManagementPrimerStepPatientCentered1(Me)

                    Me.LoadStep(stepToolpatientcentered1)

            Case Steps.patientcentered_page_2
                Me.HighlightSection(Me.SectionNames(Sections.patientcentered), 52, 40)
                    Me.stepToolpatientcentered2 = New ChangeManagementPrimerStepPatientCentered2(Me)

                    Me.LoadStep(stepToolpatientcentered2)

            Case Steps.patientcentered_page_3
                Me.HighlightSection(Me.SectionNames(Sections.patientcentered), 52, 60)
                    Me.stepToolpatientcentered3 = New ChangeManagementPrimerStepPatientCentered3(Me)

                    Me.LoadStep(stepToolpatientcentered3)

            Case Steps.patientcentered_page_4
                Me.HighlightSection(Me.SectionNames(Sections.patientcentered), 52, 80)
                    Me.stepToolpatientcentered4 = New ChangeManagementPrimerStepPatientCentered4(Me)

                    Me.LoadStep(stepToolpatientcentered4)

            Case Steps.patientcentered_page_5
                Me.PrintButton.Visible = True
                Me.HighlightSection(Me.SectionNames(Sections.patientcentered), 52, 100)
                    Me.stepToolpatientcentered5 = New ChangeManagementPrimerStepPatientCentered5(Me)

                    Me.LoadStep(stepToolpatientcentered5)

            ' The three success strategy pages reuse the model section's 34, 67 and 100.
            Case Steps.success_strategies_page1
                Me.HighlightSection(Me.SectionNames(Sections.success_strategies), 52, 34)

                    Me.stepToolsuccess_strategies1 = New ChangeManagementPrimerStepSuccessStrategies1(Me)

                    Me.LoadStep(stepToolsuccess_strategies1)

            Case Steps.success_strategies_page2
                Me.HighlightSection(Me.SectionNames(Sections.success_strategies), 52, 67)

                    Me.stepToolsuccess_strategies2 = New ChangeManagementPrimerStepSuccessStrategies2(Me)

                    Me.LoadStep(stepToolsuccess_strategies2)

            Case Steps.success_strategies_page3
                Me.HighlightSection(Me.SectionNames(Sections.success_strategies), 52, 100)

                    Me.stepToolsuccess_strategies3 = New ChangeManagementPrimerStepSuccessStrategies3(Me)

                    Me.LoadStep(stepToolsuccess_strategies3)

            Case Steps.moreinformation_page
                Me.HighlightSection(Me.SectionNames(Sections.moreinformation), 52, 100)
                    Me.stepToolmoreinformation = New ChangeManagementPrimerStepMoreInformation(Me)

                    Me.LoadStep(stepToolmoreinformation)

            ' The completion page disables Next and passes 100 for both numbers. Assigning the new
            ' instance to the WithEvents field hooks its link clicks to
            ' GotoPageFromTextLinkRequest.
            Case Steps.ToolComplete
                Me.NextButton.Enabled = False
                Me.HighlightSection(Me.SectionNames(Sections.ToolComplete), 100, 100)
                Me.stepToolToolComplete = New ChangeManagementPrimerStepComplete(Me)

                Me.LoadStep(stepToolToolComplete)

        End Select

        ' Every navigation route ends here, so CurrentStep holds the last requested step, the
        ' number GotoNextStep and GotoPreviousStep read on the next click. A value with no
        ' matching case is still stored even though no new page was shown. The heading is
        ' regenerated afterwards from the section and page just set.
        Me.CurrentStep = stepToLoad

        ' Generate the Header and Subheading for the Tool based on the current Section and Subsection
        Me.GenerateHeadingAndSubheading(Nothing)

    End Sub

#End Region

End Class
