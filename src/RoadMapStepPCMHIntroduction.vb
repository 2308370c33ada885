Public Class RoadMapStepPCMHIntroduction
    Inherits ToolStepRichEditControl

    ''' <summary>
    ''' The owning tool and 1 go to the base step before InitializeComponent runs.
    ''' </summary>
    Public Sub New(ByRef toolInstance As ToolControl)
        ' Must be called first
        MyBase.New(toolInstance, 1)

        ' Initializes any designer components
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Sets the banner title and hides the page title, then fills the editor from the lookup table
    ''' each time the control loads.
    ''' </summary>
    Private Sub Introduction_Load(sender As Object, e As EventArgs) Handles Me.Load
        StepTitle = "Introduction"
        HidePageTitleInToolBanner = True

        LoadData()
    End Sub

    ''' <summary>
    ''' Replaces the whole editor content with the RTF stored under the "roadmap_pcmh_page" key for
    ''' this tool.
    ''' </summary>
    Public Overrides Sub LoadData()
        'The context data holds the RTF text for the content of this step
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.PCHMAndACORoadmap, "roadmap_pcmh_page")
    End Sub

    Public Overrides Sub SaveData()
    End Sub

    ''' <summary>
    ''' Always True, because this step takes no input and SaveData stores nothing.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Prints whatever RTF LoadData last put in the editor.
    ''' </summary>
    Public Sub Print()
        Common.PrintRichEditControl(devRichEditControl)
    End Sub
End Class
