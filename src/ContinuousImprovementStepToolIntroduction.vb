Imports System.ComponentModel
Public Class ContinuousImprovementStepToolIntroduction


    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance, 1)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        LoadData()
        ' Set after LoadData so screen readers get a text description of the photograph contained
        ' in the loaded introduction.
        Me.RichEditAccessibleDescription = "Within the text introducing this tool is a photograph showing 4 medical professionals standing in a group."

    End Sub

    Public Overrides Sub LoadData()
        ' Loads the introduction as RTF from the tool's lookup value, under the same key the
        ' statistics introduction uses.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_tool_intro_page")
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

End Class
