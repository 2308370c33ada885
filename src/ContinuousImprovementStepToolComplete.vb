Partial Public Class ContinuousImprovementStepToolComplete
    Inherits ToolStepRichEditControl
   
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance, 1)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Title and banner settings are applied before LoadData. Unlike the track-performance
        ' complete page, this page has the banner hide its page title.
        Me.StepTitle = "Tool Complete"
        Me.HidePageTitleInToolBanner = True
       
        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        ' Fills the rich editor with the completion text stored under the tool-complete lookup
        ' key.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_toolcomplete_page")
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean

        Return True
    End Function

End Class
