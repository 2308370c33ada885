''' <summary>
''' On load, sets the step title and fills the inherited rich-text editor with page content fetched
''' from the tool's lookup table; saving does nothing and validation always passes.
''' </summary>
Public Class ContinuousImprovementStepGoalSettingComplete

    Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles Me.Load
        StepTitle = "Complete"
        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, ContinuousImprovementCommon.lookup_goal_setting_complete_page)
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

End Class
