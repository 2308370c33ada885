Option Strict On

Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraLayout
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraCharts
Imports System.Math
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraLayout.Utils
Imports System.Deployment.Application
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors.Repository

''' <summary>
''' Hosts the five-page getting-started tutorial. On load it builds the section menu, shows the
''' first page, hooks the main form's Alt shortcut keys and reads the stored show-at-startup choice
''' into the checkbox. Next, Previous, the section menu and the shortcuts all end in LoadStep, which
''' builds a fresh page control, highlights its menu entry, sets the buttons and records
''' CurrentStep. The navigation and print handlers decide what to do from CurrentStep, so it has to
''' match the page on screen. A launch-tool request from the final page is re-raised as
''' TutorialLaunchToolRequest for the host to act on.
''' </summary>
Public Class TutorialTool : Inherits RendaVia.ToolControl

    'TOOL SPECIFIC................................................................................................
    Private Enum Steps
        None = 0
        Welcome = 1
        ToolkitIntro = 2
        ToolsIntro = 3
        PageTypes = 4
        GettingStarted = 5
    End Enum
    ''' <summary>
    ''' Same names and values as Steps; CurrentStep is compared against these members, so the two
    ''' enums must keep matching numbers, e.g. Sections.PageTypes and Steps.PageTypes are both 4.
    ''' </summary>
    Private Enum Sections
        None = 0
        Welcome = 1
        ToolkitIntro = 2
        ToolsIntro = 3
        PageTypes = 4
        GettingStarted = 5
    End Enum
    ''' <summary>
    ''' These titles are both the menu labels and the keys that GotoSection and LoadStep match on,
    ''' so changing one string changes the label and the lookup together.
    ''' </summary>
    Private Const sectionTitleWelcome As String = "Welcome"
    Private Const sectionTitleToolkitIntroduction As String = "Toolkit Introduction"
    Private Const sectionTitleToolsTutorial As String = "Toolkit Navigation"
    Private Const sectionTitlePageTypes As String = "Page Types"
    Private Const sectionTitleGettingStarted As String = "Start Here"
    Private SectionNames() As String = {sectionTitleWelcome, sectionTitleToolkitIntroduction, _
                                        sectionTitleToolsTutorial, sectionTitlePageTypes, _
                                        sectionTitleGettingStarted}
    ''' <summary>
    ''' Filled once in the Load handler; LoadStep finds sections here by title, so it must be filled
    ''' before the first LoadStep call.
    ''' </summary>
    Private sectionList As New List(Of ToolSectionMenuControl.Section)
    Private stepWelcome As TutorialStepToolWelcome
    Private stepToolkitOverview As TutorialStepToolkitOverview
    Private stepToolIntroduction As TutorialStepToolIntroduction
    Private stepPageTypes As TutorialStepPageTypes
    ''' <summary>
    ''' Declared WithEvents so its launch-tool event reaches GettingStartedEHRValueSelected; each
    ''' new instance assigned in LoadStep is hooked automatically and the previous one unhooked.
    ''' </summary>
    Private WithEvents stepGettingStarted As TutorialStepGettingStarted
    Private hookedMainForm As FormMain
    'END TOOL SPECIFIC............................................................................................


    'MAIN TOOL LOGIC.............................................................................................
    Public Sub New(ByRef DB As DB)
        MyBase.New(DB)
        InitializeComponent()
    End Sub
    Private Sub TutorialTool_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Keeps the database, main form and resource code from running while the control is shown
        ' in the designer.
        If Common.IsDesignMode = False Then

            ToolID = Common.Tools.WelcomeAndTutorial
            Heading = "Getting Started"
            ' FindForm has to return the hosting form here, so the control must already sit on a
            ' form when it loads.
            Me.FindForm.Text = "Practice Transformation Toolkit - Getting Started"

            'TOOL SPECIFIC................................................................................................
            'Section menu
            sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleWelcome, My.Resources.section_handshake2))
            sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleToolkitIntroduction, My.Resources.section_box2))
            sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleToolsTutorial, My.Resources.section_tool))
            sectionList.Add(New ToolSectionMenuControl.Section(sectionTitlePageTypes, My.Resources.section_page))
            sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleGettingStarted, My.Resources.section_signpost3))
            DrawSections(sectionList)
            ' LoadStep sets CurrentStep again to the page it loads; the five sections must already
            ' be in sectionList for its title lookup.
            CurrentStep = Steps.Welcome
            LoadStep(CType(CurrentStep, Steps))

            ToolSectionMenuWidth = 225
            DisplayPanelsAccordingToFormSize()
            ' The shortcut handlers below act only when the matching button is enabled, so Alt+N
            ' on the last page and Alt+P on the first do nothing, just like the buttons.
            hookedMainForm = My.Forms.FormMain
            AddHandler My.Forms.FormMain.AltNPressed, AddressOf GotoNextStepShortCutKeyPressed
            AddHandler My.Forms.FormMain.AltPPressed, AddressOf GotoPreviousStepShortCutKeyPressed
            AddHandler My.Forms.FormMain.AltTPressed, AddressOf PrintShortCutKeyPressed
            AddHandler My.Forms.FormMain.AltEPressed, AddressOf ExportShortCutKeyPressed


            'END TOOL SPECIFIC............................................................................................

            ShowHeaderBackgroundImage = False
            ShowHeaderLogo = False
            HeaderBackgroundColor = Color.WhiteSmoke
            HeadingForeColor = Color.FromArgb(59, 59, 59)
            SubHeadingForeColor = Color.FromArgb(59, 59, 59)
            HeaderBackgroundImage = My.Resources.bg_grayfooter11

            'setup checkbox
            Me.devCheckShowTutorialAtStartup.Visible = True
            ' An empty stored value counts as checked, so the box starts ticked until a value
            ' other than "1" is stored; e.g. "0" leaves it unticked.
            Dim showTutorialAtStartUpValue As String = Me.DB.GetResponse(Common.Tools.WelcomeAndTutorial, "ShowTutorialAtStartUp", 1)
            If showTutorialAtStartUpValue = "" Or showTutorialAtStartUpValue = "1" Then
                Me.devCheckShowTutorialAtStartup.Checked = True
            Else
                Me.devCheckShowTutorialAtStartup.Checked = False
            End If
            Me.Focus()
        End If
    End Sub
    Private Sub TutorialTool_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If hookedMainForm IsNot Nothing Then
            RemoveHandler hookedMainForm.AltNPressed, AddressOf GotoNextStepShortCutKeyPressed
            RemoveHandler hookedMainForm.AltPPressed, AddressOf GotoPreviousStepShortCutKeyPressed
            RemoveHandler hookedMainForm.AltTPressed, AddressOf PrintShortCutKeyPressed
            RemoveHandler hookedMainForm.AltEPressed, AddressOf ExportShortCutKeyPressed
            hookedMainForm = Nothing
        End If
    End Sub
    Private Sub GotoNextStepShortCutKeyPressed()
        If NextButton.Enabled = True Then GotoNextStep()
    End Sub
    Private Sub GotoPreviousStepShortCutKeyPressed()
        If PreviousButton.Enabled = True Then GotoPreviousStep()
    End Sub
    Private Sub PrintShortCutKeyPressed()
        If PrintButton.Enabled = True Then PrintGrid()
    End Sub
    Private Sub ExportShortCutKeyPressed()
        If ExportButton.Enabled = True Then
        End If
    End Sub
#Region "Handlers"
    ''' <summary>
    ''' Maps the current page to the one after it; from GettingStarted the target is None, so
    ''' nothing loads and the page stays. The loading message wraps the page swap.
    ''' </summary>
    Private Sub GotoNextStep() Handles MyBase.NextButtonClicked
        Common.ShowLoadingMessage(True)

        'order of steps
        Dim stepToGoTo As Steps = Steps.None
        Select Case CurrentStep
            Case Sections.Welcome
                stepToGoTo = Steps.ToolkitIntro
            Case Sections.ToolkitIntro
                stepToGoTo = Steps.ToolsIntro
            Case Sections.ToolsIntro
                stepToGoTo = Steps.PageTypes
            Case Sections.PageTypes
                stepToGoTo = Steps.GettingStarted
            Case Sections.GettingStarted
                stepToGoTo = Steps.None
        End Select
        If stepToGoTo <> Steps.None Then LoadStep(stepToGoTo)

        Common.ShowLoadingMessage(False)
    End Sub
    ''' <summary>
    ''' Mirror of GotoNextStep; stepToGoTo starts as Nothing, which for an enum is 0, i.e.
    ''' Steps.None, so from Welcome or an unmatched CurrentStep the page is left unchanged.
    ''' </summary>
    Private Sub GotoPreviousStep() Handles MyBase.PreviousButtonClicked
        Common.ShowLoadingMessage(True)

        'order of steps
        Dim stepToGoTo As Steps = Nothing
        Select Case CurrentStep
            Case Sections.Welcome
                stepToGoTo = Steps.None
            Case Sections.ToolkitIntro
                stepToGoTo = Steps.Welcome
            Case Sections.ToolsIntro
                stepToGoTo = Steps.ToolkitIntro
            Case Sections.PageTypes
                stepToGoTo = Steps.ToolsIntro
            Case Sections.GettingStarted
                stepToGoTo = Steps.PageTypes
        End Select
        If stepToGoTo <> Steps.None Then LoadStep(stepToGoTo)

        Common.ShowLoadingMessage(False)
    End Sub
    ''' <summary>
    ''' Saves the current page before loading the chosen one; the menu text is trimmed and compared
    ''' with the section titles, and text matching none of them loads nothing after the save.
    ''' </summary>
    Private Sub GotoSection(ByVal sender As System.Object, ByVal e As RendaVia.ToolSectionMenuControl.NavigateSectionEventArgs) Handles ToolSectionMenuControl1.NavigateSectionRequest
        'tool specific
        SaveStep()

        'order of steps
        Select Case Trim(e.RequestedSection.Text)
            Case sectionTitleWelcome
                LoadStep(Steps.Welcome)
            Case sectionTitleToolkitIntroduction
                LoadStep(Steps.ToolkitIntro)
            Case sectionTitleToolsTutorial
                LoadStep(Steps.ToolsIntro)
            Case sectionTitlePageTypes
                LoadStep(Steps.PageTypes)
            Case sectionTitleGettingStarted
                LoadStep(Steps.GettingStarted)
        End Select
    End Sub
    ''' <summary>
    ''' Prints through the page field that CurrentStep names; each field holds the control LoadStep
    ''' last built for that page.
    ''' </summary>
    Private Sub PrintGrid() Handles MyBase.PrintButtonClicked
        'TOOL SPECIFIC............................................................................................
        Select Case CurrentStep
            Case Sections.Welcome
                stepWelcome.Print()
            Case Sections.ToolkitIntro
                stepToolkitOverview.Print()
            Case Sections.ToolsIntro
                stepToolIntroduction.Print()
            Case Sections.PageTypes
                stepPageTypes.Print()
            Case Sections.GettingStarted

            Case Sections.None

        End Select
    End Sub
#End Region

#Region "Print and Export"
    ''' <summary>
    ''' Only pages that are ToolStepControl instances are saved; any exception from SaveData becomes
    ''' a message to the user instead of propagating, so the caller goes on to load the next page.
    ''' </summary>
    Private Sub SaveStep()
        Try
            If TypeOf LoadedStep Is ToolStepControl Then DirectCast(LoadedStep, ToolStepControl).SaveData()
        Catch ex As Exception
            Common.ShowMessage(Common.Tools.SharedNotToolSpecific, "Could not save data on this page.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' Every call first resets the button states, then the chosen case disables Previous on the
    ''' first page or Next on the last, builds a new page control and hands it to the base class.
    ''' </summary>
    Private Sub LoadStep(ByVal stepToLoad As Steps)
        Me.PreviousButton.Enabled = True
        Me.NextButton.Enabled = True

        Me.PrintButton.Visible = True
        Me.ExportButton.Visible = False
        Me.ChartButton.Visible = False
        Me.JumpToPageButton.Visible = False
        Me.FavoritesButton.Visible = False

        ' HighlightSection gets 20, 40, 60, 80 and 100 against 100 for pages 1 to 5, i.e. the page
        ' number times 20; Find returns Nothing if a title is missing from sectionList, and
        ' reading .Title would then throw.
        Select Case stepToLoad
            Case Steps.Welcome
                Me.PreviousButton.Enabled = False
                'TOOL SPECIFIC............................................................................................
                HighlightSection(sectionList.Find(Function(c As ToolSectionMenuControl.Section) _
                                                      c.Title = sectionTitleWelcome).Title, 20, 100)
                stepWelcome = New TutorialStepToolWelcome(Me)
                MyBase.LoadStep(stepWelcome)
                'END TOOL SPECIFIC............................................................................................
            Case Steps.ToolkitIntro
                'TOOL SPECIFIC............................................................................................
                HighlightSection(sectionList.Find(Function(c As ToolSectionMenuControl.Section) _
                                                      c.Title = sectionTitleToolkitIntroduction).Title, 40, 100)
                stepToolkitOverview = New TutorialStepToolkitOverview(Me)
                MyBase.LoadStep(stepToolkitOverview)
                'END TOOL SPECIFIC............................................................................................
            Case Steps.ToolsIntro
                'TOOL SPECIFIC............................................................................................
                HighlightSection(sectionList.Find(Function(c As ToolSectionMenuControl.Section) _
                                                     c.Title = sectionTitleToolsTutorial).Title, 60, 100)

                stepToolIntroduction = New TutorialStepToolIntroduction(Me)
                MyBase.LoadStep(stepToolIntroduction)
                'END TOOL SPECIFIC............................................................................................
            Case Steps.PageTypes
                'TOOL SPECIFIC............................................................................................
                HighlightSection(sectionList.Find(Function(c As ToolSectionMenuControl.Section) _
                                                      c.Title = sectionTitlePageTypes).Title, 80, 100)
                stepPageTypes = New TutorialStepPageTypes(Me)
                MyBase.LoadStep(stepPageTypes)
                'END TOOL SPECIFIC............................................................................................
            Case Steps.GettingStarted
                Me.NextButton.Enabled = False
                'TOOL SPECIFIC............................................................................................
                HighlightSection(sectionList.Find(Function(c As ToolSectionMenuControl.Section) _
                                                                     c.Title = sectionTitleGettingStarted).Title, 100, 100)

                stepGettingStarted = New TutorialStepGettingStarted(Me)
                MyBase.LoadStep(stepGettingStarted)
                'END TOOL SPECIFIC............................................................................................
        End Select
        ' Recorded after the page is loaded, so the Next, Previous and Print handlers see the page
        ' now on screen.
        Me.CurrentStep = stepToLoad
        Me.GenerateHeadingAndSubheading(Nothing)
    End Sub
    Public Event TutorialLaunchToolRequest(ByVal sender As Object, ByVal e As TutorialStepGettingStarted.GettingStartedStepLaunchToolRequestArgs)
    ''' <summary>
    ''' Re-raises the final page's request with this tool as sender, so a host subscribes once on
    ''' the tool instead of on each new page instance.
    ''' </summary>
    Public Sub GettingStartedEHRValueSelected(ByVal sender As Object, ByVal e As TutorialStepGettingStarted.GettingStartedStepLaunchToolRequestArgs) Handles stepGettingStarted.GettingStartedStepLaunchToolRequest
        RaiseEvent TutorialLaunchToolRequest(Me, e)
    End Sub
#End Region

End Class
