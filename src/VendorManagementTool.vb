Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraEditors.Controls

''' <summary>
''' Wizard control for the vendor management tool. It maps each Steps page to a page control, a
''' highlighted section and two progress figures. Pages are reached through Next and Previous, the
''' section menu, the jump-to-page form and links on the final page. CurrentStep holds the Steps
''' value last passed to LoadStep, and every navigation path chooses its destination from it.
''' </summary>
Public Class VendorManagementTool
    ''' <summary>
    ''' These titles feed both sectionList (the menu entries) and SectionNames (the highlighting).
    ''' GotoSection compares the menu text against the same wording as literals, so a title changed
    ''' here must be changed there too, or clicking that section loads nothing.
    ''' </summary>
    Private sectionTitleIntroduction As String = "Introduction"
    Private sectionTitleBestPractices As String = "Best Practices"
    Private sectionTitleChartMigration As String = "Chart Migration"
    Private sectionTitleSystemTesting As String = "System Testing"
    Private sectionTitleSystemTraining As String = "Training Plan"
    Private sectionTitleSystemCommunication As String = "Tracking Communications"
    Private sectionTitleSystemPostLive As String = "Post Go-Live Planning"
    Private sectionTitleComplete As String = "Complete"
    ''' <summary>
    ''' Array order matches the Sections enum, so SectionNames(n) is the title of section n.
    ''' LoadStep indexes it with the literal numbers 0 to 7.
    ''' </summary>
    Private SectionNames As String() = {sectionTitleIntroduction, sectionTitleBestPractices, sectionTitleChartMigration, sectionTitleSystemTesting, sectionTitleSystemTraining, sectionTitleSystemCommunication, sectionTitleSystemPostLive, sectionTitleComplete}
    ''' <summary>
    ''' Filled once in the Load handler, in the same order as SectionNames, and passed to
    ''' DrawSections to build the section menu.
    ''' </summary>
    Private sectionList As List(Of ToolSectionMenuControl.Section) = New List(Of ToolSectionMenuControl.Section)
    Private stepIntroduction As VendorManagementStepIntroduction
    Private stepProjectPlan As VendorManagementProjectPlan
    Private stepProjectPlan1 As VendorManagementProjectPlan1
    Private stepBestPractice10 As VendorManagementBestPractices10
    Private stepBestPractice As VendorManagementBestPractices
    Private stepBestPractice1 As VendorManagementBestPractices1
    Private stepBestPractice2 As VendorManagementBestPractices2
    Private stepBestPractice21 As VendorManagementBestPractices21
    Private stepBestPractice22 As VendorManagementBestPractices22
    Private stepBestPratices3 As VendorManagementBestPractices3
    Private stepChart As VendorManagementChart
    Private stepChart1 As VendorManagementChart1
    Private stepChart2 As VendorManagementChart2
    Private stepChart3 As VendorManagementChart3
    Private stepSystemTesting As VendorManagementSystemTesting
    Private stepSystemTesting1 As VendorManagementSystemTesting1
    Private stepTrainingPlan As VendorManagementTrainingPlan
    Private stepTrainingPlan1 As VendorManagementTrainingPlan1
    Private stepTrackingCommunications As VendorManagementTrackingCumm
    Private stepTrackingCommunications1 As VendorManagementTrackingCumm1
    Private WithEvents stepTrackingCommunications2 As VendorManagementTrackingCumm2
    Private stepTrackingCommunications3 As VendorManagementTrackingCumm3
    Private stepTrackingCommunications4 As VendorManagementTrackingCumm4
    Private stepTrackingCommunications5 As VendorManagementTrackingCumm5
    Private stepTrackingCommunications6 As VendorManagementTrackingCumm6
    Private stepTrackingCommunications7 As VendorManagementTrackingCumm7
    Private stepTrackingCommunications8 As VendorManagementTrackingCumm8
    Private stepTrackingCommunications10 As VendorManagementTrackingCumm10
    ''' <summary>
    ''' Declared WithEvents so the Handles clause on GotoPageFromTextLinkRequest follows this field.
    ''' Each assignment in LoadStep moves the LinkClick wiring to the new page instance.
    ''' </summary>
    Private WithEvents stepToolComplete As VendorManagementStepCompleteSelection

#Region " Enums "

    ''' <summary>
    ''' Values equal the positions in SectionNames and sectionList.
    ''' </summary>
    Private Enum Sections
        Introduction = 0
        BestPractices = 1
        ChartMigration = 2
        SystemTesting = 3
        TrainingPlan = 4
        TrackingCommunications = 5
        Postliveplan = 6
        Complete = 7
    End Enum

    ''' <remarks>These need to be kept in increasing order as the progress bar depends on these.</remarks>
    Private Enum Steps
        None = 0 'Used for round-robin navigation
        ''' <summary>
        ''' Each member needs a case in GotoNextStep, GotoPreviousStep and LoadStep. A value with no
        ''' LoadStep case shows no page but still becomes CurrentStep.
        ''' </summary>
        Introduction = 1
        BestPractices10 = 2
        BestPractices1 = 3
        BestPractices22 = 4
        BestPractices2 = 5
        ChartMigration = 6
        ChartMigration3 = 7
        SystemTesting = 8
        SystemTesting1 = 9
        TrainingPlan = 10
        TrainingPlan1 = 11
        ''' <summary>
        ''' TrackingCommunications10 is numbered before TrackingCommunications, and the navigation
        ''' tables follow this order: TrainingPlan1, then TrackingCommunications10, then
        ''' TrackingCommunications, then TrackingCommunications1.
        ''' </summary>
        TrackingCommunications10 = 12
        TrackingCommunications = 13
        TrackingCommunications1 = 14
        TrackingCommunications2 = 15
        ''' <summary>
        ''' TrackingCommunications4, 5 and 8 appear under the Post Go-Live Planning section, not
        ''' Tracking Communications, as the HighlightSection calls in LoadStep show.
        ''' </summary>
        TrackingCommunications3 = 16
        TrackingCommunications4 = 17
        TrackingCommunications5 = 18
        TrackingCommunications8 = 19
        ToolComplete = 20
    End Enum

#End Region

    ''' <summary>
    ''' The database handle and the starting page go to the base ToolControl. The Load handler reads
    ''' the starting page back through InitialStep, where 0 means start at the Introduction.
    ''' </summary>
    Public Sub New(ByVal db As DB, Optional ByVal InitialStep As Integer = 0)
        MyBase.New(db, InitialStep)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Runs when the control loads. It sets the tool identity, builds the section menu, shows the
    ''' first page and hooks the main form's Alt-key shortcuts.
    ''' </summary>
    Private Sub ProviderIncentiveTool_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ToolID = Common.Tools.VendorManagement
        ' With this set, the GenerateHeadingAndSubheading call at the end of every LoadStep
        ' refreshes the page heading.
        AutoGenerateHeadingAndSubheading = True

        FindForm.Text = "Practice Transformation Toolkit - Vendor Management"

        ' Introduction and Complete get their own icons, and the six content sections share the
        ' page icon.
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleIntroduction, My.Resources.Resources.section_signpost3))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleBestPractices, My.Resources.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleChartMigration, My.Resources.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleSystemTesting, My.Resources.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleSystemTraining, My.Resources.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleSystemCommunication, My.Resources.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleSystemPostLive, My.Resources.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleComplete, My.Resources.Resources.section_throphy2))
        DrawSections(sectionList)

        ' LoadStep below overwrites CurrentStep with the step it actually loads.
        CurrentStep = Steps.Introduction

        If InitialStep = 0 Then
            LoadStep(Steps.Introduction)
        Else
            ' The Integer is taken as a Steps value, so an InitialStep of 13 opens
            ' TrackingCommunications directly. A number with no LoadStep case shows no page but
            ' still becomes CurrentStep, and Next and Previous then find no destination.
            LoadStep(InitialStep)

        End If

        ToolSectionMenuWidth = 250

        DisplayPanelsAccordingToFormSize()
        ' Each handler checks its button first. Alt+N on the Complete page and Alt+P on the
        ' Introduction do nothing, because LoadStep disables those buttons there.
        AddHandler FormMain.AltNPressed, AddressOf GotoNextStepShortCutKeyPressed
        AddHandler FormMain.AltPPressed, AddressOf GotoPreviousStepShortCutKeyPressed
        AddHandler FormMain.AltTPressed, AddressOf PrintShortCutKeyPressed
        AddHandler FormMain.AltEPressed, AddressOf ExportShortCutKeyPressed

        Focus()
    End Sub

    Private Sub VendorManagementTool_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        'disable the keyboard events
        RemoveHandler FormMain.AltNPressed, AddressOf GotoNextStepShortCutKeyPressed
        RemoveHandler FormMain.AltPPressed, AddressOf GotoPreviousStepShortCutKeyPressed
        RemoveHandler FormMain.AltTPressed, AddressOf PrintShortCutKeyPressed
        RemoveHandler FormMain.AltEPressed, AddressOf ExportShortCutKeyPressed
    End Sub

#Region " Shortcut Keys "

    Private Sub GotoNextStepShortCutKeyPressed()
        If NextButton.Enabled = True Then GotoNextStep()
    End Sub

    Private Sub GotoPreviousStepShortCutKeyPressed()
        If PreviousButton.Enabled = True Then GotoPreviousStep()
    End Sub

    Private Sub PrintShortCutKeyPressed()
        If PrintButton.Enabled = True Then
        End If
    End Sub

    Private Sub ExportShortCutKeyPressed()
        If ExportButton.Enabled = True Then
        End If
    End Sub

#End Region

    ' Event from the jump to page form.
    Private Overloads Sub GotoPage(ByVal sender As Object, ByVal e As FormJumpToPage.JumpToPageEventArgs) Handles _formJumpToPage.JumpToPageRequested
        ' The current page is saved before LoadStep replaces it with a newly built control for
        ' e.PageID.
        SaveStep()
        LoadStep(e.PageID)
    End Sub

    ''' <summary>
    ''' Saves the page on screen if it is a ToolStepControl. Any exception from SaveData becomes an
    ''' information box, and the caller still goes on to load the next page, so a failed save does
    ''' not stop navigation.
    ''' </summary>
    Private Sub SaveStep()
        Try
            If TypeOf Me.LoadedStep Is ToolStepControl Then
                Dim stepToSave As ToolStepControl = Me.LoadedStep
                stepToSave.SaveData()
            End If
        Catch ex As Exception
            Common.ShowMessage(Common.Tools.SharedNotToolSpecific, "Could not save data on this page.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub GotoPageFromTextLinkRequest(ByVal sender As Object, ByVal e As DevExpress.XtraRichEdit.HyperlinkClickEventArgs) Handles stepToolComplete.LinkClick
        ' Drops the first seven characters of the link's URI text and upper-cases the rest, so
        ' matching ignores case. A URI string shorter than seven characters makes Substring throw.
        Dim link As String = e.Hyperlink.NavigateUri.ToString.Substring(7).ToUpper
        Dim unformatedLink = e.Hyperlink.NavigateUri.ToString.Substring(7).ToUpper

        ' Only unformatedLink is tested. Links that match neither case leave e.Handled unset, so
        ' the rich edit control handles them.
        Select Case unformatedLink
            Case "GOALSETTINGENTRY" 'Nothing as of yet.
                e.Handled = True
            Case "EVALUATIONANDCQIINTRODUCTION"
                e.Handled = True
                ' The confirmation text is a format string filled with this tool's name and the
                ' evaluation tool's name. The launch request is raised only if the user answers
                ' OK; Cancel leaves the wizard on the Complete page.
                If Common.ShowMessage(Common.Tools.VendorManagement, String.Format(Common.GetLaunchToolConfirmationDialogText(False), Common.GetToolName(Common.Tools.VendorManagement), Common.GetToolName(Common.Tools.IntroductionToEvaluation)), MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.OK Then
                    RaiseLaunchToolRequestEvent(Me, New ToolControl.LaunchToolRequestEventArgs(Common.Tools.IntroductionToEvaluation))
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Next-button handler that picks the following page from CurrentStep in a fixed table and
    ''' loads it. Unlike the section menu and the jump form, it does not go through SaveStep; only
    ''' the pages whose cases call SaveData are saved, directly on their fields.
    ''' </summary>
    Private Sub GotoNextStep() Handles MyBase.NextButtonClicked
        Common.ShowLoadingMessage(True)
        ' Stays None when CurrentStep has no case, as on ToolComplete. Nothing loads then, but the
        ' loading message is still shown and hidden.
        Dim dest As Steps = Steps.None
        Select Case CurrentStep
            Case Steps.Introduction
                dest = Steps.BestPractices10
            Case Steps.BestPractices10
                dest = Steps.BestPractices1
            Case Steps.BestPractices1
                dest = Steps.BestPractices22
            Case Steps.BestPractices22
                dest = Steps.BestPractices2
            Case Steps.BestPractices2
                dest = Steps.ChartMigration
            Case Steps.ChartMigration
                dest = Steps.ChartMigration3
            Case Steps.ChartMigration3
                ' stepChart3 was assigned when this page was loaded, so it refers to the page on
                ' screen.
                stepChart3.SaveData()
                dest = Steps.SystemTesting
            Case Steps.SystemTesting
                dest = Steps.SystemTesting1
            Case Steps.SystemTesting1
                stepSystemTesting1.SaveData()
                dest = Steps.TrainingPlan
            Case Steps.TrainingPlan
                dest = Steps.TrainingPlan1
            Case Steps.TrainingPlan1
                dest = Steps.TrackingCommunications10
            Case Steps.TrackingCommunications
                dest = Steps.TrackingCommunications1
            Case Steps.TrackingCommunications10
                dest = Steps.TrackingCommunications
            Case Steps.TrackingCommunications1
                stepTrackingCommunications1.SaveData()
                dest = Steps.TrackingCommunications2
            Case Steps.TrackingCommunications2
                dest = Steps.TrackingCommunications3
            Case Steps.TrackingCommunications3
                stepTrackingCommunications3.SaveData()
                dest = Steps.TrackingCommunications4
            Case Steps.TrackingCommunications4
                dest = Steps.TrackingCommunications5
            Case Steps.TrackingCommunications5
                stepTrackingCommunications5.SaveData()
                dest = Steps.TrackingCommunications8
            Case Steps.TrackingCommunications8
                stepTrackingCommunications8.SaveData()
                dest = Steps.ToolComplete

        End Select

        If dest <> Steps.None Then LoadStep(dest)
        Common.ShowLoadingMessage(False)
    End Sub

    ''' <summary>
    ''' Mirror of GotoNextStep for the Previous button. Each case returns to the page GotoNextStep
    ''' would have come from, and the same six pages save before they are left.
    ''' </summary>
    Private Sub GotoPreviousStep() Handles MyBase.PreviousButtonClicked
        Common.ShowLoadingMessage(True)
        Dim dest As Steps = Steps.None
        Select Case CurrentStep
            Case Steps.Introduction
                ' Introduction has no predecessor, and LoadStep also disables the Previous button
                ' there.
                dest = Steps.None
            Case Steps.BestPractices10
                dest = Steps.Introduction
            Case Steps.BestPractices1
                dest = Steps.BestPractices10
            Case Steps.BestPractices22
                dest = Steps.BestPractices1
            Case Steps.BestPractices2
                dest = Steps.BestPractices22
            Case Steps.ChartMigration
                dest = Steps.BestPractices2
            Case Steps.ChartMigration3
                stepChart3.SaveData()
                dest = Steps.ChartMigration
            Case Steps.SystemTesting
                dest = Steps.ChartMigration3
            Case Steps.SystemTesting1
                stepSystemTesting1.SaveData()
                dest = Steps.SystemTesting
            Case Steps.TrainingPlan
                dest = Steps.SystemTesting1
            Case Steps.TrainingPlan1
                dest = Steps.TrainingPlan
            Case Steps.TrackingCommunications10
                dest = Steps.TrainingPlan1
            Case Steps.TrackingCommunications1
                stepTrackingCommunications1.SaveData()
                dest = Steps.TrackingCommunications
            Case Steps.TrackingCommunications
                dest = Steps.TrackingCommunications10
            Case Steps.TrackingCommunications2
                dest = Steps.TrackingCommunications1
            Case Steps.TrackingCommunications3
                stepTrackingCommunications3.SaveData()
                dest = Steps.TrackingCommunications2
            Case Steps.TrackingCommunications4
                dest = Steps.TrackingCommunications3
            Case Steps.TrackingCommunications5
                stepTrackingCommunications5.SaveData()
                dest = Steps.TrackingCommunications4
            Case Steps.TrackingCommunications8
                stepTrackingCommunications8.SaveData()
                dest = Steps.TrackingCommunications5
            Case Steps.ToolComplete
                dest = Steps.TrackingCommunications8

        End Select

        If dest <> Steps.None Then LoadStep(dest)
        Common.ShowLoadingMessage(False)
    End Sub

    ''' <summary>
    ''' Section-menu handler that saves the current page, then opens the first page of the chosen
    ''' section. The menu text is trimmed and compared with literal titles, and a title with no
    ''' match loads nothing after the save.
    ''' </summary>
    Private Sub GotoSection(ByVal sender As System.Object, ByVal e As ToolSectionMenuControl.NavigateSectionEventArgs) Handles ToolSectionMenuControl1.NavigateSectionRequest

        SaveStep()
        Dim sectionText As String = Trim(e.RequestedSection.Text)

        If sectionText = "Introduction" Then
            LoadStep((Steps.Introduction))
        ElseIf sectionText = "Best Practices" Then
            LoadStep((Steps.BestPractices10))
        ElseIf sectionText = "Chart Migration" Then
            LoadStep((Steps.ChartMigration))
        ElseIf sectionText = "System Testing" Then
            LoadStep((Steps.SystemTesting))
        ElseIf sectionText = "Training Plan" Then
            LoadStep((Steps.TrainingPlan))
        ElseIf sectionText = "Tracking Communications" Then
            LoadStep((Steps.TrackingCommunications10))
        ElseIf sectionText = "Post Go-Live Planning" Then
            ' Post Go-Live Planning starts at TrackingCommunications4, the first page that
            ' LoadStep highlights under that section.
            LoadStep((Steps.TrackingCommunications4))
        ElseIf sectionText = "Complete" Then
            LoadStep((Steps.ToolComplete))


        End If

    End Sub

    ''' <summary>
    ''' Only TrackingCommunications5 prints, and nothing happens on other steps. LoadStep shows the
    ''' Print button only for that step.
    ''' </summary>
    Private Sub PrintSheet() Handles MyBase.PrintButtonClicked
        Select Case CurrentStep
            Case Steps.TrackingCommunications5
                stepTrackingCommunications5.Print()
        End Select


    End Sub

    ''' <summary>
    ''' Main page loader. It resets the shared buttons, then for the requested step highlights its
    ''' section with two progress figures, builds a new page control with this tool as owner, and
    ''' shows it through the base LoadStep. Every visit creates a new instance and replaces the one
    ''' in the field.
    ''' </summary>
    Private Sub LoadStep(ByVal stepToLoad As Steps)
        ' Enable buttons - some steps will disable these.
        PreviousButton.Enabled = True
        NextButton.Enabled = True

        ' Show/disable/enable buttons.
        PrintButton.Visible = False
        ExportButton.Visible = False
        ' No case below makes Export or Chart visible again, so they stay hidden on every page.
        ChartButton.Visible = False

        Select Case stepToLoad
            Case Steps.Introduction
                PreviousButton.Enabled = False
                ' The two integers are the progress figures passed to HighlightSection. Within a
                ' section the second climbs to 100 on its last page, for example 17, 50, 83, 100
                ' across the four Best Practices pages.
                HighlightSection(Me.SectionNames(0), 12, 100)
                stepIntroduction = New VendorManagementStepIntroduction(Me)
                MyBase.LoadStep(stepIntroduction)
            Case Steps.BestPractices10
                HighlightSection(SectionNames(1), 25, 17)
                stepBestPractice10 = New VendorManagementBestPractices10(Me)
                MyBase.LoadStep(stepBestPractice10)
            Case Steps.BestPractices1
                HighlightSection(SectionNames(1), 50, 50)
                stepBestPractice1 = New VendorManagementBestPractices1(Me)
                MyBase.LoadStep(stepBestPractice1)
            Case Steps.BestPractices22
                HighlightSection(SectionNames(1), 75, 83)
                stepBestPractice22 = New VendorManagementBestPractices22(Me)
                MyBase.LoadStep(stepBestPractice22)
            Case Steps.BestPractices2
                HighlightSection(SectionNames(1), 100, 100)
                stepBestPractice2 = New VendorManagementBestPractices2(Me)
                MyBase.LoadStep(stepBestPractice2)
            Case Steps.ChartMigration
                HighlightSection(SectionNames(2), 50, 25)
                stepChart = New VendorManagementChart(Me)
                MyBase.LoadStep(stepChart)
            Case Steps.ChartMigration3
                HighlightSection(SectionNames(2), 100, 100)
                stepChart3 = New VendorManagementChart3(Me)
                MyBase.LoadStep(stepChart3)
            Case Steps.SystemTesting
                HighlightSection(SectionNames(3), 50, 50)
                stepSystemTesting = New VendorManagementSystemTesting(Me)
                MyBase.LoadStep(stepSystemTesting)

            Case Steps.SystemTesting1
                HighlightSection(SectionNames(3), 62, 100)
                stepSystemTesting1 = New VendorManagementSystemTesting1(Me)
                MyBase.LoadStep(stepSystemTesting1)
            Case Steps.TrainingPlan
                HighlightSection(SectionNames(4), 75, 50)
                stepTrainingPlan = New VendorManagementTrainingPlan(Me)
                MyBase.LoadStep(stepTrainingPlan)
            Case Steps.TrainingPlan1
                HighlightSection(SectionNames(4), 75, 100)
                stepTrainingPlan1 = New VendorManagementTrainingPlan1(Me)
                MyBase.LoadStep(stepTrainingPlan1)
            Case Steps.TrackingCommunications10
                ' The five Tracking Communications pages step the second figure by 20: 20, 40, 60,
                ' 80, 100.
                HighlightSection(SectionNames(5), 88, 20)
                stepTrackingCommunications10 = New VendorManagementTrackingCumm10(Me)
                MyBase.LoadStep(stepTrackingCommunications10)
            Case Steps.TrackingCommunications
                HighlightSection(SectionNames(5), 88, 40)
                stepTrackingCommunications = New VendorManagementTrackingCumm(Me)
                MyBase.LoadStep(stepTrackingCommunications)

            Case Steps.TrackingCommunications1
                HighlightSection(SectionNames(5), 88, 60)
                stepTrackingCommunications1 = New VendorManagementTrackingCumm1(Me)
                MyBase.LoadStep(stepTrackingCommunications1)

            Case Steps.TrackingCommunications2
                HighlightSection(SectionNames(5), 88, 80)
                stepTrackingCommunications2 = New VendorManagementTrackingCumm2(Me)
                MyBase.LoadStep(stepTrackingCommunications2)

            Case Steps.TrackingCommunications3
                HighlightSection(SectionNames(5), 88, 100)
                stepTrackingCommunications3 = New VendorManagementTrackingCumm3(Me)
                MyBase.LoadStep(stepTrackingCommunications3)

            Case Steps.TrackingCommunications4
                ' The three Post Go-Live pages use 20, 60 and 100 for the second figure.
                HighlightSection(SectionNames(6), 100, 20)
                stepTrackingCommunications4 = New VendorManagementTrackingCumm4(Me)
                MyBase.LoadStep(stepTrackingCommunications4)

            Case Steps.TrackingCommunications5
                ' The Print button appears only on this page, which is the one PrintSheet prints.
                PrintButton.Visible = True
                HighlightSection(SectionNames(6), 100, 60)
                stepTrackingCommunications5 = New VendorManagementTrackingCumm5(Me)
                MyBase.LoadStep(stepTrackingCommunications5)

            Case Steps.TrackingCommunications8
                HighlightSection(SectionNames(6), 100, 100)
                stepTrackingCommunications8 = New VendorManagementTrackingCumm8(Me)
                MyBase.LoadStep(stepTrackingCommunications8)

            Case Steps.ToolComplete
                ' On the last page Next is disabled, so both the Next button and Alt+N stop here.
                NextButton.Enabled = False
                HighlightSection(SectionNames(7), 100, 100)
                ' Assigning the WithEvents field connects this page's LinkClick to
                ' GotoPageFromTextLinkRequest.
                stepToolComplete = New VendorManagementStepCompleteSelection(Me)
                MyBase.LoadStep(stepToolComplete)

        End Select

        ' Set after the Select, so it records the step even when no case matched. The navigation
        ' handlers read it to choose their next destination.
        CurrentStep = stepToLoad
        GenerateHeadingAndSubheading(Nothing)
    End Sub

End Class
