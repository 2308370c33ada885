Public Class PracticePlansStepComplete


    ''' <summary>
    ''' The tool instance goes to the base class first; LoadData later reads the lookup table
    ''' through ToolInstance.DB.
    ''' </summary>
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
        ' Replaces all editor content with the RTF stored under this page's key, so any earlier
        ' text is discarded.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.PracticeTransformationPlan, "practice_plan_complete_page")
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

End Class
