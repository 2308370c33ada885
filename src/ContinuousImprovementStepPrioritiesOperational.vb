Imports RendaVia.Common

Public Class ContinuousImprovementStepPrioritiesOperational
    Inherits ToolStepControl

    ''' <summary>
    ''' The host tool goes to the base class, and Load later reaches its DB and help-panel setting
    ''' through ToolInstance.
    ''' </summary>
    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)
        Me.InitializeComponent()
    End Sub

    Private Sub PracticeProfileStepDemographics_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The help panel is turned off before the instructions are fetched.
        ToolInstance.HelpPanelAvailable = False
        Me.LoadInstructions()
        Me.LoadData()
    End Sub
    Public Sub LoadInstructions()
        ' This replaces the designer's placeholder text, and the label renders HTML and grows
        ' vertically to fit it.
        Me.lblInstruction.Text = Me.ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_priorities_operational_instruction")
    End Sub 'LoadInstructions
    Public Overrides Sub LoadData()

    End Sub 'LoadData
    Public Overrides Sub SaveData()

    End Sub 'SaveData
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
