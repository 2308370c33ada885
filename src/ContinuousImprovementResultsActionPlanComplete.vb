Public Class ContinuousImprovementResultsActionPlanComplete
    Inherits ToolStepRichEditControl

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' The content is fetched on Load rather than in the constructor, so the text shown is the
    ''' lookup value at the time the control first loads.
    ''' </summary>
    Private Sub ActionPlanComplete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.StepTitle = "Complete"
        Me.LoadData()
    End Sub

    ''' <summary>
    ''' This replaces the editor's whole content with the stored RTF, so any edits in the editor are
    ''' overwritten on each call.
    ''' </summary>
    Public Overrides Sub LoadData()
        Me.devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_action_plan_complete_page")
    End Sub

    Public Overrides Sub SaveData()
        'Nothing to save.
    End Sub

    ''' <summary>
    ''' This is always valid, since the page holds no input to check.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
