Public Class PracticeReadinessStepToolComplete

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        'This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Loads the page text when the control first loads, not in the constructor.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.LoadData()
    End Sub

    Public Overrides Sub LoadData()
        ' The default settings are applied before the text is set; the text is the RTF stored
        ' under this tool's complete-page lookup key.
        Common.SetRichEditControlDefaultSettings(Me.devRichEditControl, 1.0F)
        Me.devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.PracticeReadiness, "practice_readiness_tool_complete_page")
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    ''' <summary>
    ''' Always True, because this page takes no input.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

End Class
