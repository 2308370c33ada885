Public Class ContinuousImprovementStepGoalSettingIntroduction
    Inherits ToolStepRichEditControl

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance, 1)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Runs LoadData when the control's Load event fires, so the editor is filled before the
    ''' control is first shown.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StepTitle = "Introduction"
        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        Common.SetRichEditControlDefaultSettings(devRichEditControl, 1)

        ' The stored lookup value is assigned as RTF, so it must hold RTF markup to show as
        ' formatted text.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, ContinuousImprovementCommon.lookup_goal_setting_intro_page)
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    ''' <summary>
    ''' Always reports valid, because the step has no user input to check.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
