Imports System.ComponentModel
Imports RendaVia.Common

Public Class TutorialStepGettingStarted
    Inherits RendaVia.ToolStepControl

    ''' <summary>
    ''' Holds the constructor's tool as a TutorialTool. The assignment converts the ToolControl
    ''' argument, so a tool of any other type fails in the constructor.
    ''' </summary>
    Private _toolinstance As TutorialTool

#Region " Class Constructor and LoadForm Event "
    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _toolinstance = toolInstance

    End Sub
    Private Sub PracticeProfileStepPriorities_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The hosting tool's help panel is turned off whenever this page loads.
        Me.ToolInstance.HelpPanelAvailable = False

        ' Configure data loading/saving with tagged controls
        AutoConfigureTaggedControls(False, False, False, False, False)

    End Sub
#End Region

#Region "Public Methods"
    Public Overrides Sub LoadData()
    End Sub
    Public Overrides Sub SaveData()
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
#End Region

#Region "Private Methods"
    ''' <summary>
    ''' This runs only when the selection changes. After Cancel the same choice stays selected, so
    ''' clicking it again does nothing and the user must pick another choice.
    ''' </summary>
    Private Sub RadioGroupEHR_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles RadioGroupEHR.SelectedIndexChanged
        Dim SelectedEHRPhase As String = ""
        ' EditValue is the chosen item's designer value, 1 to 3, which matches EHRStatus. For
        ' example, the third item gives 3, EHRImplemented, which selects the evaluation phase
        ' text. Choices 1 and 2 both name the assessment phase.
        Select Case RadioGroupEHR.EditValue
            Case EHRStatus.EHRNotSelected
                SelectedEHRPhase = "Assessment Phase."
            Case EHRStatus.EHRSelectAnother
                SelectedEHRPhase = "Assessment Phase."
            Case EHRStatus.EHRImplemented
                SelectedEHRPhase = "Evaluation & Continuous Quality Improvement Phase."
        End Select

        ' Only OK goes on. Cancel leaves the page open and raises nothing. On OK the hosting form
        ' is closed before the event is raised, so handlers run after Close.
        Dim result = Common.ShowMessage(Tools.WelcomeAndTutorial, "The tutorial will now close and you will be taken to" + Chr(13) + Chr(10) +
                      "a detailed introduction of the " & SelectedEHRPhase, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

        ' Respond to tutorial select
        If result = DialogResult.OK Then

            ' Pass the selected launch to the main form
            Dim TutorialLaunch As New GettingStartedStepLaunchToolRequestArgs
            ' Carries the same 1 to 3 value, so receivers can compare it with EHRStatus.
            TutorialLaunch.LaunchID = RadioGroupEHR.EditValue

            ' Close the form holding this tools and child controls
            Me.FindForm.Close()

            ' Raise the event recognized by the main form
            RaiseEvent GettingStartedStepLaunchToolRequest(Me, TutorialLaunch)
        End If

    End Sub
#End Region

#Region "Custom Events"

    ''' <summary>
    ''' Values start at 1 so they line up with the radio item values 1, 2 and 3.
    ''' </summary>
    Public Enum EHRStatus
        EHRNotSelected = 1
        EHRSelectAnother
        EHRImplemented
    End Enum

    ' Create event to load this tool from the tutorial step
    Public Class GettingStartedStepLaunchToolRequestArgs
        Inherits EventArgs
        ''' <summary>
        ''' Nothing makes this 0, a value no radio item has.
        ''' </summary>
        Public LaunchID As Integer = Nothing
    End Class
    ''' <summary>
    ''' Raised only after the user confirms with OK.
    ''' </summary>
    Public Event GettingStartedStepLaunchToolRequest(sender As Object, e As GettingStartedStepLaunchToolRequestArgs)
#End Region

End Class
