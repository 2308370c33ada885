Imports System.ComponentModel
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraRichEdit.Commands
Imports System.Deployment.Application

''' <summary>
''' Hosts the toolkit's main window. On load it prepares the data directory and user database, opens
''' the shared DB connection, writes default responses and shows the home screen in pnlTool. pnlTool
''' holds one child at a time (the home screen, a ToolControl tool or a DocumentViewer), and every
''' loader clears it before adding a new instance. Each new instance is assigned to a WithEvents
''' field, so the Handles clauses below follow it. Tiles, cross-tool requests, favorites, document
''' hyperlinks and tutorial steps all end in LoadTool or an Intro*DocTool loader. Most exit handlers
''' save step data and return home, or close the window when Common.StandAloneTool is set, and _db
''' is closed only once the closing prompt is confirmed.
''' </summary>
Public Class FormMain

    Public Event AltJPressed() 'Jump to page
    Public Event AltNPressed() 'Next step
    Public Event AltPPressed() 'Previous step
    Public Event AltTPressed() 'Print
    Public Event AltEPressed() 'Export
    Public Event F1Pressed()
    ''' <summary>
    ''' Created in Load and closed in FormClosing, so it is Nothing before Load runs and stays
    ''' Nothing in design mode; every tool, viewer and dialog built here receives this same
    ''' instance.
    ''' </summary>
    Public _db As DB
    Public ReadOnly Property DB As DB
        Get
            Return _db
        End Get
    End Property


#Region " Form Level Variables & Properties "

    ''' <summary>
    ''' Replaced by LoadMainMenu each time the home screen is shown; because it is WithEvents,
    ''' assigning a new Home_Screen moves every "Handles _home_screen" clause to that instance.
    ''' </summary>
    Private WithEvents _home_screen As Home_Screen


    Private WithEvents documentViewer As DocumentViewer
    Private WithEvents baseToolContainer As ToolControl
    ''' <summary>
    ''' One WithEvents field per tool, so each tool's ExitButtonClicked and LaunchToolRequest can be
    ''' bound by Handles; LoadTool assigns a fresh instance on every launch, and the handlers follow
    ''' the latest one.
    ''' </summary>
    Private WithEvents providerIncentiveTool As ToolControl
    Private WithEvents practiceProfileTool As ToolControl
    Private WithEvents goalSettingTool As ToolControl
    Private WithEvents vendorSelectionTool As ToolControl
    Private WithEvents projectManagementTool As ToolControl
    Private WithEvents vendorManagementTool As ToolControl
    Private WithEvents continuousImprovementTool As ToolControl
    Private WithEvents practiceReadinessTool As ToolControl
    Private WithEvents practicePlansTool As ToolControl
    Private WithEvents CQIPRimerTool As ToolControl
    Private WithEvents ChangeManagementPrimerTool As ToolControl
    Private WithEvents roadmapTool As ToolControl
    ''' <summary>
    ''' Lives inside the separate _formTutorial window rather than pnlTool, so the main panel keeps
    ''' its current content while the tutorial is open.
    ''' </summary>
    Private WithEvents tutorialTool As TutorialTool

    ''' <summary>
    ''' Kept so a second request reuses the open window; IsDisposed is checked because closing a
    ''' modeless form disposes it.
    ''' </summary>
    Private WithEvents _formTutorial As FormTutorial

#End Region

#Region " Main Form Events "

    Private Sub Form_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The whole start-up sequence is skipped when Common.IsDesignMode is true, so the designer
        ' never touches the data directory or database.
        If Not Common.IsDesignMode Then

            Common.ShowLoadingMessage(True)

            'Enable DevExpress Skin Functionality
            DevExpress.Skins.SkinManager.EnableFormSkins()
            ' Called after EnableFormSkins so the skin chosen on DefaultLookAndFeel1 in the
            ' designer is applied.
            DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()

            ' The order matters: the data directory is set before the database is created or
            ' upgraded, and both happen before New DB opens it. SetDefaultUserData and
            ' LoadMainMenu then need _db.
            Common.SetDataDirectoryLocation()
            ApplicationSetup.CreateUserDataDatabaseIfMissing()
            ApplicationSetup.UpgradeUserDataDatabaseIfNeeded()

            ' create database connection
            _db = New DB()

            ' SET DEFAULTS
            SetDefaultUserData()

            ' add tool control to form
            LoadMainMenu()

            ' Maximize the form
            Me.WindowState = Windows.Forms.FormWindowState.Maximized

            ' Set the form preview for the shortcut keys
            Me.KeyPreview = True

            ' Start checking to see if we should launch the tutorial.
            ' By the way, once launched, this becomes false, and is not enabled again until the app is closed and reopened.
            TimerLaunchTutorial.Enabled = True

            Common.ShowLoadingMessage(False)

        End If

    End Sub

    Private Sub FormMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) _
    Handles Me.FormClosing

        Dim strMSG As String

        ' The prompt is chosen by comparing the Name of the panel's first child with
        ' "Home_Screen"; any other child (a tool or document) gets the longer text pointing to the
        ' Home button.
        If CType(Me.FindForm, FormMain).pnlTool.Controls.Item(0).Name = "Home_Screen" Then
            strMSG = "Close Toolkit?"
        Else
            strMSG = "Close Toolkit? To close the current tool, click the Home button in the lower left corner."

        End If
        ' Button2 (Cancel) is the default, so pressing Enter keeps the window open; only an
        ' explicit OK lets the close continue.
        If Not Common.ShowMessage(Common.Tools.SharedNotToolSpecific, strMSG, _
                         MessageBoxButtons.OKCancel, MessageBoxIcon.Question, _
                         MessageBoxDefaultButton.Button2) = DialogResult.OK Then
            e.Cancel = True
        Else
            ' The connection is closed only after the user confirms, so a cancelled close leaves
            ' _db usable.
            _db.Close()
        End If

    End Sub

    ' KeyPreview (set in Load) brings every key here first; the shortcut events go to whichever
    ' tool or viewer subscribed and is shown in this window (a tool unsubscribes when it is disposed).
    Private Sub FormMain_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyData
            Case Keys.Alt Or Keys.J : RaiseToShown(AltJPressedEvent)
            Case Keys.Alt Or Keys.N : RaiseToShown(AltNPressedEvent)
            Case Keys.Alt Or Keys.P : RaiseToShown(AltPPressedEvent)
            Case Keys.Alt Or Keys.T : RaiseToShown(AltTPressedEvent)
            Case Keys.Alt Or Keys.E : RaiseToShown(AltEPressedEvent)
            Case Keys.F1 : RaiseToShown(F1PressedEvent)
            Case Else : Return
        End Select
        e.Handled = True
    End Sub

    Private Sub RaiseToShown(handlers As [Delegate])
        If handlers Is Nothing Then Return
        For Each d In handlers.GetInvocationList()
            If Not TypeOf d.Target Is Control OrElse CType(d.Target, Control).FindForm() Is Me Then d.DynamicInvoke()
        Next
    End Sub

#End Region

#Region " Load Tool Methods "

    ''' <summary>
    ''' The panel holds a single child because every loader clears it first, so checking item 0 is
    ''' enough to tell whether a ToolControl is showing.
    ''' </summary>
    Private Function ToolControlLoaded() As Boolean

        If TypeOf pnlTool.Controls.Item(0) Is ToolControl Then
            Return True
        Else
            Return False
        End If

    End Function

    ' Loads the Home_Screen
    Private Sub LoadMainMenu()

        ' Hiding the panel while it is cleared and refilled means the old and new content are
        ' never drawn together.
        Me.Text = "Practice Transformation Toolkit"

        ' NOTE: Parent Loading
        pnlTool.Hide()
        pnlTool.Dock = DockStyle.Fill
        Dim oldControls(pnlTool.Controls.Count - 1) As Control
        pnlTool.Controls.CopyTo(oldControls, 0)
        pnlTool.Controls.Clear()
        For Each oldControl As Control In oldControls
            oldControl.Dispose()
        Next
        If _home_screen IsNot Nothing Then _home_screen.Dispose()

        ' A new Home_Screen is built on every return home and receives the shared _db.
        _home_screen = New Home_Screen(_db)
        _home_screen.Dock = DockStyle.Fill
        pnlTool.Controls.Add(_home_screen)

        ' ALL GOOD LOADING IN CHILD OBJECTS
        pnlTool.Show()

    End Sub

    ' Timer to check when the main tool container is loaded
    ' This way a message box to launch the tutorial is shown after the app is launched
    Private Sub TimerLaunchTutorial_Tick(sender As Object, e As EventArgs) Handles TimerLaunchTutorial.Tick

        ' The timer ticks every 250 ms (designer interval) after Load enables it. Running the
        ' check from a tick lets the main window finish showing before the tutorial window
        ' appears.
        Common.ShowLoadingMessage(True)

        ' If the start-up setting is on but a tutorial window already exists, nothing is shown and
        ' the timer stays enabled; it is disabled only after showing the tutorial here or when the
        ' setting is off.
        If Common.ShowTutorialOnStartUp(_db) Then
            If _formTutorial Is Nothing Then
                ShowTutorialTool()
                TimerLaunchTutorial.Enabled = False
            End If
        Else
            TimerLaunchTutorial.Enabled = False
        End If

        Common.ShowLoadingMessage(False)

    End Sub

    ' Shows the tutorial tool
    Private Sub ShowTutorialTool() Handles _home_screen.WelcomeAndTutorialLink_Clicked

        Common.ShowLoadingMessage(True)

        If Not Me.FindForm Is Nothing Then

            ' Reuses the existing window when it has not been closed. Otherwise a new FormTutorial
            ' and TutorialTool are built; assigning tutorialTool rebinds its ExitButtonClicked and
            ' TutorialLaunchToolRequest handlers.
            If Not (_formTutorial Is Nothing) AndAlso Not _formTutorial.IsDisposed Then
                _formTutorial.Show()
                _formTutorial.BringToFront()
            Else
                _formTutorial = New FormTutorial

                tutorialTool = New TutorialTool(_db)
                tutorialTool.Dock = DockStyle.Fill
                _formTutorial.pnlTool.Controls.Add(tutorialTool)
                _formTutorial.Show()
                _formTutorial.BringToFront()
            End If

        End If

        Common.ShowLoadingMessage(False)

    End Sub

    ' Close Tutorial Tool
    Private Sub TutorialToolExit() Handles tutorialTool.ExitButtonClicked

        ' In normal mode only the tutorial window closes. In stand-alone mode the main form
        ' closes, which goes through the FormClosing confirmation.
        If Common.StandAloneTool = Common.Tools.None Then
            _formTutorial.Close()
        Else
            Me.Close()

        End If

    End Sub


#End Region

#Region " Intro Document Tool Loading "

    Private Sub LaunchToolFromIntroDocument(sender As Object, e As DevExpress.XtraRichEdit.HyperlinkClickEventArgs) _
    Handles documentViewer.LinkClick

        ' Drops the first seven characters of the link URI and upper-cases the rest, so the cases
        ' below compare whatever follows those seven characters, trailing slash included.
        Dim URL As String = e.Hyperlink.NavigateUri.ToString.Substring(7).ToUpper

        Select Case URL

            Case "PRACTICEREADINESS/"
                ' Handled is set before the prompt, so the viewer does not follow a recognised
                ' link even when the user cancels; links matching no case stay unhandled and keep
                ' the viewer's own link behaviour.
                e.Handled = True
                If Common.ShowMessage(Common.tools.IntroductionToAssessment, _
                          "This document will now close and you will be taken to" & vbCrLf & _
                          "the Practice Readiness tool.", _
                          MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = DialogResult.OK Then
                    ' The tool loads only when it is enabled; if the user pressed OK but the tool
                    ' is disabled, the document stays open.
                    If Common.ToolEnabled(Common.Tools.PracticeReadiness) Then
                        LoadPracticeReadinessTool()
                    End If
                End If

            ' Same pattern as the readiness link; the message is shown under the
            ' WelcomeAndTutorial tool ID.
            Case "PRACTICEPLANS/"
                e.Handled = True
                If Common.ShowMessage(Common.Tools.WelcomeAndTutorial, _
                          "This document will close and you will be taken to" & vbCrLf & _
                          "the Practice Plans tool.", _
                          MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = DialogResult.OK Then
                    If Common.ToolEnabled(Common.Tools.PracticeTransformationPlan) Then
                        LoadPracticePlansTool()
                    End If
                End If

            ' Opens the project management tool through the same confirm-then-check-enabled
            ' sequence.
            Case "IMPLEMENTATION/"
                e.Handled = True
                If Common.ShowMessage(Common.Tools.WelcomeAndTutorial, _
                          "This document will close and you will be taken to" & vbCrLf & _
                          "the EHR Project Management and Implementation Plan tool.", _
                          MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = DialogResult.OK Then
                    If Common.ToolEnabled(Common.Tools.ProjectManagementPlan) Then
                        LoadProjectManagementTool()
                    End If
                End If

            ' Opens the continuous improvement tool through the same confirm-then-check-enabled
            ' sequence.
            Case "EVALUATION/"
                e.Handled = True
                If Common.ShowMessage(Common.Tools.WelcomeAndTutorial, _
                          "This document will now close and you will be taken to" & vbCrLf & _
                          "the Continous Improvement tool.", _
                          MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = DialogResult.OK Then
                    If Common.ToolEnabled(Common.Tools.ContinuousImprovement) Then
                        LoadContinuousImprovementTool()
                    End If
                End If

        End Select


    End Sub


    Private Sub LaunchToolFromTutorial(sender As Object, e As TutorialStepGettingStarted.GettingStartedStepLaunchToolRequestArgs) _
    Handles tutorialTool.TutorialLaunchToolRequest


        ' Launch IDs 1 and 2 both open the assessment introduction, 3 opens the evaluation
        ' introduction, and any other ID does nothing; no ToolEnabled check is made on this path.
        Select Case e.LaunchID
            Case 1, 2
                IntroAssessmentDocTool()
            Case 3
                IntroEvaluationDocTool()
        End Select

    End Sub

#End Region


#Region " Tool Launch Routines from Home Screen "

    ''' <summary>
    ''' Shared handler for cross-tool requests from every tool. Each branch checks ToolEnabled
    ''' before loading, and IDs with no case do nothing. The new tool replaces the requesting one in
    ''' pnlTool because each loader clears the panel.
    ''' </summary>
    Private Sub LaunchToolRequest(sender As Object, e As ToolControl.LaunchToolRequestEventArgs) _
    Handles providerIncentiveTool.LaunchToolRequest, practiceProfileTool.LaunchToolRequest, _
            goalSettingTool.LaunchToolRequest, vendorSelectionTool.LaunchToolRequest, _
            projectManagementTool.LaunchToolRequest, vendorManagementTool.LaunchToolRequest, _
            continuousImprovementTool.LaunchToolRequest, practiceReadinessTool.LaunchToolRequest, _
            practicePlansTool.LaunchToolRequest, CQIPRimerTool.LaunchToolRequest, _
            ChangeManagementPrimerTool.LaunchToolRequest, roadmapTool.LaunchToolRequest

        Select Case e.LaunchToolID
            Case Common.Tools.PracticeTransformationPlan : If Common.ToolEnabled(Common.Tools.PracticeTransformationPlan) Then LoadPracticePlansTool()
            Case Common.Tools.GoalsAndObjectives : If Common.ToolEnabled(Common.Tools.GoalsAndObjectives) Then LoadGoalSettingTool()
            Case Common.Tools.PracticeProfile : If Common.ToolEnabled(Common.Tools.PracticeProfile) Then LoadPracticeProfileTool()
            Case Common.Tools.ProviderIncentive : If Common.ToolEnabled(Common.Tools.ProviderIncentive) Then LoadProviderIncentiveTool()
            Case Common.Tools.ContinuousImprovement : If Common.ToolEnabled(Common.Tools.ContinuousImprovement) Then LoadContinuousImprovementTool()
            Case Common.Tools.PCHMAndACORoadmap : If Common.ToolEnabled(Common.Tools.PCHMAndACORoadmap) Then LoadRoadMapTool()
            Case Common.Tools.VendorSelection : If Common.ToolEnabled(Common.Tools.VendorSelection) Then LoadVendorSelectionTool()
            Case Common.Tools.VendorManagement : If Common.ToolEnabled(Common.Tools.VendorManagement) Then LoadVendorManagementTool()
            Case Common.Tools.ChangeManagementPrimer : If Common.ToolEnabled(Common.Tools.ChangeManagementPrimer) Then LoadChangeManagementPrimerTool()
            Case Common.Tools.ProjectManagementPlan : If Common.ToolEnabled(Common.Tools.ProjectManagementPlan) Then LoadProjectManagementTool()
            Case Common.Tools.IntroductionToAssessment : If Common.ToolEnabled(Common.Tools.IntroductionToAssessment) Then IntroAssessmentDocTool()
            Case Common.Tools.IntroductionToPlanning : If Common.ToolEnabled(Common.Tools.IntroductionToPlanning) Then IntroPlanningDocTool()
            Case Common.Tools.IntroductionToImplementation : If Common.ToolEnabled(Common.Tools.IntroductionToImplementation) Then IntroImplementationDocTool()
            Case Common.Tools.IntroductionToEvaluation : If Common.ToolEnabled(Common.Tools.IntroductionToEvaluation) Then IntroEvaluationDocTool()
            Case Common.Tools.IntroductionToContinuousQualityImprovement : If Common.ToolEnabled(Common.Tools.IntroductionToContinuousQualityImprovement) Then IntroCQIDocTool()
            Case Common.Tools.ContinuousQualityImprovementPrimer : If Common.ToolEnabled(Common.Tools.ContinuousQualityImprovementPrimer) Then LoadCQIPrimerTool()

        End Select

    End Sub

#Region " Document Tool Loading Sections "

    ' Loads a DocumentViewer with the Assessment introduction
    Private Sub IntroAssessmentDocTool() Handles _home_screen.IntroductionToAssessmentTile_Clicked

        Common.ShowLoadingMessage(True)

        pnlTool.Controls.Clear()

        ' Builds the viewer from the document path in My.Settings plus a title and subtitle;
        ' assigning documentViewer rebinds LinkClick, Button_Exit and Button_MarkChecked to this
        ' viewer.
        documentViewer = New DocumentViewer(Common.Tools.IntroductionToAssessment, My.Settings.Introduction_To_Assessment_Document, _
        "Introduction to Assessment", "Phases of Practice Transformation")

        documentViewer.Dock = DockStyle.Fill
        pnlTool.Controls.Add(documentViewer)
        Me.Text = "Practice Transformation Toolkit - Introduction Document"

        Common.ShowLoadingMessage(False)

    End Sub

    ' Loads a DocumentViewer with the Planning introduction
    Private Sub IntroPlanningDocTool() Handles _home_screen.IntroductionToPlanningTile_Clicked

        Common.ShowLoadingMessage(True)

        pnlTool.Controls.Clear()

        ' Same construction as the assessment introduction, using the planning document setting.
        documentViewer = New DocumentViewer(Common.Tools.IntroductionToPlanning, My.Settings.Introduction_To_Planning_Document, _
        "Introduction to Planning", "Phases of Practice Transformation")

        documentViewer.Dock = DockStyle.Fill
        pnlTool.Controls.Add(documentViewer)
        Me.Text = "Practice Transformation Toolkit - Introduction Document"

        Common.ShowLoadingMessage(False)

    End Sub

    ' Loads a DocumentViewer with the Implementation introduction
    Private Sub IntroImplementationDocTool() Handles _home_screen.IntroductionToImplementationTile_Clicked

        Common.ShowLoadingMessage(True)

        pnlTool.Controls.Clear()

        ' Same construction, using the implementation document setting.
        documentViewer = New DocumentViewer(Common.Tools.IntroductionToImplementation, My.Settings.Introduction_To_Implementation_Document, _
        "Introduction to Implementation", "Phases of Practice Transformation")


        documentViewer.Dock = DockStyle.Fill
        pnlTool.Controls.Add(documentViewer)
        Me.Text = "Practice Transformation Toolkit - Introduction Document"

        Common.ShowLoadingMessage(False)

    End Sub

    Private Sub IntroEvaluationDocTool() Handles _home_screen.IntroductionToEvaluationTile_Clicked

        Common.ShowLoadingMessage(True)

        pnlTool.Controls.Clear()

        ' Same construction, using the evaluation document setting; this is also the target of
        ' tutorial launch ID 3.
        documentViewer = New DocumentViewer(Common.Tools.IntroductionToEvaluation, My.Settings.Introduction_To_Evaluation_Document, _
        "Introduction to Evaluation", "Phases of Practice Transformation")

        documentViewer.Dock = DockStyle.Fill
        pnlTool.Controls.Add(documentViewer)
        Me.Text = "Practice Transformation Toolkit - Introduction Document"

        Common.ShowLoadingMessage(False)

    End Sub

    Private Sub IntroCQIDocTool() Handles _home_screen.IntroductionToContinuousQualityImprovementTile_Clicked

        Common.ShowLoadingMessage(True)

        pnlTool.Controls.Clear()

        ' Unlike the phase introductions, this one uses a different subtitle and sets the window
        ' title to the Help text.
        documentViewer = New DocumentViewer(Common.Tools.IntroductionToContinuousQualityImprovement, My.Settings.Introduction_To_Continuous_Quality_Improvement_Document, _
        "Introduction to Continuous Quality Improvement", "Practice Transformation Toolkit")

        documentViewer.Dock = DockStyle.Fill
        pnlTool.Controls.Add(documentViewer)
        Me.Text = "Practice Transformation Toolkit - Help"

        Common.ShowLoadingMessage(False)

    End Sub

#End Region


    Private Sub About() Handles _home_screen.AboutLink_Clicked

        Dim versionPrefix As String = ""
        Dim displayVersion As String = My.Application.Info.Version.ToString
        Dim deploy_version As String = ""

        ' Do not display published version wh4en runing from VIsual Studio - avoids random version numbers.
        If ApplicationDeployment.IsNetworkDeployed Then
            deploy_version = ApplicationDeployment.CurrentDeployment.CurrentVersion.ToString

        Else
            deploy_version = "version available when deployed."

        End If
        displayVersion = versionPrefix & displayVersion & " (Internal " & deploy_version & ")"

        ' Shown modally, so the main window stays blocked until the dialog closes.
        Dim AMI As New FormAppInfo(_db, displayVersion, Common.Tools.Help, "help_app_about")

        AMI.ShowDialog()
        AMI.Dispose()

    End Sub


    Private Sub Uninstall() Handles _home_screen.UninstallLink_Clicked

        ' Shown modally with the shared database connection.
        Dim UM As New FormUninstallInfo(_db)
        UM.ShowDialog()
        UM.Dispose()

    End Sub


    ' ProviderIncentiveTool
    Private Sub LoadProviderIncentiveTool() Handles _home_screen.ProviderIncentiveTile_Clicked

        ' Tile handler; LoadTool starts the tool at its default InitialStepID of 0.
        LoadTool(Common.Tools.ProviderIncentive)

    End Sub

    Private Sub Provider_Incentive_Exit() Handles providerIncentiveTool.ExitButtonClicked

        ' Step data is saved before LoadMainMenu because LoadMainMenu clears the panel that holds
        ' the tool. In stand-alone mode the whole form closes instead, through the FormClosing
        ' prompt.
        If Common.StandAloneTool = Common.Tools.None Then
            providerIncentiveTool.SaveLoadedStepData()
            LoadMainMenu()
        Else
            Me.Close()
        End If

    End Sub

    Private Sub LoadPracticeProfileTool() Handles _home_screen.PracticeProfileTile_Clicked

        LoadTool(Common.Tools.PracticeProfile)

    End Sub

    Private Sub PracticeProfileExit() Handles practiceProfileTool.ExitButtonClicked

        ' Same exit sequence: save, then rebuild the home screen, or close in stand-alone mode.
        If Common.StandAloneTool = Common.Tools.None Then
            practiceProfileTool.SaveLoadedStepData()
            LoadMainMenu()
        Else
            Me.Close()
        End If

    End Sub

    Private Sub LoadGoalSettingTool() Handles _home_screen.GoalsSettingTile_Clicked

        LoadTool(Common.Tools.GoalsAndObjectives)

    End Sub

    Private Sub GoalSettingExit() Handles goalSettingTool.ExitButtonClicked

        ' Same save-then-home exit sequence.
        If Common.StandAloneTool = Common.Tools.None Then
            goalSettingTool.SaveLoadedStepData()
            LoadMainMenu()
        Else
            Me.Close()
        End If

    End Sub

    Private Sub LoadPracticeReadinessTool() Handles _home_screen.PracticeReadinessTile_Clicked

        LoadTool(Common.Tools.PracticeReadiness)

    End Sub

    Private Sub PracticeReadinessExit() Handles practiceReadinessTool.ExitButtonClicked

        ' Same save-then-home exit sequence.
        If Common.StandAloneTool = Common.Tools.None Then
            practiceReadinessTool.SaveLoadedStepData()
            LoadMainMenu()
        Else
            Me.Close()
        End If

    End Sub

    Private Sub LoadVendorSelectionTool() Handles _home_screen.VendorSelectionTile_Clicked

        LoadTool(Common.Tools.VendorSelection)

    End Sub

    Private Sub VendorSelectionExit() Handles vendorSelectionTool.ExitButtonClicked

        ' Same save-then-home exit sequence.
        If Common.StandAloneTool = Common.Tools.None Then
            vendorSelectionTool.SaveLoadedStepData()
            LoadMainMenu()
        Else
            Me.Close()
        End If

    End Sub

    Private Sub ChangeManagementPrimerExit() Handles ChangeManagementPrimerTool.ExitButtonClicked
        ' This exit makes no SaveLoadedStepData call; it only returns home, or closes the form in
        ' stand-alone mode.
        If Common.StandAloneTool = Common.Tools.None Then
            LoadMainMenu()
        Else
            Me.Close()
        End If

    End Sub

    Private Sub LoadPracticePlansTool() Handles _home_screen.PracticeTransformationPlanTile_Clicked

        LoadTool(Common.Tools.PracticeTransformationPlan)

    End Sub

    Private Sub PracticePlanExit() Handles practicePlansTool.ExitButtonClicked

        ' Same save-then-home exit sequence.
        If Common.StandAloneTool = Common.Tools.None Then
            practicePlansTool.SaveLoadedStepData()
            LoadMainMenu()
        Else
            Me.Close()
        End If

    End Sub

    Private Sub LoadProjectManagementTool() Handles _home_screen.ProjectManagementPlanTile_Clicked

        LoadTool(Common.Tools.ProjectManagementPlan)

    End Sub

    Private Sub ProjectManagementExit() Handles projectManagementTool.ExitButtonClicked

        ' Same save-then-home exit sequence.
        If Common.StandAloneTool = Common.Tools.None Then
            projectManagementTool.SaveLoadedStepData()
            LoadMainMenu()
        Else
            Me.Close()
        End If

    End Sub

    Private Sub LoadVendorManagementTool() Handles _home_screen.VendorManagementPlanTile_Clicked

        LoadTool(Common.Tools.VendorManagement)

    End Sub

    Private Sub VendorManagementExit() Handles vendorManagementTool.ExitButtonClicked

        ' Same save-then-home exit sequence.
        If Common.StandAloneTool = Common.Tools.None Then
            vendorManagementTool.SaveLoadedStepData()
            LoadMainMenu()
        Else
            Me.Close()
        End If

    End Sub

    ' Common.Tools Load Tool - Single Routine for Loading All Tools
    Private Sub LoadTool(ToolID As Common.Tools, Optional InitialStepID As Integer = 0)

        ' 1) LOAD MASTER BASED ON COMMON.TOOLS. 
        Common.ShowLoadingMessage(True)
        ' Clearing first keeps a single tool in the panel. A ToolID with no case below (for
        ' example an introduction document ID) leaves the panel empty.
        pnlTool.Controls.Clear()
        Select Case ToolID
            Case Common.Tools.ChangeManagementPrimer
                ' Each branch assigns a new instance to the tool's WithEvents field before adding
                ' it, so that field's Exit and LaunchToolRequest handlers are bound to the control
                ' now on screen.
                ChangeManagementPrimerTool = New ChangeManagementPrimerTool(_db, InitialStepID)
                pnlTool.Controls.Add(ChangeManagementPrimerTool)
            Case Common.Tools.ContinuousImprovement
                continuousImprovementTool = New ContinuousImprovementTool(_db, InitialStepID)
                pnlTool.Controls.Add(continuousImprovementTool)
            Case Common.Tools.ContinuousQualityImprovementPrimer
                CQIPRimerTool = New CQIPrimerTool(_db, InitialStepID)
                pnlTool.Controls.Add(CQIPRimerTool)
            Case Common.Tools.GoalsAndObjectives
                goalSettingTool = New GoalSettingTool(_db, InitialStepID)
                pnlTool.Controls.Add(goalSettingTool)
            Case Common.Tools.PCHMAndACORoadmap
                roadmapTool = New RoadMapTool(_db, InitialStepID)
                pnlTool.Controls.Add(roadmapTool)
            Case Common.Tools.PracticeProfile
                practiceProfileTool = New PracticeProfileTool(_db, InitialStepID)
                pnlTool.Controls.Add(practiceProfileTool)
            Case Common.Tools.PracticeReadiness
                practiceReadinessTool = New PracticeReadinessTool(_db, InitialStepID)
                pnlTool.Controls.Add(practiceReadinessTool)
            Case Common.Tools.PracticeTransformationPlan
                practicePlansTool = New PracticePlansTool(_db, InitialStepID)
                pnlTool.Controls.Add(practicePlansTool)
            Case Common.Tools.ProjectManagementPlan
                projectManagementTool = New ProjectManagementTool(_db, InitialStepID)
                pnlTool.Controls.Add(projectManagementTool)
            Case Common.Tools.ProviderIncentive
                providerIncentiveTool = New ProviderIncentiveTool(_db, InitialStepID)
                pnlTool.Controls.Add(providerIncentiveTool)
            Case Common.Tools.VendorManagement
                vendorManagementTool = New VendorManagementTool(_db, InitialStepID)
                pnlTool.Controls.Add(vendorManagementTool)
            Case Common.Tools.VendorSelection
                vendorSelectionTool = New VendorSelectionTool(_db, InitialStepID)
                pnlTool.Controls.Add(vendorSelectionTool)

        End Select

        Common.ShowLoadingMessage(False)

    End Sub

    ' Load Tool After Clicking In Favorites
    Private Sub LoadToolFromFavorites(sender As Object, e As FavoritesBarControl.FavoriteLinkClickedEventArgs) _
    Handles _home_screen.LoadPageFromFavoritesLink

        ' Passes the favorite's StepID as InitialStepID; no ToolEnabled check is made on this
        ' path.
        LoadTool(e.ToolID, e.StepID)

    End Sub

    ' Continuous Improvement Tool
    Private Sub LoadContinuousImprovementTool() Handles _home_screen.ContinuousImprovementTile_Clicked

        LoadTool(Common.Tools.ContinuousImprovement)

    End Sub

    Private Sub ContinuousImprovementExit() Handles continuousImprovementTool.ExitButtonClicked

        ' Same save-then-home exit sequence.
        If Common.StandAloneTool = Common.Tools.None Then
            continuousImprovementTool.SaveLoadedStepData()
            LoadMainMenu()
        Else
            Me.Close()
        End If

    End Sub


    Private Sub LoadRoadMapTool() Handles _home_screen.PCHMAndACORoadmapTile_Clicked
        LoadTool(Common.Tools.PCHMAndACORoadmap)

    End Sub

    Private Sub RoadMapExit() Handles roadmapTool.ExitButtonClicked

        ' Same save-then-home exit sequence.
        If Common.StandAloneTool = Common.Tools.None Then
            roadmapTool.SaveLoadedStepData()
            LoadMainMenu()
        Else
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Shared exit for every introduction document, since all of them reuse the documentViewer
    ''' field.
    ''' </summary>
    Private Sub Help_Exit() Handles documentViewer.Button_Exit
        If Common.StandAloneTool = Common.Tools.None Then
            LoadMainMenu()
        Else
            Me.Close()
        End If

    End Sub


#End Region

    Private Sub LoadCQIPrimerTool() Handles _home_screen.ContinuousQualityImprovementPrimerTile_Clicked
        ' Tile handler; the primer opens at InitialStepID 0.
        LoadTool(Common.Tools.ContinuousQualityImprovementPrimer)

    End Sub

    Private Sub CQIPrimerTooltExit() Handles CQIPRimerTool.ExitButtonClicked

        ' Like the change management primer, this exit saves no step data before returning home.
        If Common.StandAloneTool = Common.Tools.None Then
            LoadMainMenu()
        Else
            Me.Close()
        End If

    End Sub

    Private Sub LoadChangeManagementPrimerTool() Handles _home_screen.ChangeManagementPrimerTile_Clicked

        LoadTool(Common.Tools.ChangeManagementPrimer)

    End Sub

    ' IF user clciks the introducton document complet checkbox at the bottom of the document.
    Private Sub DocumentViewer_MarkChecked(sender As Object, e As DocumentViewer.DocumentViewerEventArgs) _
    Handles documentViewer.Button_MarkChecked
        ' Marks the tool ID the viewer was built with; for example, the planning introduction's
        ' checkbox marks IntroductionToPlanning.
        Common.MarkToolCompleted(e.ToolID, _db)

    End Sub

    Private Sub LoadContentEditorTool() Handles _home_screen.ContentEditorButton_Clicked

        Common.ShowLoadingMessage(True)

        '  LOADING IS HANDLED IN THE CHILD OBJECT
        Dim CM As New FormContentEditor(_db)
        ' Opened modally with this form as owner; the loading message is cleared only after the
        ' editor closes.
        CM.ShowDialog(Me)
        CM.Dispose()

        Common.ShowLoadingMessage(False)

    End Sub

#Region " SET DEFAULTS "

    ''' <summary>
    ''' Runs on every start, after the database exists and before the home screen is built.
    ''' </summary>
    Private Sub SetDefaultUserData()

        'NOTE: WITH TOOLKIT PRECONFIGURED DATABASE, SOME OF THE DEFAULT STIP CAN BE REMOVED
        ' BUT KEEP THESE AS A SECOND STEP TO MAKE SURE DATA ARE IN PLACE AS EXPECTED BY TOOL DEVELOPER

        'Creates a new record if none exists
        If Not _db.PracticeRecordExists(1) Then _db.AddPracticeRecord(1, "")

        ' The fiscal settings are written (as 1) only when empty, so values the user has already
        ' saved are kept.
        If _db.GetResponse(Common.Tools.SharedNotToolSpecific, "fiscal_start_month", 1) = "" Then _db.SaveResponse(Common.Tools.SharedNotToolSpecific, "fiscal_start_month", 1, 1)
        If _db.GetResponse(Common.Tools.SharedNotToolSpecific, "fiscal_time_period", 1) = "" Then _db.SaveResponse(Common.Tools.SharedNotToolSpecific, "fiscal_time_period", 1, 1)

        ' Settings on activation screen
        _db.SaveResponse(Common.tools.SharedNotToolSpecific, "IsROI", "1", 1)
        _db.SaveResponse(Common.tools.SharedNotToolSpecific, "IsMU1", "1", 1)
        _db.SaveResponse(Common.tools.SharedNotToolSpecific, "IsMU2", "1", 1)
        _db.SaveResponse(Common.tools.SharedNotToolSpecific, "IsPCMH", "1", 1)
        _db.SaveResponse(Common.tools.SharedNotToolSpecific, "IsPQRS", "1", 1)
        _db.SaveResponse(Common.tools.SharedNotToolSpecific, "IsCPCI", "1", 1)
        _db.SaveResponse(Common.tools.SharedNotToolSpecific, "IsSSP", "1", 1)
        _db.SaveResponse(Common.tools.SharedNotToolSpecific, "IsACO", "1", 1)

    End Sub


#End Region


End Class
