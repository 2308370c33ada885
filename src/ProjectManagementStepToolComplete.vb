''' <summary>
''' Displays the closing page. Loading this page is what marks the tool as completed.
''' </summary>
Public Class ProjectManagementStepToolComplete

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As System.Object, _
              e As System.EventArgs) _
          Handles MyBase.Load

        ' The step title is set before LoadData, and the title is kept out of the tool banner.
        StepTitle = "Tool Complete"
        HidePageTitleInToolBanner = True
        LoadData()
        ' This runs on every Load, and each visit creates a new instance, so the completion flag
        ' is written again each time the page is reached.
        Common.MarkToolCompleted(Common.Tools.ProjectManagementPlan, ToolInstance.DB)

    End Sub

    Public Overrides Sub LoadData()

        ' Page content comes only from the lookup value. The page keeps no data of its own, so
        ' SaveData is empty.
        Me.devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ProjectManagementPlan, "project_management_tool_complete_page")

    End Sub

    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

End Class
