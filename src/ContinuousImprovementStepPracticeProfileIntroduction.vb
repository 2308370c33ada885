''' <summary>
''' On Load it sets the step title and calls LoadData, which chooses a lookup key by the host tool's
''' Name and shows that value as RTF.
''' </summary>
Public Class ContinuousImprovementStepPracticeProfileIntroduction
    Inherits ToolStepRichEditControl

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        StepTitle = "Introduction"
        LoadData()
    End Sub

    Public Overrides Sub LoadData()

        Common.SetRichEditControlDefaultSettings(Me.devRichEditControl, 1.0F)

        ' The key is chosen by an exact match on the host tool's Name string.
        Select Case ToolInstance.Name
            Case "ContinuousImprovementTool"

                devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_practice_profile_intro_page")

            ' Any other host gets the practice plan text, still read from the
            ' ContinuousImprovement lookups.
            Case Else
                devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "practice_plan_intro_page")
        End Select

    End Sub

    ''' <summary>
    ''' Empty, so nothing from this page is written back.
    ''' </summary>
    Overrides Sub SaveData()

    End Sub

    ''' <summary>
    ''' Always True, so this step never reports invalid input.
    ''' </summary>
    Overrides Function ValidateData() As Boolean

        Return True

    End Function
End Class
