Public Class ContinuousImprovementStepTrackPerformanceIntroduction
    Inherits ToolStepRichEditControl

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance, 1)
        InitializeComponent()

    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The title is set before LoadData, so it is in place even if the lookup read throws.
        StepTitle = "Introduction"
        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        ' Each call replaces the whole editor content with the RTF stored under this key.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_track_performance_intro_page")
    End Sub

    ''' <summary>
    ''' Nothing is written back, because the shown content always comes from the lookup table.
    ''' </summary>
    Public Overrides Sub SaveData()
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True

    End Function
End Class
