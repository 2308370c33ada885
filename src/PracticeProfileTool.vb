''' <summary>
''' Hosts one step control at a time inside the base tool control. Next/Previous buttons, Alt
''' shortcuts, the section menu, the jump-to-page dialog and hyperlinks on the first and last pages
''' all end in LoadStep, which builds a fresh step control and records CurrentStep.
''' </summary>
Public Class PracticeProfileTool

#Region "Declarations"

    ''' <summary>
    ''' Zero-based and in the same order as SectionNames, so each value is one less than the
    ''' matching Steps value.
    ''' </summary>
    Private Enum Sections
        Introduction = 0
        ContactInformation = 1
        Operational = 2
        Staff = 3
        Patients = 4
        DiseaseConditions = 5
        Payer = 6
        Priority = 7
        ToolComplete = 8
    End Enum

    ''' <summary>
    ''' One-based, with None = 0 meaning "stay where you are" in the navigation routines.
    ''' CurrentStep, InitialStep and the jump-to-page PageID are read as these numbers, so 4 always
    ''' means the staffing page.
    ''' </summary>
    Private Enum Steps
        None = 0
        Introduction = 1
        CommonContactInformation = 2
        CommonOperational = 3
        CommonStaff = 4
        CommonPatients = 5
        CommonDiseaseConditions = 6
        CommonPayer = 7
        CommonPriority = 8
        ToolComplete = 9
    End Enum

    ''' <summary>
    ''' These titles are both the menu text and the match keys used by GotoSection and by LoadStep's
    ''' sectionList lookups, so renaming one changes all three places at once.
    ''' </summary>
    Private sectionTitleIntroduction As String = "Introduction"
    Private sectionTitleContactInformation As String = "Contact Information"
    Private sectionTitleOperationalInformation As String = "Operational Information"
    Private sectionTitleStaffingMix As String = "Staffing Mix"
    Private sectionTitlePatientMix As String = "Patient Mix"
    Private sectionTitleDiseasesAndConditions As String = "Diseases and Conditions"
    Private sectionTitleIncentives As String = "Payer Mix and Incentives"
    Private sectionTitlePriorities As String = "Priorities"
    Private sectionTitleComplete As String = "Complete"

    Private SectionNames() As String = {sectionTitleIntroduction, sectionTitleContactInformation, sectionTitleOperationalInformation, sectionTitleStaffingMix, sectionTitlePatientMix, sectionTitleDiseasesAndConditions, sectionTitleIncentives, sectionTitlePriorities, sectionTitleComplete}

    ''' <summary>
    ''' Its order is the order the menu is drawn in, and LoadStep depends on every title being
    ''' present here.
    ''' </summary>
    Dim sectionList As New List(Of ToolSectionMenuControl.Section) 'built from above array

    ''' <summary>
    ''' WithEvents lets the LinkClick handler follow whichever instance LoadStep last assigned to
    ''' this field.
    ''' </summary>
    Private WithEvents stepIntroduction As PracticeProfileStepIntroduction 'comes with tool

    ''' <summary>
    ''' Each field holds the instance LoadStep most recently created for that page. The navigation
    ''' routines call ValidateData and SaveData through the field matching CurrentStep, which relies
    ''' on LoadStep having set that field.
    ''' </summary>
    Private stepCommonContactInformation As CommonStepContactInformation
    Private stepCommonOperational As CommonStepOperational
    Private stepCommonStaff As CommonStepStaffMix
    Private stepCommonPatients As CommonStepPatients
    Private stepCommonDiseaseConditions As CommonStepDiseasesAndConditions
    Private stepCommonPayer As CommonStepPayerMix
    Private stepCommonPriority As CommonStepPriority
    Private stepCommonFinancial As CommonStepFinancial

    ''' <summary>
    ''' WithEvents for the same reason as stepIntroduction: its hyperlinks are routed to
    ''' GotoPageFromTextLinkRequest.
    ''' </summary>
    Private WithEvents stepComplete As PracticeProfileStepComplete

#End Region

#Region "Constructors, Destructors and _Load routine"

    ''' <summary>
    ''' db and InitialStep go to the base control; the Load handler later reads InitialStep to pick
    ''' the first page.
    ''' </summary>
    Public Sub New(ByVal db As DB, Optional ByVal InitialStep As Integer = 0)
        MyBase.New(db, InitialStep)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The sections must be drawn and sectionList filled before the first LoadStep, because every
    ''' LoadStep case looks its section title up in that list.
    ''' </summary>
    Private Sub ProviderIncentiveTool_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ToolID = Common.Tools.PracticeProfile

        'Set the title of this form
        Me.FindForm.Text = "Practice Transformation Toolkit - Practice Profile Tool"

        ' Initialize sections for the tool - IMPORTANT!!!

        'Load Sections
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleIntroduction, My.Resources.section_signpost3))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleContactInformation, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleOperationalInformation, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleStaffingMix, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitlePatientMix, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleDiseasesAndConditions, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleIncentives, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitlePriorities, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleComplete, My.Resources.section_throphy2))

        DrawSections(sectionList)

        ' Load the current step to the StepPanel
        CurrentStep = Steps.Introduction

        ' A value of 0 starts at the introduction; any other value is loaded as a step number,
        ' e.g. 4 opens the staffing mix page.
        If InitialStep = 0 Then
            LoadStep(CurrentStep)
        Else
            LoadStep(InitialStep)
        End If


        ' The width is set before the layout pass so the panels are sized around the 250-wide
        ' section menu.
        ToolSectionMenuWidth = 250
        DisplayPanelsAccordingToFormSize()

        ' Each shortcut first checks that its button is enabled, so keyboard navigation obeys the
        ' same limits as the buttons, such as no Next on the completion page.
        AddHandler FormMain.AltNPressed, AddressOf GotoNextStepShortCutKeyPressed
        AddHandler FormMain.AltPPressed, AddressOf GotoPreviousStepShortCutKeyPressed
        AddHandler FormMain.AltTPressed, AddressOf PrintShortCutKeyPressed
        AddHandler FormMain.AltEPressed, AddressOf ExportShortCutKeyPressed

        Me.Focus()

    End Sub

    Private Sub PracticeProfileTool_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        'disable the keyboard events
        RemoveHandler FormMain.AltNPressed, AddressOf GotoNextStepShortCutKeyPressed
        RemoveHandler FormMain.AltPPressed, AddressOf GotoPreviousStepShortCutKeyPressed
        RemoveHandler FormMain.AltTPressed, AddressOf PrintShortCutKeyPressed
        RemoveHandler FormMain.AltEPressed, AddressOf ExportShortCutKeyPressed
    End Sub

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
    Private Sub PrintShortCutKeyPressed()
        If Me.PrintButton.Enabled = True Then
            PrintGrid()
        End If
    End Sub
    Private Sub ExportShortCutKeyPressed()
        If Me.ExportButton.Enabled = True Then
            ExportGrid()
        End If
    End Sub
#End Region

#Region "Grid Manipulation Events and options"

    ''' <summary>
    ''' Print current step which is a grid
    ''' </summary>
    Private Sub PrintGrid() Handles MyBase.PrintButtonClicked
        ' Only the staffing mix step has a grid to print; on any other step the click does nothing
        ' here. PrintSheet also handles this event but has an empty body.
        Select Case CurrentStep
            Case Steps.CommonStaff
                stepCommonStaff.Print()
        End Select

    End Sub
    ''' <summary>
    ''' Export current grid
    ''' </summary>
    Private Sub ExportGrid() Handles MyBase.ExportButtonClicked

        ' As with printing, export is only wired to the staffing mix step, which is also the only
        ' step where LoadStep shows the export button.
        Select Case CurrentStep
            Case Steps.CommonStaff
                stepCommonStaff.Export()
        End Select

    End Sub

#End Region

#Region "Navigation"

    ''' <summary>
    ''' Saves without validating, then loads the requested page number as a step.
    ''' </summary>
    Private Sub GotoPage(ByVal sender As Object, ByVal e As FormJumpToPage.JumpToPageEventArgs) Handles _formJumpToPage.JumpToPageRequested
        SaveStep()
        LoadStep(e.PageID)
    End Sub

    ''' <summary>
    ''' Only pages that are ToolStepControl instances are saved. A save error is reported but not
    ''' rethrown, so the caller still moves on, and the replaced page's unsaved edits are lost.
    ''' </summary>
    Private Sub SaveStep()

        Try
            If TypeOf LoadedStep Is ToolStepControl Then
                CType(LoadedStep, ToolStepControl).SaveData()
            End If
        Catch ex As Exception
            Common.ShowMessage(Common.Tools.SharedNotToolSpecific, "Could not save data on this page.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Each data page must pass ValidateData before SaveData and the move forward; a failed check
    ''' exits at once, leaving the user on the same page with nothing saved.
    ''' </summary>
    Private Sub GotoNextStep() Handles MyBase.NextButtonClicked

        Common.ShowLoadingMessage(True)

        ' ToolComplete and any unlisted step leave this as None, so no page is loaded.
        Dim targetStep As Steps = Steps.None

        Select Case CurrentStep

            ' The introduction holds no data, so it moves on without validating or saving.
            Case Steps.Introduction
                targetStep = Steps.CommonContactInformation


            Case Steps.CommonContactInformation
                If stepCommonContactInformation.ValidateData() = False Then Common.ShowLoadingMessage(False) : Exit Sub
                stepCommonContactInformation.SaveData()
                targetStep = Steps.CommonOperational

            Case Steps.CommonOperational
                If stepCommonOperational.ValidateData() = False Then Common.ShowLoadingMessage(False) : Exit Sub
                stepCommonOperational.SaveData()
                targetStep = Steps.CommonStaff

            Case Steps.CommonStaff
                If stepCommonStaff.ValidateData() = False Then Common.ShowLoadingMessage(False) : Exit Sub
                stepCommonStaff.SaveData()
                targetStep = Steps.CommonPatients

            Case Steps.CommonPatients
                If stepCommonPatients.ValidateData = False Then Common.ShowLoadingMessage(False) : Exit Sub
                stepCommonPatients.SaveData()
                targetStep = Steps.CommonDiseaseConditions

            Case Steps.CommonDiseaseConditions
                If stepCommonDiseaseConditions.ValidateData = False Then Common.ShowLoadingMessage(False) : Exit Sub
                stepCommonDiseaseConditions.SaveData()
                targetStep = Steps.CommonPayer

            Case Steps.CommonPayer
                If stepCommonPayer.ValidateData = False Then Common.ShowLoadingMessage(False) : Exit Sub
                stepCommonPayer.SaveData()
                targetStep = Steps.CommonPriority

            ' The last data page leads to the completion page, where LoadStep disables Next.
            Case Steps.CommonPriority
                If stepCommonPriority.ValidateData = False Then Common.ShowLoadingMessage(False) : Exit Sub
                stepCommonPriority.SaveData()
                targetStep = Steps.ToolComplete

        End Select

        If targetStep <> Steps.None Then
            LoadStep(targetStep)
        End If

        Common.ShowLoadingMessage(False)

    End Sub

    ''' <summary>
    ''' Going back saves each data page without validating it, except the staffing mix page, which
    ''' must still pass validation before it can be left.
    ''' </summary>
    Private Sub GotoPreviousStep() Handles MyBase.PreviousButtonClicked

        Common.ShowLoadingMessage(True)

        Dim targetStep As Steps = Steps.None

        Select Case CurrentStep

            ' Previous is already disabled on the introduction, so this only matters if the method
            ' is called by other means.
            Case Steps.Introduction
                targetStep = Steps.None

            Case Steps.CommonContactInformation
                stepCommonContactInformation.SaveData()
                targetStep = Steps.Introduction

            Case Steps.CommonOperational
                stepCommonOperational.SaveData()
                targetStep = Steps.CommonContactInformation

                ' This is not actually neeeded but I added it anyway becuse they already did it for all other Backbutton options
                ' and this step needs it for itself due to the subgrid save issue.
            Case Steps.CommonStaff
                ' If validation fails the user stays on the staffing page, just as when moving
                ' forward.
                If stepCommonStaff.ValidateData() = False Then Common.ShowLoadingMessage(False) : Exit Sub
                stepCommonStaff.SaveData()
                targetStep = Steps.CommonOperational

            Case Steps.CommonPatients
                stepCommonPatients.SaveData()
                targetStep = Steps.CommonStaff

            Case Steps.CommonDiseaseConditions
                stepCommonDiseaseConditions.SaveData()
                targetStep = Steps.CommonPatients

            Case Steps.CommonPayer
                stepCommonPayer.SaveData()
                targetStep = Steps.CommonDiseaseConditions

            Case Steps.CommonPriority
                stepCommonPriority.SaveData()
                targetStep = Steps.CommonPayer

            ' The completion page has nothing to save.
            Case Steps.ToolComplete
                targetStep = Steps.CommonPriority

        End Select

        If targetStep <> Steps.None Then LoadStep(targetStep)

        Common.ShowLoadingMessage(False)

    End Sub

    ''' <summary>
    ''' Saves without validation, then matches the trimmed menu text against the section titles. The
    ''' titles are distinct, so at most one LoadStep runs; text matching none of them saves the page
    ''' but stays on it.
    ''' </summary>
    Private Sub GotoSection(ByVal sender As Object, ByVal e As ToolSectionMenuControl.NavigateSectionEventArgs) Handles ToolSectionMenuControl1.NavigateSectionRequest

        SaveStep()

        Dim selectedSection As String = Trim(e.RequestedSection.Text)

        If selectedSection = sectionTitleIntroduction Then LoadStep(Steps.Introduction)
        If selectedSection = sectionTitleContactInformation Then LoadStep(Steps.CommonContactInformation)
        If selectedSection = sectionTitleOperationalInformation Then LoadStep(Steps.CommonOperational)
        If selectedSection = sectionTitleStaffingMix Then LoadStep(Steps.CommonStaff)
        If selectedSection = sectionTitlePatientMix Then LoadStep(Steps.CommonPatients)
        If selectedSection = sectionTitleDiseasesAndConditions Then LoadStep(Steps.CommonDiseaseConditions)
        If selectedSection = sectionTitleIncentives Then LoadStep(Steps.CommonPayer)
        If selectedSection = sectionTitlePriorities Then LoadStep(Steps.CommonPriority)
        If selectedSection = sectionTitleComplete Then LoadStep(Steps.ToolComplete)

    End Sub

    ''' <summary>
    ''' These links navigate without calling SaveStep, since they come from the introduction and
    ''' completion pages.
    ''' </summary>
    Private Sub GotoPageFromTextLinkRequest(sender As Object, e As DevExpress.XtraRichEdit.HyperlinkClickEventArgs) Handles stepIntroduction.LinkClick, stepComplete.LinkClick
        Dim uriString As String = e.Hyperlink.NavigateUri.ToString.Substring(7).ToUpper()

        ' We use "special case" commands that occur instead of a page id -
        Dim specialCase As String = e.Hyperlink.NavigateUri.ToString.Substring(7).ToUpper()
        ' Targets that match no case leave e.Handled unchanged.
        Select Case specialCase
            Case "CONTACTINFORMATION"
                e.Handled = True
                LoadStep(Steps.CommonContactInformation)
            Case "OPERATIONAL"
                e.Handled = True
                LoadStep(Steps.CommonOperational)
            Case "STAFFING"
                e.Handled = True
                LoadStep(Steps.CommonStaff)
            Case "PATIENT"
                e.Handled = True
                LoadStep(Steps.CommonPatients)
            Case "DISEASESCONDITIONS"
                e.Handled = True
                LoadStep(Steps.CommonDiseaseConditions)
            Case "PAYER"
                e.Handled = True
                LoadStep(Steps.CommonPayer)
            Case "PRIORITIES"
                e.Handled = True
                LoadStep(Steps.CommonPriority)

            ' Handled is set before the dialog, so choosing Cancel still consumes the click. Only
            ' OK raises the launch request, with the goals and objectives tool as its target.
            Case "PRACTICEGOALSETTINGTOOL"
                e.Handled = True
                Dim ConfirmLaunch As Boolean = Common.ShowMessage(Common.Tools.PracticeProfile, String.Format(Common.GetLaunchToolConfirmationDialogText(False), Common.GetToolName(Common.Tools.PracticeProfile), Common.GetToolName(Common.Tools.GoalsAndObjectives)), MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.OK
                If ConfirmLaunch = True Then RaiseLaunchToolRequestEvent(Me, New ToolControl.LaunchToolRequestEventArgs(Common.Tools.GoalsAndObjectives))


        End Select

    End Sub
#End Region

#Region "Print Routines"

    Private Sub PrintSheet() Handles MyBase.PrintButtonClicked


    End Sub

#End Region

#Region "Private Routeins (Load Step, Print Step)"

    ''' <summary>
    ''' Every call first resets the buttons to their defaults, then lets the chosen case override
    ''' them. It then creates a new control for the page, so each visit reloads the page rather than
    ''' reusing an earlier instance.
    ''' </summary>
    Private Sub LoadStep(ByVal stepToLoad As Steps)

        'default all buttons to these settings
        PreviousButton.Enabled = True
        NextButton.Enabled = True
        PrintButton.Visible = False
        ExportButton.Visible = False
        ChartButton.Visible = False

        Select Case stepToLoad

            ' The numbers passed to HighlightSection rise by 11 per step, from 11 of 100 here to
            ' 88 on priorities, then 100 on the completion page.
            Case Steps.Introduction

                ' The first page has nowhere to go back to.
                PreviousButton.Enabled = False
                HighlightSection(sectionList.Find(Function(s As ToolSectionMenuControl.Section) (s.Title = sectionTitleIntroduction)).Title, 11, 100)

                stepIntroduction = New PracticeProfileStepIntroduction(Me)
                MyBase.LoadStep(stepIntroduction)


            Case Steps.CommonContactInformation
                HighlightSection(sectionList.Find(Function(s As ToolSectionMenuControl.Section) (s.Title = sectionTitleContactInformation)).Title, 22, 100)

                stepCommonContactInformation = New CommonStepContactInformation(Me)
                MyBase.LoadStep(stepCommonContactInformation)

            Case Steps.CommonOperational
                HighlightSection(sectionList.Find(Function(s As ToolSectionMenuControl.Section) (s.Title = sectionTitleOperationalInformation)).Title, 33, 100)

                stepCommonOperational = New CommonStepOperational(Me)
                MyBase.LoadStep(stepCommonOperational)

            Case Steps.CommonStaff
                ' Print and export are shown only on the staffing mix page; on every other page
                ' the reset above keeps them hidden.
                PrintButton.Visible = True
                PrintButtonLabel = "Print"
                ExportButton.Visible = True

                HighlightSection(sectionList.Find(Function(s As ToolSectionMenuControl.Section) (s.Title = sectionTitleStaffingMix)).Title, 44, 100)

                stepCommonStaff = New CommonStepStaffMix(Me)
                MyBase.LoadStep(stepCommonStaff)

            Case Steps.CommonPatients
                HighlightSection(sectionList.Find(Function(s As ToolSectionMenuControl.Section) (s.Title = sectionTitlePatientMix)).Title, 55, 100)

                stepCommonPatients = New CommonStepPatients(Me)
                MyBase.LoadStep(stepCommonPatients)

            Case Steps.CommonDiseaseConditions
                HighlightSection(sectionList.Find(Function(s As ToolSectionMenuControl.Section) (s.Title = sectionTitleDiseasesAndConditions)).Title, 66, 100)

                stepCommonDiseaseConditions = New CommonStepDiseasesAndConditions(Me)
                MyBase.LoadStep(stepCommonDiseaseConditions)

            Case Steps.CommonPayer
                HighlightSection(sectionList.Find(Function(s As ToolSectionMenuControl.Section) (s.Title = sectionTitleIncentives)).Title, 77, 100)

                stepCommonPayer = New CommonStepPayerMix(Me)
                MyBase.LoadStep(stepCommonPayer)
            Case Steps.CommonPriority
                HighlightSection(sectionList.Find(Function(s As ToolSectionMenuControl.Section) (s.Title = sectionTitlePriorities)).Title, 88, 100)

                stepCommonPriority = New CommonStepPriority(Me)
                MyBase.LoadStep(stepCommonPriority)

            Case Steps.ToolComplete

                ' The completion page ends the forward path, which also blocks the Alt+N shortcut.
                NextButton.Enabled = False

                HighlightSection(sectionList.Find(Function(s As ToolSectionMenuControl.Section) (s.Title = sectionTitleComplete)).Title, 100, 100)

                stepComplete = New PracticeProfileStepComplete(Me)
                MyBase.LoadStep(stepComplete)

        End Select

        ' This is set after the case runs, even for a value no case matched. The navigation, print
        ' and export routines all branch on it.
        CurrentStep = stepToLoad
        ' The heading is rebuilt only after CurrentStep is updated, so it matches the new page.
        GenerateHeadingAndSubheading(Nothing)

    End Sub


#End Region

End Class
