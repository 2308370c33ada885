Public Class PracticePlansStepMeaningfulUse


    Public Sub New(ByRef toolInstance As ToolControl)

        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ' On form load
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        ' The key must match the lookup table entry character for character, so keep its spelling
        ' as it stands.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.PracticeTransformationPlan, "practice_plan_meaninful_use_page")
    End Sub
    ''' <summary>
    ''' Empty because the page only displays text; nothing the user sees is written back.
    ''' </summary>
    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

End Class
