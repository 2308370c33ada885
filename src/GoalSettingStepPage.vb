''' <summary>
''' A read-only page of the Practice Goal Setting Tool: shows the RTF stored under the given lookup
''' key for that tool, with the given step title. It keeps no data and always passes validation.
''' </summary>
Public Class GoalSettingStepPage
    Inherits ToolStepRichEditControl

    Private _lookupKey As String

    Public Sub New(ByRef toolInstance As ToolControl, lookupKey As String, title As String)
        MyBase.New(toolInstance)
        _lookupKey = lookupKey
        StepTitle = title
    End Sub

    Private Sub GoalSettingStepPage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.GoalsAndObjectives, _lookupKey)
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

End Class
