Imports DevExpress.XtraEditors.ButtonPanel

''' <summary>
''' Shows read-only template content. SaveData does nothing and ValidateData always passes, so
''' navigation never has to wait on this page.
''' </summary>
Public Class ProjectManagementStepTemplate

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub Introduction_Load(sender As System.Object, _
              e As System.EventArgs) _
          Handles MyBase.Load

        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        ' Replaces the whole document with the RTF stored under this lookup key for the project
        ' management plan. This runs on every visit, because a new instance is made each time.
        Me.devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ProjectManagementPlan, "project_management_tool_template_page")

    End Sub

    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function


End Class
