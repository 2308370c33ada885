Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraSpreadsheet


Partial Public Class PracticeReadinessTool

    Inherits ToolControl

    ''' <summary>
    ''' Each step value is one above its Sections value (StaffSurvey is step 2 and section 1), so
    ''' the navigation code converts with CurrentStep - 1; None (0) equals Nothing and means there
    ''' is no step to load.
    ''' </summary>
    Private Enum Steps
        None = 0
        ToolIntroduction = 1
        StaffSurvey = 2
        LeadershipSurvey = 3
        Results = 4
        Resources = 5
        ToolComplete = 6
    End Enum

    ''' <summary>
    ''' Keep this order lined up with Steps, or the CurrentStep - 1 lookups in Next, Previous and
    ''' Print will pick the wrong case.
    ''' </summary>
    Private Enum Sections
        Introduction = 0
        StaffSurvey = 1
        LeadershipSurvey = 2
        Results = 3
        Resources = 4
        Complete = 5
    End Enum

    ''' Section variables
    Private sectionTitleIntroduction As String = "Introduction"
    ''' <summary>
    ''' These titles are the menu labels built in Load, the text GotoSection compares against, and
    ''' the keys LoadStep passes to sectionList.Find, so each must stay unique.
    ''' </summary>
    Private sectionTitleStaffSurvey As String = "Staff Survey"
    Private sectionTitleLeadershipSurvey As String = "Leadership Survey"
    Private sectionTitleResults As String = "Results"
    Private sectionTitleAdditionalResources As String = "Resources"
    Private sectionTitleComplete As String = "Complete"

    Private SectionNames() As String = {sectionTitleIntroduction, sectionTitleStaffSurvey, sectionTitleLeadershipSurvey, _
                                        sectionTitleResults, sectionTitleAdditionalResources, sectionTitleComplete}
    ''' <summary>
    ''' Filled in Load before the first LoadStep call; every LoadStep case searches it by title, so
    ''' it must be filled first.
    ''' </summary>
    Private sectionList As New List(Of RendaVia.ToolSectionMenuControl.Section)


    ''' Tool Steps
    Private WithEvents stepToolIntroduction As PracticeReadinessStepToolIntroduction
    ''' <summary>
    ''' LoadStep replaces each step field with a new control, and Next, Previous and Print call the
    ''' field for the current section, so they act on the instance loaded last.
    ''' </summary>
    Private stepStaffSurvey As PracticeReadinessStepStaffSurvey
    Private stepLeadershipSurvey As PracticeReadinessStepLeadershipSurvey
    Private stepResults As PracticeReadinessStepResults
    Private stepResources As PracticeReadinessStepResources
    ''' <summary>
    ''' Only this step and the introduction are WithEvents, so only their text links reach
    ''' GotoPageFromTextLinkRequest.
    ''' </summary>
    Private WithEvents stepToolComplete As PracticeReadinessStepToolComplete

    ''' <summary>
    ''' An omitted InitialStep is 0, the same as Nothing, and Load then opens the introduction.
    ''' </summary>
    Public Sub New(ByVal db As RendaVia.DB, Optional ByVal InitialStep As Integer = Nothing)
        MyBase.New(db, InitialStep)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Order matters here: the tool ID and sections are set up before the first LoadStep, because
    ''' LoadStep highlights a section found in sectionList.
    ''' </summary>
    Private Sub ProviderIncentiveTool_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.ToolID = Common.Tools.PracticeReadiness

        Me.AutoGenerateHeadingAndSubheading = True

        ' FindForm returns Nothing when the control is not on a form, so this handler expects to
        ' be hosted in one.
        Me.FindForm.Text = "Practice Transformation Toolkit - Practice Readiness Tool"

        sectionList.Add(New ToolSectionMenuControl.Section(Me.sectionTitleIntroduction, My.Resources.section_signpost3))
        sectionList.Add(New ToolSectionMenuControl.Section(Me.sectionTitleStaffSurvey, My.Resources.section_evalgrid))
        sectionList.Add(New ToolSectionMenuControl.Section(Me.sectionTitleLeadershipSurvey, My.Resources.section_evalgrid))
        sectionList.Add(New ToolSectionMenuControl.Section(Me.sectionTitleResults, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(Me.sectionTitleAdditionalResources, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(Me.sectionTitleComplete, My.Resources.section_throphy2))

        ' The menu entries are drawn in list order, which matches the Sections numbering.
        Me.DrawSections(sectionList)

        Me.CurrentStep = Steps.ToolIntroduction

        ''Loading the intial step
        If InitialStep = Nothing Then
            ' With no initial step the tool opens at step 1; for example, InitialStep 0 loads
            ' ToolIntroduction.
            Me.LoadStep(CType(Me.CurrentStep, Steps))
        Else
            ' The value is cast to Steps without a check; a value outside 1 to 6 loads no page,
            ' but LoadStep still stores it as CurrentStep.
            Me.LoadStep(CType(InitialStep, Steps))
        End If

        Me.ToolSectionMenuWidth = 250

        Call Me.DisplayPanelsAccordingToFormSize()

        ' Alt+N and Alt+P go through the Enabled checks below, so the shortcuts follow the same
        ' limits as the buttons.
        AddHandler FormMain.AltNPressed, AddressOf Me.GotoNextStepShortCutKeyPressed
        AddHandler FormMain.AltPPressed, AddressOf Me.GotoPreviousStepShortCutKeyPressed
        AddHandler FormMain.AltTPressed, AddressOf Me.PrintShortCutKeyPressed
        AddHandler FormMain.AltEPressed, AddressOf Me.ExportShortCutKeyPressed

        Me.Focus()

    End Sub

    Private Sub PracticeReadinessTool_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        'disable the keyboard events
        RemoveHandler FormMain.AltNPressed, AddressOf Me.GotoNextStepShortCutKeyPressed
        RemoveHandler FormMain.AltPPressed, AddressOf Me.GotoPreviousStepShortCutKeyPressed
        RemoveHandler FormMain.AltTPressed, AddressOf Me.PrintShortCutKeyPressed
        RemoveHandler FormMain.AltEPressed, AddressOf Me.ExportShortCutKeyPressed
    End Sub

#Region " Shortcut keys "
    Private Sub GotoNextStepShortCutKeyPressed()

        ' LoadStep disables Next on ToolComplete, so Alt+N does nothing there.
        If NextButton.Enabled = True Then

            GotoNextStep()

        End If

    End Sub

    Private Sub GotoPreviousStepShortCutKeyPressed()

        ' LoadStep disables Previous on ToolIntroduction, so Alt+P does nothing there.
        If PreviousButton.Enabled = True Then

            GotoPreviousStep()

        End If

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

    Private Sub GotoPageFromTextLinkRequest(ByVal sender As Object, ByVal e As DevExpress.XtraRichEdit.HyperlinkClickEventArgs) Handles stepToolIntroduction.LinkClick, stepToolComplete.LinkClick

        ' Drops the first seven characters of the link address and upper-cases the rest, so the
        ' names below match in any case; an address shorter than seven characters makes Substring
        ' throw ArgumentOutOfRangeException.
        Dim link_name As String = e.Hyperlink.NavigateUri.ToString.Substring(7).ToUpper
        Dim s As String = e.Hyperlink.NavigateUri.ToString.Substring(7).ToUpper

        ' A link name not listed here leaves e.Handled as it was.
        If s = "STAFFSURVEY" Then
            e.Handled = True
            Me.LoadStep(Steps.StaffSurvey)
        ElseIf s = "LEADERSHIPSURVEY" Then
            e.Handled = True
            Me.LoadStep(Steps.LeadershipSurvey)
        ElseIf s = "PRACTICERESULTS" Then
            e.Handled = True
            Me.LoadStep(Steps.Results)
        ElseIf s = "ADDITIONALRESOURCES" Then
            e.Handled = True
            Me.LoadStep(Steps.Resources)
        ElseIf s = "CHANGEMANAGEMENTPRIMER" Then
            e.Handled = True
            ' The other tool is requested only when the user confirms with OK; Cancel leaves this
            ' tool on its current page.
            If Common.ShowMessage(Common.Tools.PracticeReadiness, String.Format(Common.GetLaunchToolConfirmationDialogText(True), Common.GetToolName(Common.Tools.PracticeReadiness), Common.GetToolName(Common.Tools.ChangeManagementPrimer)), MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = DialogResult.OK Then
                Me.RaiseLaunchToolRequestEvent(Me, New ToolControl.LaunchToolRequestEventArgs(Common.Tools.ChangeManagementPrimer))
            End If
        End If

    End Sub

    ''' FORM JUMP TO PAGE
    Private Sub GotoPage(sender As Object, e As FormJumpToPage.JumpToPageEventArgs) Handles _formJumpToPage.JumpToPageRequested
        ' The page is saved through SaveStep, so a save error shows a message but the jump still
        ' happens; PageID must use the Steps numbering, for example 4 opens Results.
        Me.SaveStep()
        Me.LoadStep(CType(e.PageID, Steps))
    End Sub

    Private Sub SaveStep()
        Try
            ' Only steps derived from ToolStepControl are saved; any other loaded control is
            ' skipped.
            If TypeOf Me.LoadedStep Is ToolStepControl Then
                CType(Me.LoadedStep, ToolStepControl).SaveData()
            End If
        Catch ex As Exception
            Common.ShowMessage(Common.Tools.SharedNotToolSpecific, "Could not save data on this page.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub GotoNextStep() Handles Me.NextButtonClicked

        Common.ShowLoadingMessage(True)
        Dim NewLoadStep As Steps = Steps.None

        ' For example, on LeadershipSurvey CurrentStep is 3, so the case taken is
        ' Sections.LeadershipSurvey (2).
        Select Case Me.CurrentStep - 1

            Case Sections.Introduction
                NewLoadStep = Steps.StaffSurvey
            ' Both surveys save directly, outside SaveStep's error handling, and Next sends the
            ' user back to the Introduction rather than on to another survey.
            Case Sections.StaffSurvey
                stepStaffSurvey.SaveData()
                Common.ShowMessage(Common.Tools.PracticeReadiness, "You will now return to the Introduction page.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                NewLoadStep = Steps.ToolIntroduction
            Case Sections.LeadershipSurvey
                stepLeadershipSurvey.SaveData()
                Common.ShowMessage(Common.Tools.PracticeReadiness, "You will now return to the Introduction page.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                NewLoadStep = Steps.ToolIntroduction
            ' On Complete no case matches, NewLoadStep stays None and nothing loads.
            Case Sections.Results
                NewLoadStep = Steps.Resources
            Case Sections.Resources
                NewLoadStep = Steps.ToolComplete
        End Select

        ' Nothing compares equal to Steps.None (0) here, so only the no-move case is skipped.
        If NewLoadStep <> Nothing Then
            Me.LoadStep(NewLoadStep)
        End If
        Common.ShowLoadingMessage(False)

    End Sub

    Private Sub GotoPreviousStep() Handles Me.PreviousButtonClicked
        Common.ShowLoadingMessage(True)

        Dim NewLoadStep As Steps = Steps.None

        Select Case Me.CurrentStep - 1

            ' Previous on the Introduction leaves NewLoadStep at None, so the page does not
            ' change.
            Case Sections.Introduction
                NewLoadStep = Steps.None
            Case Sections.StaffSurvey
                stepStaffSurvey.SaveData()
                NewLoadStep = Steps.ToolIntroduction
            Case Sections.LeadershipSurvey
                stepLeadershipSurvey.SaveData()
                NewLoadStep = Steps.ToolIntroduction
            ' Previous on Results goes back to the Introduction and skips both surveys.
            Case Sections.Results
                NewLoadStep = Steps.ToolIntroduction
            Case Sections.Resources
                NewLoadStep = Steps.Results
            Case Sections.Complete
                NewLoadStep = Steps.Resources
        End Select

        If NewLoadStep <> Nothing Then
            Me.LoadStep(NewLoadStep)
        End If
        Common.ShowLoadingMessage(False)

    End Sub

    ' PRINT SHEET
    Private Sub PrintSheet() Handles Me.PrintButtonClicked


        ' Introduction and Complete have no case here, matching LoadStep, which hides Print on
        ' those steps.
        Select Case Me.CurrentStep - 1

            Case Sections.StaffSurvey
                stepStaffSurvey.Print()
            Case Sections.LeadershipSurvey
                stepLeadershipSurvey.Print()
            Case Sections.Results
                stepResults.Print()
            Case Sections.Resources
                stepResources.Print()
        End Select

    End Sub


    ' LOADING GRID SHEET FOR EXPORTING
    Private Sub ExportGrid() Handles Me.ExportButtonClicked


        ' Unlike Next, Previous and Print, this compares CurrentStep with Steps directly; both
        ' forms reach Results when CurrentStep is 4.
        Select Case Me.CurrentStep

            Case Steps.Results
                stepResults.Export()

        End Select

    End Sub

    Private Sub Chart() Handles Me.ChartButtonClicked


        ' Results is the only step where LoadStep shows the Chart button.
        Select Case Me.CurrentStep

            Case Steps.Results
                stepResults.Chart()

        End Select

    End Sub

    ''' SECTION NAVIGATION
    Private Sub GotoSection(sender As Object, e As RendaVia.ToolSectionMenuControl.NavigateSectionEventArgs) Handles ToolSectionMenuControl1.NavigateSectionRequest

        ' The current step is saved before switching, whatever section is picked.
        Me.SaveStep()

        ' Trim strips surrounding spaces from the menu text before comparing; text that matches no
        ' title loads nothing, but the save above has still run.
        Select Case Trim(e.RequestedSection.Text)
            Case sectionTitleIntroduction
                Me.LoadStep(Steps.ToolIntroduction)
            Case sectionTitleStaffSurvey
                Me.LoadStep(Steps.StaffSurvey)
            Case sectionTitleLeadershipSurvey
                Me.LoadStep(Steps.LeadershipSurvey)
            Case sectionTitleResults
                Me.LoadStep(Steps.Results)
            Case sectionTitleAdditionalResources
                Me.LoadStep(Steps.Resources)
            Case sectionTitleComplete
                Me.LoadStep(Steps.ToolComplete)
        End Select

    End Sub


    Private Sub LoadStep(ByVal stepToLoad As Steps)

        'Make both next and back buttons visible/Enabled
        Me.PreviousButton.Enabled = True
        ' Every call first resets the buttons to a common state, then the case below adjusts them
        ' for the step being loaded.
        Me.NextButton.Enabled = True
        Me.PrintButton.Visible = False
        Me.ExportButton.Visible = False
        Me.ChartButton.Visible = False
        Me.JumpToPageButton.Visible = True

        ' Each case builds a new step control instead of reusing the previous one.
        Select Case stepToLoad

            Case Steps.ToolIntroduction
                Me.PreviousButton.Enabled = False
                ' The second HighlightSection argument rises 17, 34, 51, 68, 85, 100 in step
                ' order; Find looks up the title that Load added to sectionList.
                Me.HighlightSection(Me.sectionList.Find(Function(x As ToolSectionMenuControl.Section) x.Title = sectionTitleIntroduction).Title, 17, 100)
                Me.stepToolIntroduction = New PracticeReadinessStepToolIntroduction(Me)
                MyBase.LoadStep(Me.stepToolIntroduction)
            Case Steps.StaffSurvey
                Me.PrintButton.Visible = True
                Me.HighlightSection(Me.sectionList.Find(Function(x As ToolSectionMenuControl.Section) x.Title = sectionTitleStaffSurvey).Title, 34, 100)
                Me.stepStaffSurvey = New PracticeReadinessStepStaffSurvey(Me)
                MyBase.LoadStep(Me.stepStaffSurvey)
            Case Steps.LeadershipSurvey
                Me.PrintButton.Visible = True
                Me.HighlightSection(Me.sectionList.Find(Function(x As ToolSectionMenuControl.Section) x.Title = sectionTitleLeadershipSurvey).Title, 51, 100)
                Me.stepLeadershipSurvey = New PracticeReadinessStepLeadershipSurvey(Me)
                MyBase.LoadStep(Me.stepLeadershipSurvey)
            Case Steps.Results
                Me.PrintButton.Visible = True
                Me.ExportButton.Visible = True
                Me.ChartButton.Visible = True
                Me.HighlightSection(Me.sectionList.Find(Function(x As ToolSectionMenuControl.Section) x.Title = sectionTitleResults).Title, 68, 100)
                Me.stepResults = New PracticeReadinessStepResults(Me)
                MyBase.LoadStep(Me.stepResults)
            Case Steps.Resources
                Me.PrintButton.Visible = True
                Me.HighlightSection(Me.sectionList.Find(Function(x As ToolSectionMenuControl.Section) x.Title = sectionTitleAdditionalResources).Title, 85, 100)
                Me.stepResources = New PracticeReadinessStepResources(Me)
                MyBase.LoadStep(Me.stepResources)
            Case Steps.ToolComplete

                Me.NextButton.Enabled = False
                Me.HighlightSection(Me.sectionList.Find(Function(x As ToolSectionMenuControl.Section) x.Title = sectionTitleComplete).Title, 100, 100)
                Me.stepToolComplete = New PracticeReadinessStepToolComplete(Me)
                MyBase.LoadStep(Me.stepToolComplete)

        End Select

        ' CurrentStep is set only after the step loads, so the heading and the next Next, Previous
        ' or Print decision use the new step.
        Me.CurrentStep = stepToLoad

        Me.GenerateHeadingAndSubheading(Nothing)

    End Sub
End Class
