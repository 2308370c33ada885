Public Class ContinuousImprovementStepMUIntroduction

    ''' <summary>
    ''' The tool instance goes to the base constructor, and LoadData later reaches the database
    ''' through ToolInstance.
    ''' </summary>
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Runs on the control's Load event, so the title and page text are set before the control is
    ''' first shown.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.StepTitle = "Introduction"

        Me.LoadData()
    End Sub

    Public Overrides Sub LoadData()
        ' Replaces the editor's whole content with the RTF stored under this key, discarding any
        ' earlier text.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_meaningful_use_intro_page")
    End Sub

    Public Overrides Sub SaveData()
        ' Nothing can be saved on this step because it is static
    End Sub

    Public Overrides Function ValidateData() As Boolean
        ' There is nothing validate

        Return True
    End Function
End Class
