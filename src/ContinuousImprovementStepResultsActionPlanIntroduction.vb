Imports DevExpress.XtraRichEdit.Layout

Public Class ContinuousImprovementStepResultsActionPlanIntroduction
    Inherits ToolStepRichEditControl

    ''' <summary>
    ''' MyBase.New must run before InitializeComponent, because the designer code sets properties on
    ''' devRichEditControl, which this class inherits.
    ''' </summary>
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub StepActionPlanIntroduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.StepTitle = "Introduction"
        Me.LoadData()
    End Sub

    Public Overrides Sub LoadData()
        ' This fetches the RTF stored under its lookup key for the ContinuousImprovement tool. The
        ' designer hides the rulers, scrollbars and popup menu, so the text shows as a plain page.
        Me.devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "action_plan_intro_page")
    End Sub

    Public Overrides Sub SaveData()
        'Nothing to save.
    End Sub

    ''' <summary>
    ''' This returns True unconditionally, so the introduction step never fails validation.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
