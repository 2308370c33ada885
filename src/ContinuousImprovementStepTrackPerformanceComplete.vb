Imports System.ComponentModel

Public Class ContinuousImprovementStepTrackPerformanceComplete
    Inherits ToolStepRichEditControl
   
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance, 1)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Titled Complete, but unlike the tool-complete page it leaves the page title shown in the
        ' banner.
        Me.StepTitle = "Complete"

        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        ' Reads the track-performance completion text as RTF from this tool's lookup value.
        ' SaveData does nothing, and ValidateData always returns True.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_track_performance_complete_page")
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

End Class
