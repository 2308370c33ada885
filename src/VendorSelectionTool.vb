Partial Public Class VendorSelectionTool
    Inherits RendaVia.ToolControl

#Region " Window Sections "
    ''' <summary>
    ''' Each member's value is used as an index into SectionNames, so the order here must match that
    ''' array. For example, Sections.CompleteSelection is 6 and picks "Finalize the Contract", and
    ''' ToolComplete is 7 and picks "Complete".
    ''' </summary>
    Private Enum Sections
        Introduction
        ProjectCharterAndScope
        EHRPlan
        RequirementsForRFP
        Demos
        SiteVisits
        CompleteSelection
        ToolComplete
    End Enum

#End Region

#Region " Window Steps "
    ''' <summary>
    ''' The order here is the forward navigation order. The numeric values matter too, because
    ''' LoadStep receives InitialStep and jump-to-page IDs cast to Steps. Inserting or reordering a
    ''' member shifts every later value and changes which page a stored number opens.
    ''' </summary>
    Private Enum Steps

        ''' <summary>
        ''' None is 0. It is the default for InitialStep, and the navigation methods use it to mean
        ''' "stay on the current page".
        ''' </summary>
        None

        ''' <summary>
        ''' Introduction is 1, which is the value the Load handler assigns to CurrentStep.
        ''' </summary>
        Introduction

        ProjectCharterAndScope
        ProjectCharterAndScope1
        ProjectCharterAndScope2
        ProjectCharterAndScope3
        ProjectCharterAndScope4

        ''' <summary>
        ''' The EHRPlan11–13 pages come before EHRPlan1–6, both here and in navigation. EHRPlan11 is
        ''' also the page that the "EHR Plan" section menu entry opens.
        ''' </summary>
        EHRPlan11
        EHRPlan12
        EHRPlan13
        EHRPlan1
        EHRPlan2
        EHRPlan3
        EHRPlan4
        EHRPlan5
        EHRPlan6

        RequirementsForRFP
        RequirementsForRFP1
        RequirementsForRFP11
        RequirementsForRFP2

        Demos
        Demos1
        Demos2
        Demos3
        Demos4
        Demos5
        Demos6
        Demos7
        Demos8
        Demos9
        Demos10

        SiteVisits
        SiteVisits1

        CompleteSelection
        CompleteSelection1
        CompleteSelection2

        ToolComplete
    End Enum

#End Region

#Region " Section Declarations "
    ' Sections
    Private sectionTitleIntroduction As String = "Introduction"
    Private sectionTitleProjectCharter As String = "Project Charter and Scope"
    Private sectionTitleEHRPlan As String = "EHR Plan"
    Private sectionTitleRequirementsForRFP As String = "Requirements for RFP"
    Private sectionTitleDemos As String = "Demonstrations"
    Private sectionTitleSiteVisits As String = "Site Visits"
    Private sectionTitleFinalizeContract As String = "Finalize the Contract"
    Private sectionTitleComplete As String = "Complete"
    ''' <summary>
    ''' VB runs field initializers in declaration order, so the title fields must be declared above
    ''' this array. If one were moved below, its slot here would hold Nothing.
    ''' </summary>
    Private SectionNames() As String = {sectionTitleIntroduction, _
                                        sectionTitleProjectCharter, _
                                        sectionTitleEHRPlan, _
                                        sectionTitleRequirementsForRFP, _
                                        sectionTitleDemos, _
                                        sectionTitleSiteVisits, _
                                        sectionTitleFinalizeContract, _
                                        sectionTitleComplete}
    ''' <summary>
    ''' The Load handler fills this list and passes it to DrawSections. The menu text drawn from it
    ''' is what GotoSection later matches against its string literals.
    ''' </summary>
    Dim sectionList As New List(Of ToolSectionMenuControl.Section)
#End Region

#Region " Step Loaded Declarations "
    ' Steps
    Private stepIntroduction As VendorSelectionStepIntroduction

    ''' <summary>
    ''' These page fields are declared WithEvents, so their LinkClick events reach
    ''' GotoPageFromTextLinkRequest. Each time LoadStep assigns a new instance, the handler moves to
    ''' that new page.
    ''' </summary>
    Private WithEvents stepProjectCharterAndScope As VendorSelectionStepCharterAndScope
    Private stepProjectCharterAndScope1 As VendorSelectionStepCharterAndScope1
    Private stepProjectCharterAndScope2 As VendorSelectionStepCharterAndScope2
    Private stepProjectCharterAndScope3 As VendorSelectionStepCharterAndScope3
    Private stepProjectCharterAndScope4 As VendorSelectionStepCharterAndScope4

    ''' <summary>
    ''' Only the first page of each section is WithEvents. Links clicked on the other pages are not
    ''' routed to GotoPageFromTextLinkRequest.
    ''' </summary>
    Private WithEvents stepEHRPlan11 As VendorSelectionStepEHRPlan11
    Private stepEHRPlan12 As VendorSelectionStepEHRPlan12
    Private stepEHRPlan13 As VendorSelectionStepEHRPlan13
    Private stepEHRPlan1 As VendorSelectionStepEHRPlan1
    Private stepEHRPlan2 As VendorSelectionStepEHRPlan2
    Private stepEHRPlan3 As VendorSelectionStepEHRPlan3
    Private stepEHRPlan4 As VendorSelectionStepEHRPlan4
    Private stepEHRPlan5 As VendorSelectionStepEHRPlan5
    Private stepEHRPlan6 As VendorSelectionStepEHRPlan6

    Private WithEvents stepRequirementsForRFP As VendorSelectionStepRequirementsForRFP
    Private stepRequirementsForRFP1 As VendorSelectionStepRequirementsForRFP1
    Private stepRequirementsForRFP11 As VendorSelectionStepRequirementsForRFP11
    Private stepRequirementsForRFP12 As VendorSelectionStepRequirementsForRFP12
    Private stepRequirementsForRFP2 As VendorSelectionStepRequirementsForRFP2

    Private WithEvents stepDemos As VendorSelectionStepDemos
    Private stepDemos1 As VendorSelectionStepDemos1
    Private stepDemos2 As VendorSelectionStepDemos2
    Private stepDemos3 As VendorSelectionStepDemos3
    Private stepDemos4 As VendorSelectionStepDemos4
    Private stepDemos5 As VendorSelectionStepDemos5
    Private stepDemos6 As VendorSelectionStepDemos6
    Private stepDemos7 As VendorSelectionStepDemos7
    Private stepDemos8 As VendorSelectionStepDemos8
    Private stepDemos9 As VendorSelectionStepDemos9
    Private stepDemos10 As VendorSelectionStepDemos10
    Private stepDemos11 As VendorSelectionStepDemos11
    Private stepDemos12 As VendorSelectionStepDemos12
    Private stepDemos13 As VendorSelectionStepDemos13

    Private stepSiteVisits As VendorSelectionStepSiteVisits
    Private stepSiteVisits1 As VendorSelectionStepSiteVisits1

    ''' <summary>
    ''' The field names and class names are crossed here. The CompleteSelection steps hold
    ''' VendorSelectionStepToolComplete classes, while stepToolComplete holds
    ''' VendorSelectionStepCompleteSelection. When editing LoadStep and the navigation switches, go
    ''' by the field name.
    ''' </summary>
    Private stepCompleteSelection As VendorSelectionStepToolComplete
    Private stepCompleteSelection1 As VendorSelectionStepToolComplete1
    Private stepCompleteSelection2 As VendorSelectionStepToolComplete2

    Private WithEvents stepToolComplete As VendorSelectionStepCompleteSelection
#End Region

    ''' <summary>
    ''' An omitted InitialStep is the Integer 0, which equals Steps.None. The Load handler treats 0
    ''' as "start at the Introduction". Any other value is cast directly to a Steps member.
    ''' </summary>
    Public Sub New(ByVal db As DB, Optional ByVal InitialStep As Integer = Nothing)
        MyBase.New(db, InitialStep)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region " Form Or Control Events "

    ''' <summary>
    ''' Runs once when the control loads. It sets up the section menu, picks the first page to show
    ''' and hooks the main form's shortcut keys. The control must be on a form by now, because
    ''' FindForm is dereferenced without a check.
    ''' </summary>
    Private Sub ProviderIncentiveTool_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.ToolID = Common.Tools.VendorSelection

        Me.AutoGenerateHeadingAndSubheading = True

        ' Sets the caption of the hosting window, not of this control.
        Me.FindForm.Text = "Practice Transformation Toolkit - Vendor Selection"

        ' Populate the Section List / Menu
        Me.sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleIntroduction, My.Resources.section_signpost3))
        ' The order of entries must follow the Sections enum so that the menu lines up with the
        ' HighlightSection calls in LoadStep. The first and last entries use different icons from
        ' the content sections.
        Me.sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleProjectCharter, My.Resources.section_page))
        Me.sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleEHRPlan, My.Resources.section_page))
        Me.sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleRequirementsForRFP, My.Resources.section_page))
        Me.sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleDemos, My.Resources.section_page))
        Me.sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleSiteVisits, My.Resources.section_page))
        Me.sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleFinalizeContract, My.Resources.section_page))
        Me.sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleComplete, My.Resources.section_throphy2))

        ' Draws the section menu from the list just built. This must happen before LoadStep, which
        ' highlights entries in that menu.
        Me.DrawSections(Me.sectionList)

        ' Sets CurrentStep to 1 (Steps.Introduction) as the fallback start page. LoadStep
        ' overwrites it with whichever page is actually loaded.
        Me.CurrentStep = Steps.Introduction

        ' For example, InitialStep 20 opens Steps.Demos directly, while 0 (omitted) opens the
        ' Introduction.
        If Me.InitialStep = Nothing Then
            Me.LoadStep(CType(Me.CurrentStep, Steps))
        Else
            Me.LoadStep(CType(Me.InitialStep, Steps))
        End If

        ' The menu width is set after the first page is loaded, and the panels are then laid out
        ' to fit the current form size.
        Me.ToolSectionMenuWidth = 250
        Me.DisplayPanelsAccordingToFormSize()

        ' These are main-form events, so Alt+N, Alt+P, Alt+T and Alt+E reach this tool while it is
        ' loaded. Each one is routed to the matching handler below.
        AddHandler FormMain.AltNPressed, AddressOf Me.GotoNextStepShortCutKeyPressed
        AddHandler FormMain.AltPPressed, AddressOf Me.GotoPreviousStepShortCutKeyPressed
        AddHandler FormMain.AltTPressed, AddressOf Me.PrintShortCutKeyPressed
        AddHandler FormMain.AltEPressed, AddressOf Me.ExportShortCutKeyPressed


        Me.Focus()

    End Sub

    Private Sub VendorSelectionTool_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        'disable the keyboard events
        RemoveHandler FormMain.AltNPressed, AddressOf Me.GotoNextStepShortCutKeyPressed
        RemoveHandler FormMain.AltPPressed, AddressOf Me.GotoPreviousStepShortCutKeyPressed
        RemoveHandler FormMain.AltTPressed, AddressOf Me.PrintShortCutKeyPressed
        RemoveHandler FormMain.AltEPressed, AddressOf Me.ExportShortCutKeyPressed
    End Sub

#End Region

#Region "Shortcut key presses"
    ''' <summary>
    ''' Runs only if the Next button is enabled. The keyboard shortcut therefore follows the same
    ''' rules as the button, for example doing nothing on ToolComplete, where LoadStep disables
    ''' Next.
    ''' </summary>
    Private Sub GotoNextStepShortCutKeyPressed()
        If Me.NextButton.Enabled Then
            GotoNextStep()
        End If
    End Sub

    ''' <summary>
    ''' Like the Next shortcut, this is gated on the Previous button being enabled, then uses the
    ''' same method as the button click.
    ''' </summary>
    Private Sub GotoPreviousStepShortCutKeyPressed()
        If Me.PreviousButton.Enabled Then
            GotoPreviousStep()
        End If
    End Sub

    Private Sub PrintShortCutKeyPressed()
        If Me.PrintButton.Enabled Then
        End If
    End Sub

    Private Sub ExportShortCutKeyPressed()
        If Me.ExportButton.Enabled Then
        End If
    End Sub
#End Region

#Region " Navigation Methods "

    ''' <summary>
    ''' Saves the page being left, then loads its successor. Each case calls SaveData on the field
    ''' that LoadStep filled for CurrentStep, so the field and CurrentStep must stay in step. Steps
    ''' with no case, such as ToolComplete, leave stepToGoto as None, and then nothing is loaded.
    ''' </summary>
    Private Sub GotoNextStep() Handles Me.NextButtonClicked

        ' A loading message is shown for the whole save-and-build sequence and hidden at the end.
        Common.ShowLoadingMessage(True)

        Dim stepToGoto As Steps = Steps.None

        ' CurrentStep is typed more broadly than Steps, so each Case compares against the enum's
        ' numeric value.
        Select Case Me.CurrentStep

            ' The Introduction and ProjectCharterAndScope pages have no SaveData call when leaving
            ' them going forward. Only the numbered charter pages and later pages are saved.
            Case Steps.Introduction
                stepToGoto = Steps.ProjectCharterAndScope
            Case Steps.ProjectCharterAndScope
                stepToGoto = Steps.ProjectCharterAndScope1
            Case Steps.ProjectCharterAndScope1
                Me.stepProjectCharterAndScope1.SaveData()
                stepToGoto = Steps.ProjectCharterAndScope2
            Case Steps.ProjectCharterAndScope2
                Me.stepProjectCharterAndScope2.SaveData()
                stepToGoto = Steps.ProjectCharterAndScope3
            Case Steps.ProjectCharterAndScope3
                Me.stepProjectCharterAndScope3.SaveData()
                stepToGoto = Steps.ProjectCharterAndScope4

            Case Steps.ProjectCharterAndScope4
                Me.stepProjectCharterAndScope4.SaveData()
                stepToGoto = Steps.EHRPlan11

            Case Steps.EHRPlan11
                Me.stepEHRPlan11.SaveData()
                stepToGoto = Steps.EHRPlan12
            Case Steps.EHRPlan12
                Me.stepEHRPlan12.SaveData()
                stepToGoto = Steps.EHRPlan13
            ' This is where the EHR Plan section moves from its 11–13 pages into EHRPlan1. For
            ' example, EHRPlan13 (value 9) saves and then goes to EHRPlan1 (value 10).
            Case Steps.EHRPlan13
                Me.stepEHRPlan13.SaveData()
                stepToGoto = Steps.EHRPlan1
            Case Steps.EHRPlan1
                Me.stepEHRPlan1.SaveData()
                stepToGoto = Steps.EHRPlan2
            Case Steps.EHRPlan2
                Me.stepEHRPlan2.SaveData()
                stepToGoto = Steps.EHRPlan3
            Case Steps.EHRPlan3
                Me.stepEHRPlan3.SaveData()
                stepToGoto = Steps.EHRPlan4
            Case Steps.EHRPlan4
                Me.stepEHRPlan4.SaveData()
                stepToGoto = Steps.EHRPlan5
            Case Steps.EHRPlan5
                Me.stepEHRPlan5.SaveData()
                stepToGoto = Steps.EHRPlan6

            Case Steps.EHRPlan6
                Me.stepEHRPlan6.SaveData()
                stepToGoto = Steps.RequirementsForRFP

            Case Steps.RequirementsForRFP
                Me.stepRequirementsForRFP.SaveData()
                stepToGoto = Steps.RequirementsForRFP1
            Case Steps.RequirementsForRFP1
                Me.stepRequirementsForRFP1.SaveData()
                stepToGoto = Steps.RequirementsForRFP11

            Case Steps.RequirementsForRFP11
                Me.stepRequirementsForRFP11.SaveData()
                stepToGoto = Steps.RequirementsForRFP2
            Case Steps.RequirementsForRFP2
                Me.stepRequirementsForRFP2.SaveData()
                stepToGoto = Steps.Demos

            Case Steps.Demos
                Me.stepDemos.SaveData()
                stepToGoto = Steps.Demos1
            Case Steps.Demos1
                Me.stepDemos1.SaveData()
                stepToGoto = Steps.Demos2
            Case Steps.Demos2
                Me.stepDemos2.SaveData()
                stepToGoto = Steps.Demos3
            Case Steps.Demos3
                Me.stepDemos3.SaveData()
                stepToGoto = Steps.Demos4
            Case Steps.Demos4
                Me.stepDemos4.SaveData()
                stepToGoto = Steps.Demos5
            Case Steps.Demos5
                Me.stepDemos5.SaveData()
                stepToGoto = Steps.Demos6
            Case Steps.Demos6
                Me.stepDemos6.SaveData()
                stepToGoto = Steps.Demos7
            Case Steps.Demos7
                Me.stepDemos7.SaveData()
                stepToGoto = Steps.Demos8
            Case Steps.Demos8
                Me.stepDemos8.SaveData()
                stepToGoto = Steps.Demos9
            Case Steps.Demos9
                Me.stepDemos9.SaveData()
                stepToGoto = Steps.Demos10

            Case Steps.Demos10
                Me.stepDemos10.SaveData()
                stepToGoto = Steps.SiteVisits

            Case Steps.SiteVisits
                Me.stepSiteVisits.SaveData()
                stepToGoto = Steps.SiteVisits1

            Case Steps.SiteVisits1
                Me.stepSiteVisits1.SaveData()
                stepToGoto = Steps.CompleteSelection

            Case Steps.CompleteSelection
                Me.stepCompleteSelection.SaveData()
                stepToGoto = Steps.CompleteSelection1
            Case Steps.CompleteSelection1
                Me.stepCompleteSelection1.SaveData()
                stepToGoto = Steps.CompleteSelection2
            Case Steps.CompleteSelection2
                Me.stepCompleteSelection2.SaveData()
                stepToGoto = Steps.ToolComplete

        End Select

        ' None means either that there is no successor or that CurrentStep matched no case. In
        ' both situations the current page stays shown and is not rebuilt.
        If stepToGoto <> Steps.None Then
            Me.LoadStep(stepToGoto)
        End If

        Common.ShowLoadingMessage(False)

    End Sub

    ''' <summary>
    ''' Mirrors GotoNextStep in reverse. It saves the page being left and loads its predecessor.
    ''' Unlike going forward, ToolComplete has a case here, so the final page is saved before
    ''' stepping back to CompleteSelection2.
    ''' </summary>
    Private Sub GotoPreviousStep() Handles Me.PreviousButtonClicked

        Common.ShowLoadingMessage(True)

        Dim stepToGoto As Steps = Steps.None

        Select Case Me.CurrentStep

            ' Going back from the first page maps to None, so Previous does nothing there, even
            ' though LoadStep leaves the button enabled.
            Case Steps.Introduction
                stepToGoto = Steps.None
            ' The ProjectCharterAndScope page is not saved when going back, matching the forward
            ' path, which also does not save it.
            Case Steps.ProjectCharterAndScope
                stepToGoto = Steps.Introduction

            ' From here on, every case saves the outgoing page before its field can be replaced by
            ' the LoadStep that follows.
            Case Steps.ProjectCharterAndScope1
                Me.stepProjectCharterAndScope1.SaveData()
                stepToGoto = Steps.ProjectCharterAndScope
            Case Steps.ProjectCharterAndScope2
                Me.stepProjectCharterAndScope2.SaveData()
                stepToGoto = Steps.ProjectCharterAndScope1
            Case Steps.ProjectCharterAndScope3
                Me.stepProjectCharterAndScope3.SaveData()
                stepToGoto = Steps.ProjectCharterAndScope2
            Case Steps.ProjectCharterAndScope4
                Me.stepProjectCharterAndScope4.SaveData()
                stepToGoto = Steps.ProjectCharterAndScope3

            Case Steps.EHRPlan11
                Me.stepEHRPlan11.SaveData()
                stepToGoto = Steps.ProjectCharterAndScope4

            Case Steps.EHRPlan12
                Me.stepEHRPlan12.SaveData()
                stepToGoto = Steps.EHRPlan11
            Case Steps.EHRPlan13
                Me.stepEHRPlan13.SaveData()
                stepToGoto = Steps.EHRPlan12
            Case Steps.EHRPlan1
                Me.stepEHRPlan1.SaveData()
                stepToGoto = Steps.EHRPlan13
            Case Steps.EHRPlan2
                Me.stepEHRPlan2.SaveData()
                stepToGoto = Steps.EHRPlan1
            Case Steps.EHRPlan3
                Me.stepEHRPlan3.SaveData()
                stepToGoto = Steps.EHRPlan2
            Case Steps.EHRPlan4
                Me.stepEHRPlan4.SaveData()
                stepToGoto = Steps.EHRPlan3
            Case Steps.EHRPlan5
                Me.stepEHRPlan5.SaveData()
                stepToGoto = Steps.EHRPlan4
            Case Steps.EHRPlan6
                Me.stepEHRPlan6.SaveData()
                stepToGoto = Steps.EHRPlan5

            Case Steps.RequirementsForRFP
                Me.stepRequirementsForRFP.SaveData()
                stepToGoto = Steps.EHRPlan6
            Case Steps.RequirementsForRFP1
                Me.stepRequirementsForRFP1.SaveData()
                stepToGoto = Steps.RequirementsForRFP
            Case Steps.RequirementsForRFP11
                Me.stepRequirementsForRFP11.SaveData()
                stepToGoto = Steps.RequirementsForRFP1

            Case Steps.RequirementsForRFP2
                Me.stepRequirementsForRFP2.SaveData()
                stepToGoto = Steps.RequirementsForRFP11

            Case Steps.Demos
                Me.stepDemos.SaveData()
                stepToGoto = Steps.RequirementsForRFP2
            Case Steps.Demos1
                Me.stepDemos1.SaveData()
                stepToGoto = Steps.Demos
            Case Steps.Demos2
                Me.stepDemos2.SaveData()
                stepToGoto = Steps.Demos1
            Case Steps.Demos3
                Me.stepDemos3.SaveData()
                stepToGoto = Steps.Demos2
            Case Steps.Demos4
                Me.stepDemos4.SaveData()
                stepToGoto = Steps.Demos3
            Case Steps.Demos5
                Me.stepDemos5.SaveData()
                stepToGoto = Steps.Demos4
            Case Steps.Demos6
                Me.stepDemos6.SaveData()
                stepToGoto = Steps.Demos5
            Case Steps.Demos7
                Me.stepDemos7.SaveData()
                stepToGoto = Steps.Demos6
            Case Steps.Demos8
                Me.stepDemos8.SaveData()
                stepToGoto = Steps.Demos7
            Case Steps.Demos9
                Me.stepDemos9.SaveData()
                stepToGoto = Steps.Demos8
            Case Steps.Demos10
                Me.stepDemos10.SaveData()
                stepToGoto = Steps.Demos9

            Case Steps.SiteVisits
                Me.stepSiteVisits.SaveData()
                stepToGoto = Steps.Demos10

            Case Steps.SiteVisits1
                Me.stepSiteVisits1.SaveData()
                stepToGoto = Steps.SiteVisits

            Case Steps.CompleteSelection
                Me.stepCompleteSelection.SaveData()
                stepToGoto = Steps.SiteVisits1

            Case Steps.CompleteSelection1
                Me.stepCompleteSelection1.SaveData()
                stepToGoto = Steps.CompleteSelection

            Case Steps.CompleteSelection2
                Me.stepCompleteSelection2.SaveData()
                stepToGoto = Steps.CompleteSelection1

            ' Saves the final page, which the forward switch has no case for, and returns to the
            ' last "Finalize the Contract" page.
            Case Steps.ToolComplete
                Me.stepToolComplete.SaveData()
                stepToGoto = Steps.CompleteSelection2

        End Select

        ' Same guard as in GotoNextStep. A None target leaves the current page in place.
        If stepToGoto <> Steps.None Then
            Me.LoadStep(stepToGoto)
        End If

        Common.ShowLoadingMessage(False)

    End Sub

    ''' <summary>
    ''' Handles a click on a section menu entry. It saves whatever page is loaded, then opens that
    ''' section's first page. The saving goes through SaveStep, so it works for any page without
    ''' needing to know which step field is current.
    ''' </summary>
    Private Sub GotoSection(ByVal sender As Object, ByVal e As RendaVia.ToolSectionMenuControl.NavigateSectionEventArgs) Handles ToolSectionMenuControl1.NavigateSectionRequest

        ' The save happens before the switch, so it runs even when the clicked text matches no
        ' case and no new page is loaded.
        Me.SaveStep()

        ' The text is trimmed before matching. These literals must equal the sectionTitle fields
        ' exactly, because renaming a title in one place but not the other silently disables that
        ' menu entry.
        Select Case Trim(e.RequestedSection.Text)

            Case "Introduction"
                Me.LoadStep(Steps.Introduction)
            Case "Project Charter and Scope"
                Me.LoadStep(Steps.ProjectCharterAndScope)
            ' The EHR Plan section starts at EHRPlan11, not EHRPlan1, matching the order in the
            ' Steps enum.
            Case "EHR Plan"
                Me.LoadStep(Steps.EHRPlan11)
            Case "Requirements for RFP"
                Me.LoadStep(Steps.RequirementsForRFP)
            Case "Demonstrations"
                Me.LoadStep(Steps.Demos)
            Case "Site Visits"
                Me.LoadStep(Steps.SiteVisits)
            Case "Finalize the Contract"
                Me.LoadStep(Steps.CompleteSelection)
            Case "Complete"
                Me.LoadStep(Steps.ToolComplete)

        End Select

    End Sub

#End Region

#Region " Toolbar Button Methods "

    ''' <summary>
    ''' Only Demos5, Demos6, Demos9 and Demos10 have a print method here. These are the same four
    ''' steps on which LoadStep makes the Print button visible, so both lists must change together.
    ''' </summary>
    Private Sub PrintSheet() Handles Me.PrintButtonClicked

        Select Case Me.CurrentStep
            Case Steps.Demos5
                Me.stepDemos5.Print()
            Case Steps.Demos6
                Me.stepDemos6.Print()
            Case Steps.Demos9
                Me.stepDemos9.Print()
            Case Steps.Demos10
                Me.stepDemos10.Print()
        End Select

    End Sub

    ''' <summary>
    ''' Only Demos6 and Demos10 export, matching the steps on which LoadStep shows the Export
    ''' button.
    ''' </summary>
    Private Sub ExportGrid() Handles Me.ExportButtonClicked

        Select Case Me.CurrentStep
            Case Steps.Demos6
                Me.stepDemos6.Export()
            Case Steps.Demos10
                Me.stepDemos10.Export()
        End Select

    End Sub

#End Region

#Region " Other Methods "

    ''' <summary>
    ''' Works through the base class's LoadedStep rather than the typed fields. This lets section
    ''' and page jumps save any page that derives from ToolStepControl, while pages of other types
    ''' are skipped without a save.
    ''' </summary>
    Private Sub SaveStep() ' Saves the current step (if the step is of type ToolStepControl)
        Try
            ' The TypeOf test also rejects Nothing, so calling this before any page is loaded does
            ' nothing.
            If TypeOf Me.LoadedStep Is ToolStepControl Then
                CType(Me.LoadedStep, ToolStepControl).SaveData()
            End If
        Catch ex As Exception
            ' Any exception from SaveData is turned into an information message and swallowed. The
            ' caller then goes on to load the requested page even though the save failed.
            Common.ShowMessage(Common.Tools.SharedNotToolSpecific, "Could not save data on this page.", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Handles a page chosen in the jump-to-page dialog. The current page is saved first, then the
    ''' requested page ID is loaded as a Steps value, so IDs use the enum's numbering (for example,
    ''' 30 is Demos10).
    ''' </summary>
    Private Sub GotoPage(ByVal sender As Object, ByVal e As FormJumpToPage.JumpToPageEventArgs) Handles _formJumpToPage.JumpToPageRequested
        SaveStep()
        ' Any value without a case in LoadStep loads nothing but still becomes CurrentStep.
        LoadStep(e.PageID)
    End Sub

    ''' <summary>
    ''' Turns hyperlinks inside the first page of each section into in-tool navigation. Unlike
    ''' GotoSection and GotoPage, these jumps call LoadStep without calling SaveStep first.
    ''' </summary>
    Private Sub GotoPageFromTextLinkRequest(ByVal sender As Object, ByVal e As DevExpress.XtraRichEdit.HyperlinkClickEventArgs) Handles stepProjectCharterAndScope.LinkClick, stepEHRPlan11.LinkClick, stepRequirementsForRFP.LinkClick, stepDemos.LinkClick, stepToolComplete.LinkClick

        Dim RequestURI As String = e.Hyperlink.NavigateUri.ToString.Substring(7).ToUpper  ' Remove the http:// from the start of the URL

        ' A URI with no matching case leaves e.Handled unset, so the link is not treated as
        ' handled here.
        Select Case RequestURI
            Case "EHRPLANSTEP1"
                e.Handled = True
                LoadStep(Steps.EHRPlan12)
            Case "EHRPLANSTEP2"
                e.Handled = True
                LoadStep(Steps.EHRPlan13)
            Case "RFPSTEP1"
                e.Handled = True
                LoadStep(Steps.RequirementsForRFP1)
            Case "RFPSTEP2"
                e.Handled = True
                LoadStep(Steps.RequirementsForRFP11)
            Case "PROJECTCHARTERSTEP1"
                e.Handled = True
                LoadStep(Steps.ProjectCharterAndScope1)
            Case "PROJECTCHARTERSTEP2"
                e.Handled = True
                LoadStep(Steps.ProjectCharterAndScope2)
            Case "PROJECTCHARTERSTEP3"
                e.Handled = True
                LoadStep(Steps.ProjectCharterAndScope3)
            Case "PROJECTCHARTERSTEP4"
                e.Handled = True
                LoadStep(Steps.ProjectCharterAndScope4)

            Case "SCHEDULEDEMO"
                e.Handled = True
                LoadStep(Steps.Demos1)
            Case "PATIENTSCENARIOS"
                e.Handled = True
                LoadStep(Steps.Demos2)
            Case "EVALUATESCENARIOS"
                e.Handled = True
                LoadStep(Steps.Demos4)
            Case "CONDUCTQANDA"
                e.Handled = True
                LoadStep(Steps.Demos7)
            Case "REFERENCECHECKING"
                e.Handled = True
                LoadStep(Steps.Demos8)

            ' This link leaves the tool instead of changing page. It asks for confirmation, and
            ' the request to launch the Introduction to Implementation tool is raised only if the
            ' user chooses OK.
            Case "IMPLEMENTATIONPHASEINTRODUCTION"
                e.Handled = True
                ' The confirmation text is a shared format string filled with this tool's name and
                ' the target tool's name, in that order.
                If Common.ShowMessage(Common.Tools.VendorSelection, String.Format(Common.GetLaunchToolConfirmationDialogText, Common.GetToolName(Common.Tools.VendorSelection), Common.GetToolName(Common.Tools.IntroductionToImplementation)), MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.OK Then
                    RaiseLaunchToolRequestEvent(Me, New LaunchToolRequestEventArgs(Common.Tools.IntroductionToImplementation))
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Builds and shows the page for the given step. It first resets the toolbar, then highlights
    ''' the page's section in the menu, creates a fresh page instance into the matching field and
    ''' hands it to the base class. Every visit therefore rebuilds the page rather than reusing an
    ''' earlier instance.
    ''' </summary>
    Private Sub LoadStep(ByVal stepToLoad As Steps)

        ' The toolbar is reset on every load so that no button state carries over from the
        ' previous page. Individual cases below then turn on Print or Export, or turn off Next.
        Me.PreviousButton.Enabled = True
        Me.NextButton.Enabled = True
        Me.PrintButton.Visible = False
        Me.ExportButton.Visible = False
        Me.ChartButton.Visible = False

        ' Every case follows the same pattern: HighlightSection, then a new page assigned to its
        ' field, then MyBase.LoadStep. The field must be assigned because the navigation switches
        ' later call SaveData and Print through it.
        Select Case stepToLoad

            Case Steps.Introduction
                ' The second HighlightSection argument is fixed for each section and rises by
                ' about 12.5 across the eight sections (12, 25, 38, 50, 62, 75, 88, 100). The
                ' third argument rises through the section's pages and is 100 on its last page.
                ' Keep both patterns when adding or removing a page.
                Me.HighlightSection(Me.SectionNames(Sections.Introduction), 12, 0)
                stepIntroduction = New VendorSelectionStepIntroduction(Me)
                MyBase.LoadStep(stepIntroduction)

            Case Steps.ProjectCharterAndScope
                ' The charter section has five pages, so the third argument steps by 20 (20, 40,
                ' 60, 80, 100).
                Me.HighlightSection(Me.SectionNames(Sections.ProjectCharterAndScope), 25, 20)
                stepProjectCharterAndScope = New VendorSelectionStepCharterAndScope(Me)
                MyBase.LoadStep(stepProjectCharterAndScope)

            Case Steps.ProjectCharterAndScope1
                Me.HighlightSection(Me.SectionNames(Sections.ProjectCharterAndScope), 25, 40)
                stepProjectCharterAndScope1 = New VendorSelectionStepCharterAndScope1(Me)
                MyBase.LoadStep(stepProjectCharterAndScope1)

            Case Steps.ProjectCharterAndScope2
                Me.HighlightSection(Me.SectionNames(Sections.ProjectCharterAndScope), 25, 60)
                stepProjectCharterAndScope2 = New VendorSelectionStepCharterAndScope2(Me)
                MyBase.LoadStep(stepProjectCharterAndScope2)

            Case Steps.ProjectCharterAndScope3
                Me.HighlightSection(Me.SectionNames(Sections.ProjectCharterAndScope), 25, 80)
                stepProjectCharterAndScope3 = New VendorSelectionStepCharterAndScope3(Me)
                MyBase.LoadStep(stepProjectCharterAndScope3)

            Case Steps.ProjectCharterAndScope4
                Me.HighlightSection(Me.SectionNames(Sections.ProjectCharterAndScope), 25, 100)
                stepProjectCharterAndScope4 = New VendorSelectionStepCharterAndScope4(Me)
                MyBase.LoadStep(stepProjectCharterAndScope4)

            ' The nine EHR Plan pages use uneven steps: 5, 10 and 14 for the 11–13 pages, then 17
            ' and roughly 17-point increments up to 100 on EHRPlan6.
            Case Steps.EHRPlan11
                Me.HighlightSection(Me.SectionNames(Sections.EHRPlan), 38, 5)
                stepEHRPlan11 = New VendorSelectionStepEHRPlan11(Me)
                MyBase.LoadStep(stepEHRPlan11)

            Case Steps.EHRPlan12
                Me.HighlightSection(Me.SectionNames(Sections.EHRPlan), 38, 10)
                stepEHRPlan12 = New VendorSelectionStepEHRPlan12(Me)
                MyBase.LoadStep(stepEHRPlan12)

            Case Steps.EHRPlan13
                Me.HighlightSection(Me.SectionNames(Sections.EHRPlan), 38, 14)
                stepEHRPlan13 = New VendorSelectionStepEHRPlan13(Me)
                MyBase.LoadStep(stepEHRPlan13)

            Case Steps.EHRPlan1
                Me.HighlightSection(Me.SectionNames(Sections.EHRPlan), 38, 17)
                stepEHRPlan1 = New VendorSelectionStepEHRPlan1(Me)
                MyBase.LoadStep(stepEHRPlan1)

            Case Steps.EHRPlan2
                Me.HighlightSection(Me.SectionNames(Sections.EHRPlan), 38, 34)
                stepEHRPlan2 = New VendorSelectionStepEHRPlan2(Me)
                MyBase.LoadStep(stepEHRPlan2)

            Case Steps.EHRPlan3
                Me.HighlightSection(Me.SectionNames(Sections.EHRPlan), 38, 51)
                stepEHRPlan3 = New VendorSelectionStepEHRPlan3(Me)
                MyBase.LoadStep(stepEHRPlan3)

            Case Steps.EHRPlan4
                Me.HighlightSection(Me.SectionNames(Sections.EHRPlan), 38, 68)
                stepEHRPlan4 = New VendorSelectionStepEHRPlan4(Me)
                MyBase.LoadStep(stepEHRPlan4)

            Case Steps.EHRPlan5
                Me.HighlightSection(Me.SectionNames(Sections.EHRPlan), 38, 85)
                stepEHRPlan5 = New VendorSelectionStepEHRPlan5(Me)
                MyBase.LoadStep(stepEHRPlan5)

            Case Steps.EHRPlan6
                Me.HighlightSection(Me.SectionNames(Sections.EHRPlan), 38, 100)
                stepEHRPlan6 = New VendorSelectionStepEHRPlan6(Me)
                MyBase.LoadStep(stepEHRPlan6)

            Case Steps.RequirementsForRFP
                Me.HighlightSection(Me.SectionNames(Sections.RequirementsForRFP), 50, 20)
                stepRequirementsForRFP = New VendorSelectionStepRequirementsForRFP(Me)
                MyBase.LoadStep(stepRequirementsForRFP)

            Case Steps.RequirementsForRFP1
                Me.HighlightSection(Me.SectionNames(Sections.RequirementsForRFP), 50, 40)
                stepRequirementsForRFP1 = New VendorSelectionStepRequirementsForRFP1(Me)
                MyBase.LoadStep(stepRequirementsForRFP1)

            Case Steps.RequirementsForRFP11
                Me.HighlightSection(Me.SectionNames(Sections.RequirementsForRFP), 50, 60)
                stepRequirementsForRFP11 = New VendorSelectionStepRequirementsForRFP11(Me)
                MyBase.LoadStep(stepRequirementsForRFP11)

            Case Steps.RequirementsForRFP2
                Me.HighlightSection(Me.SectionNames(Sections.RequirementsForRFP), 50, 100)
                stepRequirementsForRFP2 = New VendorSelectionStepRequirementsForRFP2(Me)
                MyBase.LoadStep(stepRequirementsForRFP2)

            Case Steps.Demos
                Me.HighlightSection(Me.SectionNames(Sections.Demos), 62, 7)
                stepDemos = New VendorSelectionStepDemos(Me)
                MyBase.LoadStep(stepDemos)

            Case Steps.Demos1
                Me.HighlightSection(Me.SectionNames(Sections.Demos), 62, 21)
                stepDemos1 = New VendorSelectionStepDemos1(Me)
                MyBase.LoadStep(stepDemos1)

            Case Steps.Demos2
                Me.HighlightSection(Me.SectionNames(Sections.Demos), 62, 29)
                stepDemos2 = New VendorSelectionStepDemos2(Me)
                MyBase.LoadStep(stepDemos2)

            Case Steps.Demos3
                Me.HighlightSection(Me.SectionNames(Sections.Demos), 62, 36)
                stepDemos3 = New VendorSelectionStepDemos3(Me)
                MyBase.LoadStep(stepDemos3)

            Case Steps.Demos4
                Me.HighlightSection(Me.SectionNames(Sections.Demos), 62, 43)
                stepDemos4 = New VendorSelectionStepDemos4(Me)
                MyBase.LoadStep(stepDemos4)

            ' Print is turned on only for this step and Demos6, Demos9 and Demos10, matching the
            ' cases in PrintSheet.
            Case Steps.Demos5
                Me.PrintButton.Visible = True
                Me.HighlightSection(Me.SectionNames(Sections.Demos), 62, 57)
                stepDemos5 = New VendorSelectionStepDemos5(Me)
                MyBase.LoadStep(stepDemos5)

            ' This step shows both Print and Export, so it must appear in both PrintSheet and
            ' ExportGrid.
            Case Steps.Demos6
                Me.PrintButton.Visible = True
                Me.ExportButton.Visible = True
                Me.HighlightSection(Me.SectionNames(Sections.Demos), 62, 64)
                stepDemos6 = New VendorSelectionStepDemos6(Me)
                MyBase.LoadStep(stepDemos6)

            Case Steps.Demos7
                Me.HighlightSection(Me.SectionNames(Sections.Demos), 62, 71)
                stepDemos7 = New VendorSelectionStepDemos7(Me)
                MyBase.LoadStep(stepDemos7)

            Case Steps.Demos8
                Me.HighlightSection(Me.SectionNames(Sections.Demos), 62, 79)
                stepDemos8 = New VendorSelectionStepDemos8(Me)
                MyBase.LoadStep(stepDemos8)

            Case Steps.Demos9
                Me.PrintButton.Visible = True
                Me.HighlightSection(Me.SectionNames(Sections.Demos), 62, 93)
                stepDemos9 = New VendorSelectionStepDemos9(Me)
                MyBase.LoadStep(stepDemos9)

            Case Steps.Demos10
                Me.PrintButton.Visible = True
                Me.ExportButton.Visible = True
                Me.HighlightSection(Me.SectionNames(Sections.Demos), 62, 100)
                stepDemos10 = New VendorSelectionStepDemos10(Me)
                MyBase.LoadStep(stepDemos10)

            Case Steps.SiteVisits
                Me.HighlightSection(Me.SectionNames(Sections.SiteVisits), 75, 50)
                stepSiteVisits = New VendorSelectionStepSiteVisits(Me)
                MyBase.LoadStep(stepSiteVisits)

            Case Steps.SiteVisits1
                Me.HighlightSection(Me.SectionNames(Sections.SiteVisits), 75, 100)
                stepSiteVisits1 = New VendorSelectionStepSiteVisits1(Me)
                MyBase.LoadStep(stepSiteVisits1)

            ' "Finalize the Contract" has three pages, so the third argument goes 33, 67, 100.
            Case Steps.CompleteSelection
                Me.HighlightSection(Me.SectionNames(Sections.CompleteSelection), 88, 33)
                stepCompleteSelection = New VendorSelectionStepToolComplete(Me)
                MyBase.LoadStep(stepCompleteSelection)

            Case Steps.CompleteSelection1
                Me.HighlightSection(Me.SectionNames(Sections.CompleteSelection), 88, 67)
                stepCompleteSelection1 = New VendorSelectionStepToolComplete1(Me)
                MyBase.LoadStep(stepCompleteSelection1)

            Case Steps.CompleteSelection2
                Me.HighlightSection(Me.SectionNames(Sections.CompleteSelection), 88, 100)
                stepCompleteSelection2 = New VendorSelectionStepToolComplete2(Me)
                MyBase.LoadStep(stepCompleteSelection2)

            ' The final page disables Next, which also stops the Alt+N shortcut. Previous stays
            ' enabled so the user can step back.
            Case Steps.ToolComplete
                Me.NextButton.Enabled = False
                Me.HighlightSection(Me.SectionNames(Sections.ToolComplete), 100, 100)
                stepToolComplete = New VendorSelectionStepCompleteSelection(Me)
                MyBase.LoadStep(stepToolComplete)

        End Select

        ' CurrentStep is updated only after the page is built, so while the new page is being
        ' constructed it still names the previous step. From this point, the navigation, print and
        ' export switches use it to find the page to act on. GenerateHeadingAndSubheading runs
        ' afterwards, once the new step is current.
        Me.CurrentStep = stepToLoad
        Me.GenerateHeadingAndSubheading()

    End Sub


#End Region


End Class
