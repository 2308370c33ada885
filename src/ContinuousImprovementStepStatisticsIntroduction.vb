Public Class ContinuousImprovementStepStatisticsIntroduction

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance, 1)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LoadData()

       
    End Sub

    Public Overrides Sub LoadData()
        ' Reads the same lookup key as ContinuousImprovementStepToolIntroduction, so both pages
        ' show identical rich text; this runs on every page load.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_tool_intro_page")
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    ''' <summary>
    ''' Nothing is saved here, and validation always passes.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function


End Class
