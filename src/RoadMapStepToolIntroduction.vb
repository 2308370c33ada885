Public Class RoadMapStepToolIntroduction
    Inherits ToolStepRichEditControl

    ''' <summary>
    ''' The designer setup places the editor at (0, 41), sized 655 by 367, on a white background.
    ''' </summary>
    Public Sub New(ByRef toolInstance As ToolControl)
        ' Must be called first
        MyBase.New(toolInstance, 1)

        ' Initializes any designer components
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Fills the editor, then sets an accessible description of the photograph that is embedded in
    ''' the intro RTF.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles Me.Load
        StepTitle = "Introduction"
        HidePageTitleInToolBanner = True

        LoadData()
        RichEditAccessibleDescription = "Within the text introducing this tool is a photograph showing a woman wearing a hospital uniform."
    End Sub

    ''' <summary>
    ''' Reads the RTF under "roadmap_tool_intro_page". Unlike the PCMH and ACO steps, this one has
    ''' no Print method.
    ''' </summary>
    Public Overrides Sub LoadData()
        'The context data holds the RTF text for the content of this step
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.PCHMAndACORoadmap, "roadmap_tool_intro_page")
    End Sub

    Public Overrides Sub SaveData()
    End Sub

    ''' <summary>
    ''' There is no user input, so validation always succeeds and SaveData is left empty.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

End Class
