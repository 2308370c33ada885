Option Explicit On

Imports DevExpress.XtraRichEdit

Public Class ContinuousImprovementStepPracticeProfileComplete
    Inherits RendaVia.ToolStepControl

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Handles the base control's Load event, so the title and page text are set when the step
    ''' first loads.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.StepTitle = "Complete"

        LoadData()
    End Sub


    ''' <summary>
    ''' Loads data and populates user inputs 
    ''' </summary>
    Public Overrides Sub LoadData()
        ' Shared default settings are applied before the text is assigned.
        Common.SetRichEditControlDefaultSettings(devRichEditControl, 1.0!)
        ' Assigning RtfText replaces the whole document with the stored RTF, and the control is
        ' read-only.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_practice_profile_stepcomplete_page")
    End Sub

    ''' <summary>
    ''' Left empty because the page holds no user input.
    ''' </summary>
    Public Overrides Sub SaveData()

    End Sub

    ''' <summary>
    ''' Checks to see that all required data is entered and valid 
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        ' There are no inputs to check.
        Return True
    End Function
End Class
