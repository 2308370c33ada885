Imports RendaVia.ToolSectionMenuControl
Imports RendaVia.Common
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraRichEdit

Partial Public Class ProjectManagementTool

    'define the Sections in this tool
    Private Enum Sections
        ''' <summary>
        ''' Section order here matches the order the sections are added to the menu in the Load
        ''' handler.
        ''' </summary>
        Introduction = 0
        Template = 1
        Timeline = 2
        ToolComplete = 3
    End Enum

    'Define the Steps on the Tool
    Private Enum Steps
        ''' <summary>
        ''' The numeric values are what CurrentStep, InitialStep and JumpToPage page IDs carry: 1 is
        ''' the introduction and 4 is the completion page. None (0) means "stay where you are", and
        ''' an InitialStep of 0 means "start at the introduction".
        ''' </summary>
        None = 0
        ToolIntroduction = 1
        ProjectManagementTemplate = 2
        ProjectManagementTimeline = 3
        ToolComplete = 4
    End Enum

    Private tabpos As Integer = 0

    ' Section titles

    Private sectionTitleIntroduction As String = "Introduction"
    ''' <summary>
    ''' Each title is used three ways: as the menu text, as the key LoadStep uses to find its
    ''' section, and as the text GotoSection matches. Editing a title here keeps all three in step.
    ''' </summary>
    Private sectionTitleTemplate As String = "Project Management Templates"
    Private sectionTitleTimeline As String = "Implementation Timeline"
    Private sectionTitleComplete As String = "Complete"

    ' Section titles
    Private SectionNames As String() = New String() {sectionTitleIntroduction, sectionTitleTemplate, sectionTitleTimeline, sectionTitleComplete}

    ''' <summary>
    ''' Filled once in the Load handler, before any LoadStep call, because LoadStep looks sections
    ''' up by title and would dereference Nothing if a title were missing.
    ''' </summary>
    Private sectionList As New List(Of Section)

    'Tool steps 
    Private stepToolIntroduction As ProjectManagementStepToolIntroduction
    ''' <summary>
    ''' Each of these fields is replaced by a fresh instance every time its step is loaded, so a
    ''' step's LoadData runs again on every visit.
    ''' </summary>
    Private stepProjectManagementTemplate As ProjectManagementStepTemplate
    ''' <summary>
    ''' Navigation, print and chart read this only while CurrentStep is the timeline step, which
    ''' means LoadStep has already assigned it.
    ''' </summary>
    Private stepProjectManagementTimeline As CommonStepTimeline
    ''' <summary>
    ''' It is declared WithEvents so that GotoPageFromTextLinkRequest follows whichever completion
    ''' page instance is assigned last.
    ''' </summary>
    Private WithEvents stepToolComplete As ProjectManagementStepToolComplete


    ''' <summary>
    ''' InitialStep is a Steps value; it is stored by the base class and read in the Load handler.
    ''' </summary>
    Public Sub New(ByVal db As DB, Optional ByVal InitialStep As Integer = 0)
        MyBase.New(db, InitialStep)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Order matters here: sections must be added and drawn before the first LoadStep, because
    ''' LoadStep highlights a section by its title. The layout is then sized, and only after that
    ''' are the shortcut keys wired.
    ''' </summary>
    Private Sub ProviderIncentiveTool_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.ToolID = Tools.ProjectManagementPlan
        AutoGenerateHeadingAndSubheading = True

        Me.FindForm().Text = "Practice Transformation Toolkit - EHR Project Management and Implementation Plans"

        sectionList.Add(New Section(sectionTitleIntroduction, My.Resources.section_signpost3))
        sectionList.Add(New Section(sectionTitleTemplate, My.Resources.section_template))
        sectionList.Add(New Section(sectionTitleTimeline, My.Resources.section_gantt))
        sectionList.Add(New Section(sectionTitleComplete, My.Resources.section_throphy2))

        DrawSections(sectionList)

        ' Defaults to the introduction (1). LoadStep then overwrites CurrentStep with whichever
        ' step it actually loads.
        CurrentStep = Steps.ToolIntroduction

        'Load first step
        If InitialStep = 0 Then
            LoadStep(CurrentStep)
        Else
            ' For example, InitialStep = 3 opens the timeline directly. A value outside 1..4
            ' matches no case, so no step control is loaded.
            LoadStep(InitialStep)
        End If

        'Organise the display
        Me.ToolSectionMenuWidth = 300
        DisplayPanelsAccordingToFormSize()

        'Tool buttons
        AddHandler FormMain.AltNPressed, AddressOf GotoNextStepShortCutKeyPressed
        AddHandler FormMain.AltPPressed, AddressOf GotoPreviousStepShortCutKeyPressed
        AddHandler FormMain.AltTPressed, AddressOf PrintShortCutKeyPressed
        AddHandler FormMain.AltEPressed, AddressOf ExportShortCutKeyPressed

        Me.Focus()

    End Sub

    Private Sub ProjectManagementTool_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        'disable the keyboard events
        RemoveHandler FormMain.AltNPressed, AddressOf GotoNextStepShortCutKeyPressed
        RemoveHandler FormMain.AltPPressed, AddressOf GotoPreviousStepShortCutKeyPressed
        RemoveHandler FormMain.AltTPressed, AddressOf PrintShortCutKeyPressed
        RemoveHandler FormMain.AltEPressed, AddressOf ExportShortCutKeyPressed
    End Sub
    ''' <summary>
    ''' Each shortcut checks the matching button first, so Alt+N on the completion page does
    ''' nothing, because LoadStep disabled Next there.
    ''' </summary>
    Private Sub GotoNextStepShortCutKeyPressed()
        If Me.NextButton.Enabled Then GotoNextStep()

    End Sub
    Private Sub GotoPreviousStepShortCutKeyPressed()
        If Me.PreviousButton.Enabled Then GotoPreviousStep()

    End Sub
    ''' <summary>
    ''' LoadStep only toggles the print button's visibility. PrintGrid itself acts only on the
    ''' timeline step, so Alt+T does nothing on the other steps.
    ''' </summary>
    Private Sub PrintShortCutKeyPressed()
        If Me.PrintButton.Enabled Then PrintGrid()

    End Sub
    Private Sub ExportShortCutKeyPressed()
        If Me.ExportButton.Enabled Then ExportGrid()

    End Sub
    ''' <summary>
    ''' Steps move forward in a fixed order: 1→2→3→4. On the completion page no case matches,
    ''' nextstep stays None, and nothing is reloaded.
    ''' </summary>
    Private Sub GotoNextStep() Handles MyBase.NextButtonClicked

        ShowLoadingMessage(True)

        'find next step
        Dim nextstep As Steps = Steps.None
        Select Case CurrentStep
            Case Steps.ToolIntroduction
                nextstep = Steps.ProjectManagementTemplate
            Case Steps.ProjectManagementTemplate
                nextstep = Steps.ProjectManagementTimeline
            Case Steps.ProjectManagementTimeline
                ' The timeline is the only step that saves here. It must save before LoadStep
                ' replaces it with a new step control.
                stepProjectManagementTimeline.SaveData()
                nextstep = Steps.ToolComplete
        End Select

        'load next step
        If nextstep <> Steps.None Then LoadStep(nextstep)

        ShowLoadingMessage(False)

    End Sub

    ''' <summary>
    ''' This mirrors GotoNextStep. From the introduction, prevstep stays None, so nothing reloads.
    ''' </summary>
    Private Sub GotoPreviousStep() Handles MyBase.PreviousButtonClicked

        ShowLoadingMessage(True)

        'find previous step
        Dim prevstep As Steps = Steps.None
        Select Case CurrentStep
            Case Steps.ToolIntroduction
                prevstep = Steps.None

            Case Steps.ProjectManagementTemplate
                prevstep = Steps.ToolIntroduction

            Case Steps.ProjectManagementTimeline
                stepProjectManagementTimeline.SaveData()
                prevstep = Steps.ProjectManagementTemplate

            Case Steps.ToolComplete
                prevstep = Steps.ProjectManagementTimeline
        End Select

        'load previous step
        If prevstep <> Steps.None Then LoadStep(prevstep)

        ShowLoadingMessage(False)
    End Sub

    ''' <summary>
    ''' Unlike button navigation, the menu saves whatever step is loaded, using SaveStep. A menu
    ''' label that matches no title still triggers the save but loads nothing.
    ''' </summary>
    Private Sub GotoSection(ByVal sender As Object, ByVal e As ToolSectionMenuControl.NavigateSectionEventArgs) Handles ToolSectionMenuControl1.NavigateSectionRequest

        'save data from current step
        SaveStep()

        ' Trim lets a label with leading or trailing spaces still match its title string.
        Select Case Trim(e.RequestedSection.Text)
            Case sectionTitleIntroduction
                LoadStep(Steps.ToolIntroduction)
            Case sectionTitleTemplate
                LoadStep(Steps.ProjectManagementTemplate)
            Case sectionTitleTimeline
                LoadStep(Steps.ProjectManagementTimeline)
            Case sectionTitleComplete
                LoadStep(Steps.ToolComplete)
        End Select

    End Sub
    ''' <summary>
    ''' Printing is supported only on the timeline step. Every other step falls through without
    ''' action.
    ''' </summary>
    Private Sub PrintGrid() Handles MyBase.PrintButtonClicked

        ''find Current Page
        Select Case CurrentStep
            Case Steps.ProjectManagementTimeline

                stepProjectManagementTimeline.Print()
        End Select

    End Sub

    ''' <summary>
    ''' The chart button is shown only on the timeline step, and only that step responds here.
    ''' </summary>
    Private Sub Chart() Handles MyBase.ChartButtonClicked
        ''find Current Page
        Select Case CurrentStep
            Case Steps.ProjectManagementTimeline

                stepProjectManagementTimeline.chart()
        End Select

    End Sub

    Private Sub ExportGrid() Handles MyBase.ExportButtonClicked

    End Sub

    ''' <summary>
    ''' This is a generic save through the base class's LoadedStep. If nothing is loaded, or the
    ''' control is not a ToolStepControl, nothing is saved. A failure only shows a message, so the
    ''' caller goes on to load the next step anyway.
    ''' </summary>
    Private Sub SaveStep()
        Try
            ''find Current Page
            If TypeOf (LoadedStep) Is ToolStepControl Then DirectCast(LoadedStep, ToolStepControl).SaveData()

        Catch ex As Exception
            ShowMessage(Common.Tools.SharedNotToolSpecific, "Could not save data on this page.", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' PageID is treated as a Steps value: the current step is saved first, then the requested one
    ''' is loaded.
    ''' </summary>
    Private Sub GotoPage(ByVal sender As Object, ByVal e As FormJumpToPage.JumpToPageEventArgs) Handles _formJumpToPage.JumpToPageRequested

        'save data from current step
        SaveStep()

        LoadStep(e.PageID)

    End Sub
    ''' <summary>
    ''' Goto a page if '#???' link clicked
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GotoPageFromTextLinkRequest(ByVal sender As Object, ByVal e As DevExpress.XtraRichEdit.HyperlinkClickEventArgs) Handles stepToolComplete.LinkClick
        'get text after # char
        Dim url As String = e.Hyperlink.NavigateUri.ToString.Substring(7).ToUpper()

        ' The first seven characters of the link are dropped and the rest is upper-cased, so the
        ' match ignores case. A link shorter than seven characters would throw. Links other than
        ' VENDORMANAGEMENT are not marked handled.
        Select Case url
            Case "VENDORMANAGEMENT"
                'open vendor management tool
                e.Handled = True
                ' Handled is set before the dialog, so the link is consumed even if the user
                ' cancels. The format arguments are this tool's name, then the vendor tool's name,
                ' and the launch request is raised only on OK.
                If Common.ShowMessage(Tools.ProjectManagementPlan, String.Format(GetLaunchToolConfirmationDialogText(False),
                                                                         GetToolName(Tools.ProjectManagementPlan),
                                                                         GetToolName(Tools.VendorManagement)), MessageBoxButtons.OKCancel,
                                                                         MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.OK Then
                    'tell tool container to open selected tool
                    RaiseLaunchToolRequestEvent(Me, New ToolControl.LaunchToolRequestEventArgs(Tools.VendorManagement))

                End If
        End Select

    End Sub
    ''' <summary>
    ''' Every call first resets the buttons to the defaults: Previous and Next enabled, Print,
    ''' Export and Chart hidden. Each case then changes only what its step needs. The second
    ''' HighlightSection argument shows progress in quarters: 25, 50, 75 and 100 out of 100.
    ''' </summary>
    Private Sub LoadStep(ByVal stepToLoad As Steps)

        'make sure Prev Button is shown - may have been hidden when exit screen shown
        PreviousButton.Enabled = True
        NextButton.Enabled = True

        PrintButton.Visible = False
        ExportButton.Visible = False
        ChartButton.Visible = False

        'load new step
        Select Case stepToLoad
            Case Steps.ToolIntroduction
                PreviousButton.Enabled = False
                ' Find returns the entry whose title equals the constant, so the title passed on
                ' is that same string. Find needs sectionList to be filled already.
                HighlightSection(sectionList.Find(Function(m) m.Title = sectionTitleIntroduction).Title, 25, 100)

                stepToolIntroduction = New ProjectManagementStepToolIntroduction(Me)
                MyBase.LoadStep(stepToolIntroduction)

            Case Steps.ProjectManagementTemplate
                HighlightSection(sectionList.Find(Function(m) m.Title = sectionTitleTemplate).Title, 50, 100)

                stepProjectManagementTemplate = New ProjectManagementStepTemplate(Me)
                MyBase.LoadStep(stepProjectManagementTemplate)

            Case Steps.ProjectManagementTimeline

                ' The chart and print buttons appear only on the timeline step, matching the steps
                ' that Chart and PrintGrid act on.
                ChartButton.Visible = True
                ChartButtonLabel = "Gantt Chart"
                ChartButtonImage = My.Resources.section_gantt

                PrintButton.Visible = True
                PrintButtonLabel = "Print Timeline"

                HighlightSection(sectionList.Find(Function(m) m.Title = sectionTitleTimeline).Title, 75, 100)

                stepProjectManagementTimeline = New CommonStepTimeline(Me)
                MyBase.LoadStep(stepProjectManagementTimeline)

            Case Steps.ToolComplete
                NextButton.Enabled = False
                HighlightSection(sectionList.Find(Function(m) m.Title = sectionTitleComplete).Title, 100, 100)

                stepToolComplete = New ProjectManagementStepToolComplete(Me)
                MyBase.LoadStep(stepToolComplete)

        End Select

        ' This is set after the step control is loaded, and the navigation, print and chart
        ' handlers branch on it. The heading is generated last so that it reflects the new step.
        CurrentStep = stepToLoad

        'add heading and subheading
        GenerateHeadingAndSubheading(Nothing)
    End Sub


End Class
