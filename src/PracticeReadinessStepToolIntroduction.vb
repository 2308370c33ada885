Public Class PracticeReadinessStepToolIntroduction

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        'This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Runs LoadData when the control loads; the accessible description is set after the text
    ''' because it describes the photograph inside that text.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.LoadData()
        Me.RichEditAccessibleDescription = "Within the text introducing this tool is a photograph showing 4 medical professionals standing in a group."

    End Sub

    Public Overrides Sub LoadData()
        ' The defaults come before RtfText so the introduction RTF is shown with them.
        Common.SetRichEditControlDefaultSettings(Me.devRichEditControl, 1.0F)
        Me.devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.PracticeReadiness, "practice_readiness_tool_intro_page")
    End Sub

    ''' <summary>
    ''' Empty because this page only shows stored text and has nothing to save.
    ''' </summary>
    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

End Class
