Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraDataLayout
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPivotGrid
Imports System.Collections.Generic
Imports DevExpress.XtraRichEdit.API.Native

Public Class RoadMapTool
    Inherits ToolControl
#Region "enumerations"
    Private Enum Sections
        Introduction
        PCMH
        ACO
        ToolComplete
    End Enum

    ''' <summary>
    ''' The numeric values of Steps are also used as page numbers. InitialStep and jump-to-page IDs
    ''' are cast straight to this enum, so None=0, ToolIntroduction=1, PCMHIntroduction=2,
    ''' ACOIntroduction=3 and ToolComplete=4 must keep this order.
    ''' </summary>
    Private Enum Steps
        None
        ToolIntroduction
        PCMHIntroduction
        ACOIntroduction
        ToolComplete
    End Enum
#End Region

#Region "Private Variables"

    Private tabpos As Integer = 0
    Private sectionTitleIntroduction As String = "Introduction"
    Private sectionTitlePCMH As String = "PCMH Roadmap"
    Private sectionTitleACO As String = "ACO Framework"
    Private sectionTitleComplete As String = "Complete"
    Private SectionNames() As String = {sectionTitleIntroduction, sectionTitlePCMH, sectionTitleACO, sectionTitleComplete}

    ''' <summary>
    ''' The Load handler fills this list once. LoadStep looks up titles here, so the list must be
    ''' filled before any step is loaded.
    ''' </summary>
    Private sectionList As New List(Of ToolSectionMenuControl.Section)

    Private stepToolIntroduction As RoadMapStepToolIntroduction
    ''' <summary>
    ''' These are WithEvents fields, so assigning a new step in LoadStep attaches the Handles
    ''' clauses, such as LinkClick, to the new instance and detaches them from the old one.
    ''' </summary>
    Private WithEvents stepPCMH As RoadMapStepPCMHIntroduction
    Private WithEvents stepACO As RoadMapStepACOIntroduction
    Private WithEvents stepToolComplete As RoadMapStepToolComplete
#End Region

#Region "Constructors"
    Public Sub New(ByVal db As DB, Optional ByVal InitialStep As Integer = 0)
        MyBase.New(db, initialstep:=InitialStep)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
#End Region

#Region "Form Events"

    ''' <summary>
    ''' On load it registers the four sections in menu order and opens the starting step. It then
    ''' sizes the section menu and hooks the main form's Alt shortcuts to this tool's handlers.
    ''' </summary>
    Private Sub ProviderIncentiveTool_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.ToolID = Common.Tools.PCHMAndACORoadmap
        Me.AutoGenerateHeadingAndSubheading = True

        Me.FindForm.Text = "Practice Transformation Toolkit - PCMH and ACO Roadmaps"


        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleIntroduction, My.Resources.section_signpost3))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitlePCMH, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleACO, My.Resources.section_page))
        sectionList.Add(New ToolSectionMenuControl.Section(sectionTitleComplete, My.Resources.section_throphy2))

        DrawSections(sectionList)

        Me.CurrentStep = Steps.ToolIntroduction

        ' An InitialStep of 0 (Steps.None) opens the introduction. Any other value is cast to
        ' Steps, so 3 opens the ACO step.
        If InitialStep = Steps.None Then
            LoadStep(CType(Me.CurrentStep, Steps))
        Else
            LoadStep(CType(InitialStep, Steps))
        End If

        Me.ToolSectionMenuWidth = 250


        Me.DisplayPanelsAccordingToFormSize()

        'enable the keyboard events
        AddHandler FormMain.AltNPressed, AddressOf Me.GotoNextStepShortCutKeyPressed
        AddHandler FormMain.AltPPressed, AddressOf Me.GotoPreviousStepShortCutKeyPressed
        AddHandler FormMain.AltTPressed, AddressOf Me.PrintShortCutKeyPressed
        AddHandler FormMain.AltEPressed, AddressOf Me.ExportShortCutKeyPressed

        Me.Focus()

    End Sub

    Private Sub RoadMapTool_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        'disable the keyboard events
        RemoveHandler FormMain.AltNPressed, AddressOf Me.GotoNextStepShortCutKeyPressed
        RemoveHandler FormMain.AltPPressed, AddressOf Me.GotoPreviousStepShortCutKeyPressed
        RemoveHandler FormMain.AltTPressed, AddressOf Me.PrintShortCutKeyPressed
        RemoveHandler FormMain.AltEPressed, AddressOf Me.ExportShortCutKeyPressed
    End Sub
#End Region

#Region "Keyboard/Mouse Events"

    ''' <summary>
    ''' Each shortcut checks its button first, so Alt+N on the completion page or Alt+P on the
    ''' introduction does nothing, like the disabled buttons.
    ''' </summary>
    Private Sub GotoNextStepShortCutKeyPressed()
        If Me.NextButton.Enabled Then GotoNextStep()
    End Sub

    Private Sub GotoPreviousStepShortCutKeyPressed()
        If Me.PreviousButton.Enabled Then GotoPreviousStep()
    End Sub

    Private Sub PrintShortCutKeyPressed()
        ' LoadStep shows or hides the print button but does not change its Enabled state, so Alt+T
        ' can reach PrintGrid on any step, and PrintGrid ignores steps it cannot print.
        If Me.PrintButton.Enabled Then PrintGrid()
    End Sub

    Private Sub ExportShortCutKeyPressed()
        If Me.ExportButton.Enabled Then ExportGrid()
    End Sub

#End Region

#Region "Navigation"

    ''' <summary>
    ''' The forward order is Introduction, PCMH, ACO, Complete. From Complete no case matches, so
    ''' stepToLoad stays None and nothing loads, while the loading message is still shown and
    ''' hidden.
    ''' </summary>
    Private Sub GotoNextStep() Handles Me.NextButtonClicked

        Common.ShowLoadingMessage(True)

        Dim stepToLoad As Steps = Steps.None

        Select Case CurrentStep
            Case Steps.ToolIntroduction
                stepToLoad = Steps.PCMHIntroduction
            Case Steps.PCMHIntroduction
                stepToLoad = Steps.ACOIntroduction
            Case Steps.ACOIntroduction
                stepToLoad = Steps.ToolComplete
        End Select


        If stepToLoad <> Steps.None Then LoadStep(stepToLoad)

        Common.ShowLoadingMessage(False)

    End Sub

    ''' <summary>
    ''' This mirrors GotoNextStep in reverse. From the introduction no case matches, so the current
    ''' step stays in place.
    ''' </summary>
    Private Sub GotoPreviousStep() Handles Me.PreviousButtonClicked

        Common.ShowLoadingMessage(True)

        Dim stepToLoad As Steps = Steps.None


        Select Case CurrentStep
            Case Steps.PCMHIntroduction
                stepToLoad = Steps.ToolIntroduction
            Case Steps.ACOIntroduction
                stepToLoad = Steps.PCMHIntroduction
            Case Steps.ToolComplete
                stepToLoad = Steps.ACOIntroduction
        End Select

        If stepToLoad <> Steps.None Then LoadStep(stepToLoad)

        Common.ShowLoadingMessage(False)
    End Sub

    ''' <summary>
    ''' It saves the current step first, then matches the trimmed menu text against the four section
    ''' titles. Text that matches no title leaves the current step showing after the save.
    ''' </summary>
    Private Sub GotoSection(ByVal sender As Object, ByVal e As ToolSectionMenuControl.NavigateSectionEventArgs) Handles ToolSectionMenuControl1.NavigateSectionRequest

        SaveStep()

        Dim sectionName As String = Trim(e.RequestedSection.Text)

        If sectionName = sectionTitleIntroduction Then
            LoadStep(Steps.ToolIntroduction)
        ElseIf sectionName = sectionTitlePCMH Then
            LoadStep(Steps.PCMHIntroduction)
        ElseIf sectionName = sectionTitleACO Then
            LoadStep(Steps.ACOIntroduction)
        ElseIf sectionName = sectionTitleComplete Then
            LoadStep(Steps.ToolComplete)
        End If

    End Sub

#End Region

#Region "Exports and Printing"
    ''' <summary>
    ''' Only the PCMH and ACO steps have a print action; on any other step this does nothing.
    ''' </summary>
    Private Sub PrintGrid() Handles Me.PrintButtonClicked

        Select Case CurrentStep
            Case Steps.PCMHIntroduction
                Me.stepPCMH.Print()
            Case Steps.ACOIntroduction
                Me.stepACO.Print()
        End Select

    End Sub

    Private Sub ExportGrid() Handles Me.ExportButtonClicked

    End Sub
#End Region

#Region "Save"

    Private Sub SaveStep()

        Try
            ' Only a step that is a ToolStepControl is asked to save. Any exception is caught and
            ' reported, so the jump that called this still goes ahead.
            If TypeOf Me.LoadedStep Is ToolStepControl Then CType(Me.LoadedStep, ToolStepControl).SaveData()
        Catch ex As Exception
            Common.ShowMessage(Common.Tools.SharedNotToolSpecific, "Could not save data on this page.")
        End Try

    End Sub

    Private Sub GotoPage(ByVal sender As Object, ByVal e As FormJumpToPage.JumpToPageEventArgs) Handles _formJumpToPage.JumpToPageRequested
        'Save any data from current step
        SaveStep()
        ' PageID is cast directly to Steps, so the page IDs must follow the Steps numbering.
        LoadStep(CType(e.PageID, Steps))
    End Sub


    Private Sub GotoPageFromTextLinkRequest(sender As Object, e As DevExpress.XtraRichEdit.HyperlinkClickEventArgs) Handles stepPCMH.LinkClick, stepToolComplete.LinkClick

        ' It drops the first seven characters of the link's URI text and upper-cases the rest, so
        ' the keywords below match whatever their case.
        Dim url As String = e.Hyperlink.NavigateUri.ToString().Substring(7).ToUpper()

        If url = "PCMHINFOLINK" Then
            ' Marking the click handled stops the rich-edit control from following the link
            ' itself. Links with any other target are left unhandled.
            e.Handled = True
            Dim reference As String = "Family Medicine Updates (2010). Generating the knowledge needed to make" & vbCrLf & _
                                      "the patient centered medical home a reality: A collaborative project " & vbCrLf & _
                                      "of the primary care specialties. Annals of Family Medicine, 8, 88–89. " + vbCrLf & _
                                      "http://www.annfammed.org/content/8/1/88.full.pdf+html"

            Common.ShowMessage(Common.Tools.PCHMAndACORoadmap, message:=reference)
        ElseIf url = "CQITOOL" Then
            e.Handled = True

            ' The confirmation text is filled with this tool's name and the improvement tool's
            ' name. Only OK raises the launch request; Cancel leaves the user on this page.
            If Common.ShowMessage(Common.Tools.PCHMAndACORoadmap, String.Format(Common.GetLaunchToolConfirmationDialogText(includeTheInFrontOfDestinationToolName:=True), Common.GetToolName(Common.Tools.PCHMAndACORoadmap), Common.GetToolName(Common.Tools.ContinuousImprovement)), Windows.Forms.MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.OK Then RaiseLaunchToolRequestEvent(Me, New ToolControl.LaunchToolRequestEventArgs(Common.Tools.ContinuousImprovement))
        End If

    End Sub


#End Region

#Region "Goto Step"

    Private Sub LoadStep(ByVal stepToLoad As Steps)

        ' Every button is reset first, so each case below only changes what differs for its step:
        ' the introduction disables Previous, the completion page disables Next, and the PCMH and
        ' ACO steps show Print.
        Me.PreviousButton.Enabled = True
        Me.NextButton.Enabled = True
        Me.PrintButton.Visible = False
        Me.ExportButton.Visible = False
        Me.ChartButton.Visible = False

        Select Case stepToLoad
            Case Steps.ToolIntroduction

                Me.PreviousButton.Enabled = False

                ' Find returns the section whose title matches, and its Title is passed on. The
                ' titles must match the ones added in the Load handler, or Find returns nothing.
                ' The last two arguments rise 25, 50, 75 and 100 over the four steps, each against
                ' 100.
                Me.HighlightSection(Me.sectionList.Find(Function(f) f.Title = sectionTitleIntroduction).Title, 25, 100)

                Me.stepToolIntroduction = New RoadMapStepToolIntroduction(Me)
                MyBase.LoadStep(Me.stepToolIntroduction)

            Case Steps.PCMHIntroduction
                Me.PrintButton.Visible = True

                Me.HighlightSection(Me.sectionList.Find(Function(f) f.Title = sectionTitlePCMH).Title, 50, 100)
                ' A fresh step control is built on every visit rather than reused, which also
                ' rewires its WithEvents handlers.
                Me.stepPCMH = New RoadMapStepPCMHIntroduction(Me)
                MyBase.LoadStep(Me.stepPCMH)


            Case Steps.ACOIntroduction
                Me.PrintButton.Visible = True

                Me.HighlightSection(Me.sectionList.Find(Function(f) f.Title = sectionTitleACO).Title, 75, 100)
                Me.stepACO = New RoadMapStepACOIntroduction(Me)
                MyBase.LoadStep(Me.stepACO)


            Case Steps.ToolComplete

                Me.NextButton.Enabled = False

                Me.HighlightSection(Me.sectionList.Find(Function(f) f.Title = sectionTitleComplete).Title, 100, 100)
                Me.stepToolComplete = New RoadMapStepToolComplete(Me)
                MyBase.LoadStep(Me.stepToolComplete)



        End Select

        ' CurrentStep is set only after the step control is loaded, so the navigation switches and
        ' GenerateHeadingAndSubheading see the new step. A value that matches no case still
        ' becomes CurrentStep, with the buttons left in their reset state.
        Me.CurrentStep = stepToLoad

        Me.GenerateHeadingAndSubheading()


    End Sub

#End Region

End Class
