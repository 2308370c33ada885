''' <summary>
''' Shows the introduction text stored in the lookup table. Its empty SaveData and always-true
''' ValidateData keep it read-only.
''' </summary>
Public Class ProjectManagementStepToolIntroduction

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As System.Object, _
              e As System.EventArgs) _
          Handles MyBase.Load

        LoadData()
        ' Set after the content loads. This text gives screen readers a description of the image
        ' inside the rich text.
        RichEditAccessibleDescription = "Within the text introducing this tool is a photograph showing several people reviewing documents on a table."
    End Sub

    Public Overrides Sub LoadData()

        ' Reads the introduction RTF from the lookup table for this tool and replaces the
        ' control's document with it.
        Me.devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ProjectManagementPlan, "project_management_tool_intro_page")

    End Sub

    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

End Class
