Public Class RoadMapStepACOIntroduction
    Inherits ToolStepRichEditControl

    ''' <summary>
    ''' After the base step is built, the designer styles devRichEditControl with hidden rulers and
    ''' scrollbars and no popup menu.
    ''' </summary>
    Public Sub New(ByRef toolInstance As ToolControl)
        ' Must be called first
        MyBase.New(toolInstance, 1)

        ' Initializes any designer components
        InitializeComponent()
    End Sub

    Private Sub Introduction_Load(sender As Object, e As EventArgs) Handles Me.Load
        StepTitle = "Introduction"
        HidePageTitleInToolBanner = True

        LoadData()
    End Sub

    ''' <summary>
    ''' Overwrites the editor with the RTF stored under the "roadmap_aco_page" key.
    ''' </summary>
    Public Overrides Sub LoadData()
        'The context data holds the RTF text for the content of this step
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.PCHMAndACORoadmap, "roadmap_aco_page")
    End Sub

    Public Overrides Sub SaveData()
    End Sub

    ''' <summary>
    ''' Returns True unconditionally. With the empty SaveData, this step only displays content.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Prints the ACO guidance that is currently shown in the editor.
    ''' </summary>
    Public Sub Print()
        Common.PrintRichEditControl(devRichEditControl)
    End Sub

End Class
