Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraEditors
Imports System.Security
Imports System.Security.Permissions
Imports System.Windows.Forms

Public Class ProviderIncentiveTool
    Inherits ToolControl

#Region "<<< ENUMERATIONS >>>"

    Private Enum Sections
        Introduction
        CheckEligibility
        SelectPrograms
        ProgramDetails
        OtherPrograms
        Complete
    End Enum

    ''' <summary>
    ''' None (0) means "no move" in GotoNextStep and GotoPreviousStep; the other members run 1 to 6
    ''' in wizard order and are compared with the base CurrentStep, so setting CurrentStep to 1
    ''' means Introduction.
    ''' </summary>
    Private Enum Steps
        None
        Introduction
        CheckEligibility
        SelectPrograms
        ProgramDetails
        OtherPrograms
        Complete
    End Enum

#End Region

#Region "<<< PROPERTIES >>>"

    ''' <summary>
    ''' These titles serve as both the menu labels and the Select Case values in GotoSection, so
    ''' renaming one here changes both together.
    ''' </summary>
    Private sectionTitleIntroduction As String = "Introduction"
    Private sectionTitleCheckEligibility As String = "Check Eligibility"
    Private sectionTitleSelectPrograms As String = "Select Programs"
    Private sectionTitleProgramDetails As String = "Program Details"
    Private sectionTitleOtherPrograms As String = "Other Programs"
    Private sectionTitleComplete As String = "Complete"
    ''' <summary>
    ''' Entries follow the same order as the Steps members after None.
    ''' </summary>
    Private SectionNames() As String = {sectionTitleIntroduction, sectionTitleCheckEligibility, sectionTitleSelectPrograms, sectionTitleProgramDetails, sectionTitleOtherPrograms, sectionTitleComplete}

#End Region

#Region "<<< PROPERTIES - Tool Specific >>>"
    ''' List of sections to pass to the ToolSectionMenuControl
    Private sectionList As New List(Of ToolSectionMenuControl.Section)

    ''' <summary>
    ''' Only these two steps are WithEvents, because GotoPageFromTextLinkRequest handles their
    ''' LinkClick. Each step field is replaced with a new instance every time LoadStep shows that
    ''' step.
    ''' </summary>
    Private WithEvents stepIntroduction As ProviderIncentiveStepIntroduction
    Private stepCheckEligibility As ProviderIncentiveStepCheckEligibility
    Private stepSelectPrograms As ProviderIncentiveStepSelectPrograms
    Private stepProgramDetails As ProviderIncentiveStepProgramDetails
    Private stepOtherPrograms As ProviderIncentiveStepOtherPrograms
    Private WithEvents stepComplete As ProviderIncentiveStepToolComplete
#End Region

#Region "<<< CONSTRUCTORS >>>"

    ''' <summary>
    ''' InitialStep goes to the base constructor, and the Load handler reads it back; 0 means start
    ''' at Introduction.
    ''' </summary>
    Public Sub New(ByVal db As DB, Optional ByVal InitialStep As Integer = 0)
        MyBase.New(db, InitialStep)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region "<<< EVENTS HANDLERS >>>"

    Private Sub ProviderIncentiveTool_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' All setup is skipped in design mode, so the designer never touches the parent form,
        ' resources, FormMain events or step loading.
        If IsDesignMode() = False Then
            ' Set the Tool ID, so CAT can be integrated
            MyBase.ToolID = Tools.ProviderIncentive

            ' Auto-generate blue heading strip at top of page?
            MyBase.AutoGenerateHeadingAndSubheading = True

            'Set the form Title
            FindForm.Text = "Practice Transformation Toolkit - Provider Incentive Tool"

            ' The order of these adds sets the menu order; the first and last entries get their
            ' own icons.
            sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleIntroduction, My.Resources.section_signpost3))
            sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleCheckEligibility, My.Resources.section_page))
            sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleSelectPrograms, My.Resources.section_page))
            sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleProgramDetails, My.Resources.section_page))
            sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleOtherPrograms, My.Resources.section_page))
            sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleComplete, My.Resources.section_throphy2))

            'Draw the sections
            MyBase.DrawSections(sectionList)

            ' Set initial step number (defaults to 1)
            MyBase.CurrentStep = Steps.Introduction

            'if initial step is 0 then set it to 1
            If (InitialStep = 0) Then
                ' CurrentStep was set to 1 just above, so this loads Introduction.
                Me.LoadStep(CurrentStep)
            Else
                ' A nonzero InitialStep is passed straight through as a Steps value. For example,
                ' 3 opens Select Programs without the eligibility check that GotoSection applies.
                Me.LoadStep(InitialStep)
            End If

            MyBase.ToolSectionMenuWidth = 250
            ' This runs after the menu width is set, so the layout uses the 250-pixel menu.
            DisplayPanelsAccordingToFormSize()

            'Navigation based on Alt+<Key>
            AddHandler My.Forms.FormMain.AltNPressed, AddressOf GotoNextStepShortCutKeyPressed
            ' These are application-wide FormMain events; each handler below checks its button's
            ' state before acting.
            AddHandler My.Forms.FormMain.AltPPressed, AddressOf GotoPreviousStepShortCutKeyPressed
            AddHandler My.Forms.FormMain.AltTPressed, AddressOf PrintShortCutKeyPressed
            AddHandler My.Forms.FormMain.AltEPressed, AddressOf ExportShortCutKeyPressed
            'end shortcut block

            Me.Focus()

        End If ' If Not IsDesignMode then

    End Sub

    Private Sub ProviderIncentiveTool_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        'disable the keyboard events
        RemoveHandler My.Forms.FormMain.AltNPressed, AddressOf GotoNextStepShortCutKeyPressed
        RemoveHandler My.Forms.FormMain.AltPPressed, AddressOf GotoPreviousStepShortCutKeyPressed
        RemoveHandler My.Forms.FormMain.AltTPressed, AddressOf PrintShortCutKeyPressed
        RemoveHandler My.Forms.FormMain.AltEPressed, AddressOf ExportShortCutKeyPressed
    End Sub

    ''' <summary>
    ''' A jump request saves the current page, then loads the requested page ID with no eligibility
    ''' check.
    ''' </summary>
    Private Sub GotoPage(sender As Object, e As FormJumpToPage.JumpToPageEventArgs) Handles _formJumpToPage.JumpToPageRequested

        'Save content on the current page
        SaveStep()

        'Load the requested page
        LoadStep(e.PageID)

    End Sub


    ''' <summary>
    ''' Saves data of a step
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SaveStep()
        ' A failed save only shows a message. The caller still goes on to LoadStep, so navigation
        ' is never blocked by a save error.
        Try
            'Determine if the loaded step is inheriting from ToolSteoControl
            If TypeOf LoadedStep Is ToolStepControl Then
                'Typecast the loadedstep object to sub class ToolStepControl inside an ifblock and invoke the savedata method
                DirectCast(LoadedStep, ToolStepControl).SaveData()
            End If
        Catch ex As Exception
            ShowMessage(Tools.SharedNotToolSpecific, "Could not save data on this page.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' The Next button moves forward from CurrentStep. Only Check Eligibility is validated, and
    ''' only Check Eligibility and Select Programs are saved on the way out.
    ''' </summary>
    Private Sub GotoNextStep() Handles MyBase.NextButtonClicked
        ShowLoadingMessage(True)
        Dim nextStep As Steps = Steps.None

        Select Case CurrentStep
            Case Steps.Introduction
                nextStep = Steps.CheckEligibility
            Case Steps.CheckEligibility
                ' Invalid eligibility data keeps the user on this page.
                If (stepCheckEligibility.ValidateData = False) Then
                    ShowLoadingMessage(False)
                    Exit Sub
                End If
                stepCheckEligibility.SaveData()
                nextStep = Steps.SelectPrograms
            Case Steps.SelectPrograms
                ' Saving comes before the IsMatchingProgramsFound check, so the branch uses the
                ' selections just made.
                stepSelectPrograms.SaveData()
                'if there are programs to collect further information use, go to collect data page
                'otherwise, go to Other Programs page
                If (stepSelectPrograms.IsMatchingProgramsFound) Then
                    nextStep = Steps.ProgramDetails
                Else
                    nextStep = Steps.OtherPrograms
                End If
            ' Program Details and Other Programs are left without a save call when moving forward.
            Case Steps.ProgramDetails
                nextStep = Steps.OtherPrograms
            Case Steps.OtherPrograms
                nextStep = Steps.Complete

        End Select

        ' From Complete, or any step without a case, nextStep stays None and nothing loads.
        ' LoadStep also disables Next on Complete.
        If nextStep <> Steps.None Then LoadStep(nextStep)

        ShowLoadingMessage(False)

    End Sub

    ''' <summary>
    ''' The Previous button mirrors GotoNextStep. Check Eligibility and Select Programs are saved
    ''' before going back, but nothing is validated.
    ''' </summary>
    Private Sub GotoPreviousStep() Handles MyBase.PreviousButtonClicked
        ShowLoadingMessage(True)
        Dim previousStep As Steps = Steps.None

        Select Case CurrentStep
            Case Steps.CheckEligibility
                stepCheckEligibility.SaveData()
                previousStep = Steps.Introduction
            Case Steps.SelectPrograms
                stepSelectPrograms.SaveData()
                previousStep = Steps.CheckEligibility
            Case Steps.ProgramDetails
                previousStep = Steps.SelectPrograms
            Case Steps.OtherPrograms
                ' The back target from Other Programs uses the same match flag that chose the
                ' forward path. The flag is read from the Select Programs instance created when
                ' that page was last loaded.
                If (stepSelectPrograms IsNot Nothing AndAlso stepSelectPrograms.IsMatchingProgramsFound) Then
                    previousStep = Steps.ProgramDetails
                Else
                    previousStep = Steps.SelectPrograms
                End If
            Case Steps.Complete
                previousStep = Steps.OtherPrograms
        End Select

        If previousStep <> Steps.None Then LoadStep(previousStep)

        ShowLoadingMessage(False)

    End Sub

    ''' <summary>
    ''' Shortcut Keys for the Tool
    ''' </summary>
    Private Sub GotoNextStepShortCutKeyPressed()
        ' Each shortcut checks the button's Enabled state first, so a key press cannot pass a
        ' limit that LoadStep put on the button.
        If NextButton.Enabled = True Then
            GotoNextStep()
        End If
    End Sub
    Private Sub GotoPreviousStepShortCutKeyPressed()
        If (PreviousButton.Enabled = True) Then
            GotoPreviousStep()
        End If
    End Sub
    Private Sub PrintShortCutKeyPressed()
        If (PrintButton.Enabled = True) Then
            PrintSheet()
        End If
    End Sub
    Private Sub ExportShortCutKeyPressed()
        If (ExportButton.Enabled = True) Then
            ExportGrid()
        End If
    End Sub
    'End Shortcut Keys for Tool

    Private Sub PrintGrid() Handles MyBase.PrintButtonClicked

    End Sub

    Private Sub ExportGrid() Handles MyBase.ExportButtonClicked

    End Sub

    'function to check whether the user hav entered the eligibility criteria
    Private Function EligibilityCriteriaEntered() As Boolean
        ' Eligibility counts as entered only when the state, Medicaid and Medicare responses
        ' (index 1) are all non-empty. Because this uses And rather than AndAlso, all three
        ' lookups always run.
        If DB.GetResponse(Tools.ProviderIncentive, "Provider_State", 1) <> "" And DB.GetResponse(Tools.ProviderIncentive, "Provider_Medicaid", 1) <> "" And DB.GetResponse(Tools.ProviderIncentive, "Provider_Medicare", 1) <> "" Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub GotoSection(ByVal sender As Object, ByVal e As ToolSectionMenuControl.NavigateSectionEventArgs) Handles ToolSectionMenuControl1.NavigateSectionRequest

        ' This is read before SaveStep, so it reflects stored responses from before the current
        ' page is saved.
        Dim checkedEligibility As Boolean = EligibilityCriteriaEntered()

        SaveStep()

        ' The trimmed menu text is matched against the title fields. Introduction and Check
        ' Eligibility are always open; every later section requires eligibility to have been
        ' entered.
        Select Case Trim(e.RequestedSection.Text)

            Case sectionTitleIntroduction
                LoadStep(Steps.Introduction)

            Case sectionTitleCheckEligibility
                LoadStep(Steps.CheckEligibility)

            Case sectionTitleSelectPrograms
                If Not (checkedEligibility) Then
                    ShowMessage(Tools.ProviderIncentive, "Please complete Check Eligibility before moving to this section.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Else
                    LoadStep(Steps.SelectPrograms)
                End If

            Case sectionTitleProgramDetails
                If Not (checkedEligibility) Then
                    ShowMessage(Tools.ProviderIncentive, "Please complete Check Eligibility before moving to this section.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Else
                    LoadStep(Steps.ProgramDetails)
                End If

            Case sectionTitleOtherPrograms
                If Not (checkedEligibility) Then
                    ShowMessage(Tools.ProviderIncentive, "Please complete Check Eligibility before moving to this section.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Else
                    LoadStep(Steps.OtherPrograms)
                End If

            Case sectionTitleComplete
                If Not (checkedEligibility) Then
                    ShowMessage(Tools.ProviderIncentive, "Please complete Check Eligibility before moving to this section.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Else
                    LoadStep(Steps.Complete)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' This also handles PrintButtonClicked and calls Print only on the three steps where LoadStep
    ''' makes the Print button visible.
    ''' </summary>
    Private Sub PrintSheet() Handles MyBase.PrintButtonClicked

        Select Case CurrentStep
            Case Steps.SelectPrograms
                stepSelectPrograms.Print()

            Case Steps.ProgramDetails
                stepProgramDetails.Print()

            Case Steps.OtherPrograms
                stepOtherPrograms.Print()

        End Select

    End Sub

    ''' <summary>
    ''' A link whose target is one of the names below opens a wizard step or another tool. Steps
    ''' past Check Eligibility are refused until eligibility has been entered.
    ''' </summary>
    Private Sub GotoPageFromTextLinkRequest(sender As Object, e As DevExpress.XtraRichEdit.HyperlinkClickEventArgs) Handles stepComplete.LinkClick, stepIntroduction.LinkClick

        ' The first seven characters of the URI are dropped and the rest is upper-cased, so
        ' matching ignores case; for example, a seven-character prefix followed by "pistep2"
        ' becomes "PISTEP2".
        Dim targetLocation As String = e.Hyperlink.NavigateUri.ToString().Substring(7).ToUpper()
        Dim checkedEligibility As Boolean = EligibilityCriteriaEntered()
        Select Case targetLocation
            Case "PISTEP1"
                ' Handled is set only for recognised targets, so any other link is left to the
                ' editor's default handling.
                e.Handled = True ' So e.g. htpp:// links work
                LoadStep(Steps.CheckEligibility)
            Case "PISTEP2"
                e.Handled = True
                If Not (checkedEligibility) Then
                    ShowMessage(Tools.ProviderIncentive, "Please complete Check Eligibility before moving to this section.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Else
                    LoadStep(Steps.SelectPrograms)
                End If
            Case "PISTEP3"
                e.Handled = True
                If Not (checkedEligibility) Then
                    ShowMessage(Tools.ProviderIncentive, "Please complete Check Eligibility before moving to this section.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Else
                    LoadStep(Steps.ProgramDetails)
                End If
            Case "PISTEP4"
                e.Handled = True
                If Not (checkedEligibility) Then
                    ShowMessage(Tools.ProviderIncentive, "Please complete Check Eligibility before moving to this section.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Else
                    LoadStep(Steps.OtherPrograms)
                End If

            ' The confirmation text is filled with the current and target tool names; on OK, a
            ' launch request for the Practice Profile tool goes to listeners of the base class
            ' event.
            Case "PRACTICEPROFILETOOL"
                e.Handled = True

                ' Launch another tool
                If ShowMessage(Tools.ProviderIncentive, String.Format(GetLaunchToolConfirmationDialogText(True), GetToolName(Tools.ProviderIncentive), GetToolName(Tools.PracticeProfile)), MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.OK Then
                    RaiseLaunchToolRequestEvent(Me, New LaunchToolRequestEventArgs(Tools.PracticeProfile))
                End If
        End Select

    End Sub

#End Region

#Region "<<< PROTECTED FUNCTIONS >>>"
    ''' <summary>
    ''' Method to actually Load the user control in the form
    ''' Also define the NavigationText at the top of the panel
    ''' </summary>
    ''' <param name="stepToLoad"></param>
    ''' <remarks></remarks>
    Private Sub LoadStep(ByVal stepToLoad As Steps)

        ' Button states are reset to defaults on every load, so one page's settings never carry
        ' over to the next.
        PreviousButton.Enabled = True 'Enable Previous Button by default
        NextButton.Enabled = True 'Enable Next Button by default
        PrintButton.Visible = False 'Hide Print Button by default
        ExportButton.Visible = False ' Hide Export Button by default
        ChartButton.Visible = False ' Hide Charting Button by default

        Select Case stepToLoad
            Case Steps.Introduction
                PreviousButton.Enabled = False ' Disable Previous Button by default for this Page
                'Highlith the corresponding page in the menu panel
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleIntroduction).Title, 17, 100)
                ' Every visit builds a fresh step instance and replaces the field, so the field
                ' always refers to the page most recently shown for that step.
                stepIntroduction = New ProviderIncentiveStepIntroduction(Me)
                MyBase.LoadStep(stepIntroduction)

            Case Steps.CheckEligibility
                'Highlith the corresponding page in the menu panel
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleCheckEligibility).Title, 34, 100)
                stepCheckEligibility = New ProviderIncentiveStepCheckEligibility(Me)
                MyBase.LoadStep(stepCheckEligibility)

            Case Steps.SelectPrograms
                ' Select Programs, Program Details and Other Programs are the pages that show
                ' Print, matching the cases in PrintSheet.
                PrintButton.Visible = True 'Show Print Button for this Page
                'Highlith the corresponding page in the menu panel
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleSelectPrograms).Title, 51, 100)
                stepSelectPrograms = New ProviderIncentiveStepSelectPrograms(Me)
                MyBase.LoadStep(stepSelectPrograms)

            Case Steps.ProgramDetails
                PrintButton.Visible = True 'Show Print Button for this Page
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleProgramDetails).Title, 68, 100)
                stepProgramDetails = New ProviderIncentiveStepProgramDetails(Me)
                MyBase.LoadStep(stepProgramDetails)

            Case Steps.OtherPrograms
                PrintButton.Visible = True 'Show Print Button for this Page
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleOtherPrograms).Title, 84, 100)
                stepOtherPrograms = New ProviderIncentiveStepOtherPrograms(Me)
                MyBase.LoadStep(stepOtherPrograms)


            Case Steps.Complete
                ' Disabling Next here matches GotoNextStep, which has no case for Complete.
                NextButton.Enabled = False ' Disable Next Button by default for this Page
                HighlightSection(sectionList.Find(Function(s) s.Title = sectionTitleComplete).Title, 100, 100)
                stepComplete = New ProviderIncentiveStepToolComplete(Me)
                MyBase.LoadStep(stepComplete)

        End Select

        ' CurrentStep is updated after the page loads, and GotoNextStep and GotoPreviousStep read
        ' it to choose the next move. A value with no case still sets CurrentStep even though no
        ' page was loaded.
        CurrentStep = stepToLoad

        'Generate the heading and subheading -> fetch from CAT file is auto generated, write manually if CAT is not linked to the tool
        GenerateHeadingAndSubheading(Nothing)

    End Sub

#End Region

End Class
