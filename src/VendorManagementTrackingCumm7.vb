Public Class VendorManagementTrackingCumm7
    ''' <summary>
    ''' Receives the owning tool so the base step can expose it as ToolInstance, which LoadData and
    ''' SaveData use to reach DB.
    ''' </summary>
    Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Runs on Load and calls LoadData before StepTitle is set, so returning to this step refills
    ''' the four memo boxes with earlier answers.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        'Load in data if user has come back to the page
        LoadData()
        'Set the title for the step
        StepTitle = "Post-Live Evaluation Assessment"
    End Sub

    Public Overloads Overrides Sub LoadData()
        ' Each key and the final 1 must match the SaveData call for the same box, including the
        ' double underscore in the goals key, or that answer would not come back.
        devMemoStrength.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_post_live_plan_strength", 1)
        devMemoWeakness.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_post_live_plan_weakness", 1)
        devMemoGoal.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_post_live_plan__goals", 1)
        devMemoNextStep.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_post_live_plan_next_steps", 1)

    End Sub

    Public Overloads Overrides Sub SaveData()
        ' Writes the four boxes in the same order and with the same keys that LoadData reads.
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_post_live_plan_strength", CStr(devMemoStrength.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_post_live_plan_weakness", CStr(devMemoWeakness.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_post_live_plan__goals", CStr(devMemoGoal.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_post_live_plan_next_steps", CStr(devMemoNextStep.EditValue), 1)
    End Sub

    Public Overrides Function ValidateData() As Boolean

        ' Returns True even when every box is empty, so this step never blocks the wizard.
        Return True

    End Function
End Class
