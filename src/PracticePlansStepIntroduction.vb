Public Class PracticePlansStepIntroduction


    Public Sub New(ByRef toolInstance As ToolControl)

        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ' On form load
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
        ' Set after the content loads; it gives screen-reader users a description of the
        ' photograph that sits within the intro text.
        RichEditAccessibleDescription = "Within the text introducing this tool is a photograph showing 2 doctors reviewing data on a computer screen."
    End Sub

    Public Overrides Sub LoadData()
        ' The steps differ only in the lookup key passed here; this one reads the intro page text.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.PracticeTransformationPlan, "practice_plan_intro_page")
    End Sub

    ''' <summary>
    ''' Left empty because the page only displays text.
    ''' </summary>
    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

End Class
