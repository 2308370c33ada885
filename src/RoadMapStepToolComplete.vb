Public Class RoadMapStepToolComplete
    Inherits ToolStepRichEditControl

    Public Sub New(ByRef toolInstance As ToolControl)
        ' Must be called first
        MyBase.New(toolInstance, 1)

        ' Initializes any designer components
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Loads the closing text, then records the roadmap tool as completed in ToolInstance.DB. The
    ''' mark is written on every load of this step, so reaching this page completes the tool.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles Me.Load
        StepTitle = "Tool Complete"
        HidePageTitleInToolBanner = True

        LoadData()
        Common.MarkToolCompleted(Common.Tools.PCHMAndACORoadmap, ToolInstance.DB)
    End Sub

    ''' <summary>
    ''' The content comes from the "roadmap_tool_complete_page" lookup key.
    ''' </summary>
    Public Overrides Sub LoadData()
        'The context data holds the RTF text for the content of this step
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.PCHMAndACORoadmap, "roadmap_tool_complete_page")
    End Sub

    Public Overrides Sub SaveData()
    End Sub

    ''' <summary>
    ''' Always True, because this step collects nothing.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

End Class
