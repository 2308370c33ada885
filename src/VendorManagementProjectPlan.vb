Public Class VendorManagementProjectPlan
    Inherits ToolStepControl

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadData()
        StepTitle = "Introduction"
    End Sub

    Public Overrides Sub LoadData()
        ' Reads the stored page text by the same string as lookup_project_plan_page and loads it
        ' as RTF, replacing the designer's placeholder text on each call.
        RichEditControl1.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.VendorManagement, "vendor_management_project_plan_page")
    End Sub

    Public Overrides Sub SaveData()
        'Nothing
    End Sub

    Public Overrides Function ValidateData() As Boolean
        ' SaveData stores nothing, so this always reports the step as valid.
        Return True
    End Function
End Class
