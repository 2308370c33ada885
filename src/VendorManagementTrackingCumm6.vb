''' <summary>
''' Step control that ties each editor to a response key under the VendorManagement tool; LoadData
''' and SaveData must use the same key for a field, or its saved value will not come back.
''' </summary>
Public Class VendorManagementTrackingCumm6

    ''' <summary>
    ''' The tool instance goes to the base class before the designer builds the controls, so
    ''' ToolInstance is ready when Load calls LoadData.
    ''' </summary>
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Loads the saved values first, then sets the step title.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadData()
        StepTitle = "EHR Goals Review"
    End Sub

    Public Overrides Sub LoadData()
        ' The instruction text is a lookup value applied as RTF, so it is only read here and never
        ' saved.
        RichEditControl1.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.VendorManagement, "vendor_management_post_live_plan_inst1")
        ' Each response is read with index 1, the same index SaveData writes, so each field maps
        ' to one stored answer.
        devDateFacility.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_post_live_plan_facility_date", 1)
        devNameFacility.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_post_live_plan_facility_name", 1)
        devDateEHRVendor.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_post_live_plan_EHR_Date", 1)
        devMemoTeamNames.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_post_live_plan_team_names", 1)
        devMemoPreGoals.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_post_live_plan_pregoals", 1)
        devMemoPostGoals.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_post_live_plan_postgoals", 1)
    End Sub

    Public Overrides Sub SaveData()
        ' Every value, dates included, is stored as a string through CStr, and the date editors
        ' receive that string back in LoadData.
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_post_live_plan_facility_date", CStr(devDateFacility.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_post_live_plan_facility_name", CStr(devNameFacility.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_post_live_plan_EHR_Date", CStr(devDateEHRVendor.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_post_live_plan_team_names", CStr(devMemoTeamNames.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_post_live_plan_pregoals", CStr(devMemoPreGoals.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_post_live_plan_postgoals", CStr(devMemoPostGoals.EditValue), 1)
    End Sub

    ''' <summary>
    ''' Always returns True, so no field has to be filled in before leaving the step.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    Private Sub ScrollableControl_Click(sender As Object, e As EventArgs) Handles ScrollableControl.Click

    End Sub
End Class
