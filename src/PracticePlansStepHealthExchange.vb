Public Class PracticePlansStepHealthExchange


    Public Sub New(ByRef toolInstance As ToolControl)

        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ' On form load
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Content is loaded on each Load event rather than in the constructor, and because
        ' LoadData is public it can also be called directly to refresh the page.
        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.PracticeTransformationPlan, "practice_plan_health_information_exchange_page")
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        ' Always True, so this page never blocks moving to the next step.
        Return True
    End Function

End Class
