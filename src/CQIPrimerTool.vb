Imports DevExpress.XtraRichEdit

''' <summary>
''' Runs the primer as a fixed sequence of fifteen pages. Next, Previous, the section menu,
''' jump-to-page and the Alt shortcuts all end in LoadStep. LoadStep builds a fresh page control,
''' sets button state and the section highlight, and then records CurrentStep, which the next
''' navigation reads.
''' </summary>
Public Class CQIPrimerTool
    Inherits ToolControl

    ''' <summary>
    ''' Member order matches SectionNames and sectionList, indices 0 to 11, one per menu entry.
    ''' </summary>
    Private Enum Sections
        CQIIntroduction
        CQIandMU
        CQIinPractice
        LeadingCQIStrategies
        IHIModel
        LeanModel
        SixSigma
        BaldridgeQualityModel
        WhichIsRight
        DataBestPractices
        References
        ToolComplete
    End Enum

    ''' <summary>
    ''' Page sequence. None is 0 and means "no move" in the navigation methods, so real pages start
    ''' at 1; an integer InitialStep of 1 is CQIIntroduction. Some sections span two pages, e.g.
    ''' CQIinPractice and CQIinAction both highlight section 2.
    ''' </summary>
    Private Enum Steps
        None
        CQIIntroduction
        WhatisCQI
        CQIandMU
        CQIinPractice
        CQIinAction
        LeadingCQIStrategies
        IHIModel
        LeanModel
        SixSigma
        BaldridgeQualityModel
        WhichIsRight
        DataBestPractices
        ResourcesBestPractices
        References
        ToolComplete
    End Enum

    ''' <summary>
    ''' Menu titles, shown through sectionList and indexed through SectionNames by LoadStep.
    ''' GotoSection compares literal copies of these strings, so a title edited here must also be
    ''' edited there or its menu entry stops navigating.
    ''' </summary>
    Dim sectionTitleIntroduction As String = "CQI Introduction"
    Dim sectionTitleMU As String = "CQI and Meaningful Use"
    Dim sectionTitlePractice As String = "CQI in Practice and Action"
    Dim sectionTitleStrategies As String = "Leading CQI Strategies"
    Dim sectionTitlePaperIHI As String = "IHI Model"
    Dim sectionTitleLean As String = "Lean Model"
    Dim sectionTitleSixSigma As String = "Six Sigma"
    Dim sectionTitleBaldrige As String = "Baldridge Quality Model"
    Dim sectionTitleRightForMe As String = "Which is Right for Me?"
    Dim sectionTitleBest As String = "Best Practices"
    Dim sectionTitleReferences As String = "References"
    Dim sectionTitleComplete As String = "Complete"
    ''' <summary>
    ''' Index order must match the Sections enum and sectionList, because LoadStep uses fixed
    ''' indices such as SectionNames(9) for both best-practices pages.
    ''' </summary>
    Dim SectionNames() As String = New String() {sectionTitleIntroduction, sectionTitleMU, sectionTitlePractice, sectionTitleStrategies, sectionTitlePaperIHI, sectionTitleLean, sectionTitleSixSigma, sectionTitleBaldrige, sectionTitleRightForMe, sectionTitleBest, sectionTitleReferences, sectionTitleComplete}
    ''' <summary>
    ''' Filled once in Load and handed to DrawSections; entry order is menu order.
    ''' </summary>
    Dim sectionList As New List(Of ToolSectionMenuControl.Section)


    ''' <summary>
    ''' Each field holds the page control last built for its step. LoadStep constructs a new
    ''' instance on every visit, so returning to a page recreates it instead of reusing the old one.
    ''' </summary>
    Private stepToolCQIIntroduction As CQIPrimerStepIntroduction1
    Private stepToolWhatisCQI As CQIPrimerStepIntroduction2
    Private stepToolCQIandMU As CQIPrimerStepIntroduction3
    Private stepToolCQIinPractice As CQIPrimerStepIntroduction4
    Private stepToolCQIinAction As CQIPrimerStepIntroduction5
    Private stepToolLeadingCQIStrategies As CQIPrimerStepLeadingStrategies1
    Private stepToolIHIModel As CQIPrimerStepLeadingStrategies2
    Private stepToolLeanModel As CQIPrimerStepLeadingStrategies3
    Private stepToolSixSigma As CQIPrimerStepLeadingStrategies4
    Private stepToolBaldridgeQualityModel As CQIPrimerStepLeadingStrategies5
    Private stepToolWhichIsRight As CQIPrimerStepWhichStrategy
    Private stepToolDataBestPractices As CQIPrimerStepStrategyConsiderations1
    Private stepToolResourcesBestPractices As CQIPrimerStepStrategyConsiderations2
    Private stepToolReferences As CQIPrimerStepReferences
    ''' <summary>
    ''' Declared WithEvents, so each new instance assigned in LoadStep gets
    ''' GotoPageFromTextLinkRequest attached to its LinkClick.
    ''' </summary>
    Private WithEvents stepToolToolComplete As CQIPrimerToolStepComplete

    ''' <summary>
    ''' InitialStep is passed to the base class and read back in Load, where 0 means start at the
    ''' introduction.
    ''' </summary>
    Public Sub New(ByVal db As DB, Optional ByVal InitialStep As Integer = 0)
        MyBase.New(db, InitialStep)
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs once when the control loads: registers the tool ID, builds the section menu, opens the
    ''' first page, lays out the panels and subscribes to the main form's shortcut events.
    ''' </summary>
    Private Sub ProviderIncentiveTool_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.ToolID = Common.Tools.ContinuousQualityImprovementPrimer
        Me.AutoGenerateHeadingAndSubheading = True
        Me.FindForm().Text = "Practice Transformation Toolkit - Continuous Quality Improvement Strategies Primer"

        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleIntroduction, My.Resources.section_signpost3))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleMU, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitlePractice, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleStrategies, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitlePaperIHI, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleLean, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleSixSigma, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleBaldrige, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleRightForMe, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleBest, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleReferences, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleComplete, My.Resources.section_throphy2))
        Me.DrawSections(sectionList)

        ' Set before the first LoadStep so CurrentStep already holds a real step; LoadStep then
        ' overwrites it with the page it loads.
        Me.CurrentStep = Steps.CQIIntroduction

        If Me.InitialStep = 0 Then
            LoadStep(Steps.CQIIntroduction)
        Else
            ' The integer is taken as a Steps value. A value with no matching case in LoadStep
            ' builds no page but is still stored in CurrentStep, after which Next and Previous
            ' find no case and do nothing.
            LoadStep(Me.InitialStep)
        End If
        Me.ToolSectionMenuWidth = 320
        Me.DisplayPanelsAccordingToFormSize()

        'Listen to short-cut key presses
        AddHandler FormMain.AltNPressed, AddressOf GotoNextStepShortCutKeyPressed
        AddHandler FormMain.AltPPressed, AddressOf GotoPreviousStepShortCutKeyPressed
        AddHandler FormMain.AltTPressed, AddressOf PrintShortCutKeyPressed
        AddHandler FormMain.AltEPressed, AddressOf ExportShortCutKeyPressed
        Me.Focus()
    End Sub

    Private Sub CQIPrimerTool_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        'disable the keyboard events
        RemoveHandler FormMain.AltNPressed, AddressOf GotoNextStepShortCutKeyPressed
        RemoveHandler FormMain.AltPPressed, AddressOf GotoPreviousStepShortCutKeyPressed
        RemoveHandler FormMain.AltTPressed, AddressOf PrintShortCutKeyPressed
        RemoveHandler FormMain.AltEPressed, AddressOf ExportShortCutKeyPressed
    End Sub

    ''' <summary>
    ''' The shortcut handlers check their button's Enabled state, so a key does nothing wherever
    ''' LoadStep disabled the button, e.g. Alt+N on the Complete page.
    ''' </summary>
    Private Sub GotoNextStepShortCutKeyPressed()
        If NextButton.Enabled Then
            Me.GotoNextStep()
        End If
    End Sub

    Private Sub GotoPreviousStepShortCutKeyPressed()
        If PreviousButton.Enabled Then
            Me.GotoPreviousStep()
        End If
    End Sub

    Private Sub PrintShortCutKeyPressed()
        If PrintButton.Enabled Then
            Me.PrintDocument()
        End If
    End Sub

    Private Sub ExportShortCutKeyPressed()
        If ExportButton.Enabled Then
            Me.SaveDocumentAs()
        End If
    End Sub

    ''' <summary>
    ''' Looks up the page after CurrentStep and loads it. ToolComplete has no case, so on the last
    ''' page stepToLoad stays None and nothing loads. The loading message is cleared after the
    ''' lookup whether or not a page was loaded.
    ''' </summary>
    Private Sub GotoNextStep() Handles MyBase.NextButtonClicked
        Common.ShowLoadingMessage(True)
        Dim stepToLoad As Steps = Steps.None

        ' This table must agree with GotoPreviousStep's reverse table and the Steps order. A new
        ' page must be added to both tables, to LoadStep and, if it has a menu title, to
        ' GotoSection.
        Select Case Me.CurrentStep
            Case Steps.CQIIntroduction : stepToLoad = Steps.WhatisCQI
            Case Steps.WhatisCQI : stepToLoad = Steps.CQIandMU
            Case Steps.CQIandMU : stepToLoad = Steps.CQIinPractice
            Case Steps.CQIinPractice : stepToLoad = Steps.CQIinAction
            Case Steps.CQIinAction : stepToLoad = Steps.LeadingCQIStrategies
            Case Steps.LeadingCQIStrategies : stepToLoad = Steps.IHIModel
            Case Steps.IHIModel : stepToLoad = Steps.LeanModel
            Case Steps.LeanModel : stepToLoad = Steps.SixSigma
            Case Steps.SixSigma : stepToLoad = Steps.BaldridgeQualityModel
            Case Steps.BaldridgeQualityModel : stepToLoad = Steps.WhichIsRight
            Case Steps.WhichIsRight : stepToLoad = Steps.DataBestPractices
            Case Steps.DataBestPractices : stepToLoad = Steps.ResourcesBestPractices
            Case Steps.ResourcesBestPractices : stepToLoad = Steps.References
            Case Steps.References : stepToLoad = Steps.ToolComplete
        End Select

        If stepToLoad <> Steps.None Then LoadStep(stepToLoad)
        Common.ShowLoadingMessage(False)
    End Sub

    ''' <summary>
    ''' Reverse of GotoNextStep: CQIIntroduction maps explicitly to None, so Previous on the first
    ''' page loads nothing.
    ''' </summary>
    Private Sub GotoPreviousStep() Handles MyBase.PreviousButtonClicked
        Common.ShowLoadingMessage(True)
        Dim stepToLoad As Steps = Steps.None

        Select Case Me.CurrentStep
            Case Steps.CQIIntroduction : stepToLoad = Steps.None
            Case Steps.WhatisCQI : stepToLoad = Steps.CQIIntroduction
            Case Steps.CQIandMU : stepToLoad = Steps.WhatisCQI
            Case Steps.CQIinPractice : stepToLoad = Steps.CQIandMU
            Case Steps.CQIinAction : stepToLoad = Steps.CQIinPractice
            Case Steps.LeadingCQIStrategies : stepToLoad = Steps.CQIinAction
            Case Steps.IHIModel : stepToLoad = Steps.LeadingCQIStrategies
            Case Steps.LeanModel : stepToLoad = Steps.IHIModel
            Case Steps.SixSigma : stepToLoad = Steps.LeanModel
            Case Steps.BaldridgeQualityModel : stepToLoad = Steps.SixSigma
            Case Steps.WhichIsRight : stepToLoad = Steps.BaldridgeQualityModel
            Case Steps.DataBestPractices : stepToLoad = Steps.WhichIsRight
            Case Steps.ResourcesBestPractices : stepToLoad = Steps.DataBestPractices
            Case Steps.References : stepToLoad = Steps.ResourcesBestPractices
            Case Steps.ToolComplete : stepToLoad = Steps.References
        End Select

        If stepToLoad <> Steps.None Then LoadStep(stepToLoad)
        Common.ShowLoadingMessage(False)
    End Sub

    ''' <summary>
    ''' Menu clicks arrive with the section's text, trimmed and compared to literal titles. A
    ''' two-page section opens on its first page, e.g. "CQI in Practice and Action" loads
    ''' CQIinPractice, not CQIinAction. Text that matches no branch loads nothing.
    ''' </summary>
    Private Sub GotoSection(ByVal sender As Object, ByVal e As ToolSectionMenuControl.NavigateSectionEventArgs) Handles ToolSectionMenuControl1.NavigateSectionRequest
        Dim sectionName As String = Trim(e.RequestedSection.Text)
        If sectionName = "CQI Introduction" Then
            Me.LoadStep(Steps.CQIIntroduction)
        ElseIf sectionName = "What is CQI?" Then
            Me.LoadStep(Steps.WhatisCQI)
        ElseIf sectionName = "CQI and Meaningful Use" Then
            Me.LoadStep(Steps.CQIandMU)
        ElseIf sectionName = "CQI in Practice and Action" Then
            Me.LoadStep(Steps.CQIinPractice)
        ElseIf sectionName = "CQI in Action" Then
            Me.LoadStep(Steps.CQIinAction)
        ElseIf sectionName = "Leading CQI Strategies" Then
            Me.LoadStep(Steps.LeadingCQIStrategies)
        ElseIf sectionName = "IHI Model" Then
            Me.LoadStep(Steps.IHIModel)
        ElseIf sectionName = "Lean Model" Then
            Me.LoadStep(Steps.LeanModel)
        ElseIf sectionName = "Six Sigma" Then
            Me.LoadStep(Steps.SixSigma)
        ElseIf sectionName = "Baldridge Quality Model" Then
            Me.LoadStep(Steps.BaldridgeQualityModel)
        ElseIf sectionName = "Which is Right for Me?" Then
            Me.LoadStep(Steps.WhichIsRight)
        ElseIf sectionName = "Best Practices" Then
            Me.LoadStep(Steps.DataBestPractices)
        ElseIf sectionName = "Resources Best Practices" Then
            Me.LoadStep(Steps.ResourcesBestPractices)
        ElseIf sectionName = "References" Then
            Me.LoadStep(Steps.References)
        ElseIf sectionName = "Complete" Then
            Me.LoadStep(Steps.ToolComplete)
        End If
    End Sub

    ''' <summary>
    ''' PageID is used directly as a Steps value, so page IDs must follow the Steps numbering: 1 is
    ''' CQIIntroduction and 15 is ToolComplete.
    ''' </summary>
    Private Sub GotoPage(ByVal sender As System.Object, ByVal e As FormJumpToPage.JumpToPageEventArgs) Handles _formJumpToPage.JumpToPageRequested
        Me.SavePage()
        Me.LoadStep(e.PageID)
    End Sub

    Private Sub SavePage()
    End Sub

    ''' <summary>
    ''' Handles links clicked in the Complete page's rich text.
    ''' </summary>
    Private Sub GotoPageFromTextLinkRequest(ByVal sender As Object, ByVal e As HyperlinkClickEventArgs) Handles stepToolToolComplete.LinkClick
        Dim linkText As String = e.Hyperlink.NavigateUri.ToString.Substring(7).ToUpper
        ' Drops the first seven characters of the URI text and upper-cases the rest, so the anchor
        ' match ignores case. A URI string shorter than seven characters makes Substring throw.
        Dim linkAnchor As String = e.Hyperlink.NavigateUri.ToString.Substring(7).ToUpper
        ' Only the ROADMAP anchor is intercepted here; any other link is left unmarked by this
        ' method.
        If linkAnchor = "ROADMAP" Then
            e.Handled = True
            ' The confirmation text is the shared launch template, formatted with this tool's name
            ' and then the roadmap tool's name. The launch request is raised only on OK; Cancel
            ' raises nothing.
            If Common.ShowMessage(Common.Tools.ContinuousQualityImprovementPrimer, String.Format(Common.GetLaunchToolConfirmationDialogText(True), Common.GetToolName(Common.Tools.ContinuousQualityImprovementPrimer), Common.GetToolName(Common.Tools.PCHMAndACORoadmap)), MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = DialogResult.OK Then RaiseLaunchToolRequestEvent(Me, New LaunchToolRequestEventArgs(Common.Tools.PCHMAndACORoadmap))
        End If

    End Sub

    ''' <summary>
    ''' Print and export use the same .docx name and OpenXml format, so replacing the primer
    ''' document means changing both calls.
    ''' </summary>
    Private Sub PrintDocument() Handles MyBase.PrintButtonClicked
        Common.PrintPreviewDocument("Continuous Quality Improvement Primer_12-5-13_FINAL.docx", DocumentFormat.OpenXml)
    End Sub

    Private Sub SaveDocumentAs() Handles MyBase.ExportButtonClicked
        Common.ExportDocument("Continuous Quality Improvement Primer_12-5-13_FINAL.docx", DocumentFormat.OpenXml)
    End Sub

    ''' <summary>
    ''' Resets button state on every call so nothing carries over from the previous page. Both
    ''' navigation buttons start enabled, and only the first and last pages disable one; the
    ''' shortcut handlers later check that state.
    ''' </summary>
    Private Sub LoadStep(ByVal stepToLoad As Steps)
        Me.PreviousButton.Enabled = True
        Me.NextButton.Enabled = True

        'Hide buttons not needed
        Me.ChartButton.Visible = False

        'These two buttons are used in every tool step 
        Me.PrintButton.Visible = True 'It may be hidden before if loading a tool from memory
        Me.PrintButtonLabel = "Print Primer" 'It may be changed in certain steps
        Me.ExportButton.Visible = True
        Me.ExportButtonImage = My.Resources.SaveToImageSmall
        Me.ExportButtonLabel = "Export Primer"


        ' Across the fifteen pages the second HighlightSection argument rises from 8 to 100. The
        ' third is 50 on the first page of a two-page section and 100 otherwise, e.g. section 9
        ' gets 84/50 for DataBestPractices and 90/100 for ResourcesBestPractices. Keep both
        ' patterns when inserting a page.
        Select Case stepToLoad
            Case Steps.CQIIntroduction
                ' First page, so Previous is disabled, and Alt+P is ignored as well.
                Me.PreviousButton.Enabled = False
                Me.HighlightSection(SectionNames(0), 8, 50)
                Me.stepToolCQIIntroduction = New CQIPrimerStepIntroduction1(Me)
                MyBase.LoadStep(Me.stepToolCQIIntroduction)

            Case Steps.WhatisCQI
                Me.HighlightSection(SectionNames(0), 16, 100)
                Me.stepToolWhatisCQI = New CQIPrimerStepIntroduction2(Me)
                MyBase.LoadStep(Me.stepToolWhatisCQI)

            Case Steps.CQIandMU
                Me.HighlightSection(SectionNames(1), 24, 100)
                Me.stepToolCQIandMU = New CQIPrimerStepIntroduction3(Me)
                MyBase.LoadStep(Me.stepToolCQIandMU)

            Case Steps.CQIinPractice
                Me.HighlightSection(SectionNames(2), 30, 50)
                Me.stepToolCQIinPractice = New CQIPrimerStepIntroduction4(Me)
                MyBase.LoadStep(Me.stepToolCQIinPractice)

            Case Steps.CQIinAction
                Me.HighlightSection(SectionNames(2), 36, 100)
                Me.stepToolCQIinAction = New CQIPrimerStepIntroduction5(Me)
                MyBase.LoadStep(Me.stepToolCQIinAction)

            Case Steps.LeadingCQIStrategies
                Me.HighlightSection(SectionNames(3), 44, 100)
                Me.stepToolLeadingCQIStrategies = New CQIPrimerStepLeadingStrategies1(Me)
                MyBase.LoadStep(Me.stepToolLeadingCQIStrategies)

            Case Steps.IHIModel
                Me.HighlightSection(SectionNames(4), 52, 100)
                Me.stepToolIHIModel = New CQIPrimerStepLeadingStrategies2(Me)
                MyBase.LoadStep(Me.stepToolIHIModel)

            Case Steps.LeanModel
                Me.HighlightSection(SectionNames(5), 60, 100)
                Me.stepToolLeanModel = New CQIPrimerStepLeadingStrategies3(Me)
                MyBase.LoadStep(Me.stepToolLeanModel)

            Case Steps.SixSigma
                Me.HighlightSection(SectionNames(6), 66, 100)
                Me.stepToolSixSigma = New CQIPrimerStepLeadingStrategies4(Me)
                MyBase.LoadStep(Me.stepToolSixSigma)

            Case Steps.BaldridgeQualityModel
                Me.HighlightSection(SectionNames(7), 72, 100)
                Me.stepToolBaldridgeQualityModel = New CQIPrimerStepLeadingStrategies5(Me)
                MyBase.LoadStep(Me.stepToolBaldridgeQualityModel)

            Case Steps.WhichIsRight
                Me.HighlightSection(SectionNames(8), 78, 100)
                Me.stepToolWhichIsRight = New CQIPrimerStepWhichStrategy(Me)
                MyBase.LoadStep(Me.stepToolWhichIsRight)

            Case Steps.DataBestPractices
                Me.HighlightSection(SectionNames(9), 84, 50)
                Me.stepToolDataBestPractices = New CQIPrimerStepStrategyConsiderations1(Me)
                MyBase.LoadStep(Me.stepToolDataBestPractices)

            Case Steps.ResourcesBestPractices
                Me.HighlightSection(SectionNames(9), 90, 100)
                Me.stepToolResourcesBestPractices = New CQIPrimerStepStrategyConsiderations2(Me)
                MyBase.LoadStep(Me.stepToolResourcesBestPractices)

            Case Steps.References
                Me.HighlightSection(SectionNames(10), 95, 100)
                Me.stepToolReferences = New CQIPrimerStepReferences(Me)
                MyBase.LoadStep(Me.stepToolReferences)

            Case Steps.ToolComplete
                ' Last page, so Next is disabled. Assigning the WithEvents field wires the link
                ' handler, and the control's own Load marks the primer completed.
                Me.NextButton.Enabled = False
                Me.HighlightSection(SectionNames(11), 100, 100)
                Me.stepToolToolComplete = New CQIPrimerToolStepComplete(Me)
                MyBase.LoadStep(Me.stepToolToolComplete)
        End Select
        ' Stored after the page is built so the next Next or Previous lookup starts from this
        ' step. An unmatched stepToLoad is stored as well.
        Me.CurrentStep = stepToLoad
        '' Put this here because need to make sure all heading size and styles are set for this specific step currently being loaded before generating heading and subheading 
        '' in tool base's LoadStep(). In other words, generate heading and subheading must be done as last action in single step's LoadStep() procedure
        GenerateHeadingAndSubheading(Nothing)
    End Sub
End Class
