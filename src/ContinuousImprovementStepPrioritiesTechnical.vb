Public Class ContinuousImprovementStepPrioritiesTechnical

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Runs when the step is shown. It turns the help panel off first, then fills the instruction
    ''' label before calling LoadData, which does nothing here.
    ''' </summary>
    Private Sub PracticeProfileStepDemographics_Load(sender As Object, e As EventArgs) Handles Me.Load
        ToolInstance.HelpPanelAvailable = False
        LoadInstructions()
        LoadData()
    End Sub

    ''' <summary>
    ''' Step instruction load from db
    ''' </summary>
    Public Sub LoadInstructions()
        ' The label allows HTML strings, so markup in the looked-up value is rendered rather than
        ' shown literally.
        lblInstruction.Text = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_priorities_technical_instruction")
    End Sub

    Public Overrides Sub LoadData()
    End Sub

    Public Overrides Sub SaveData()
    End Sub

    ''' <summary>
    ''' There is nothing to validate on this step, so the function always returns True.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        'not applicable
        Return True
    End Function

End Class
