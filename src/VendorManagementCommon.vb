''' <summary>
''' Holds the constant keys that name each Vendor Management page's stored text and entries, plus a
''' helper that turns the stored open-issue count into a number. Every member is Const or Shared, so
''' callers reach them through the class name without making an instance.
''' </summary>
Public Class VendorManagementCommon
    'Page Lookup Values
    Public Const ToolTitle As String = "Vendor Management"
    '--Introduction Page
    Public Const lookup_introduction_heading As String = "vendor_management_intro_heading"
    ''' <summary>
    ''' Each page has a heading key and a page key, and a page's body text is found by its page key;
    ''' the project plan step reads its text with the same string.
    ''' </summary>
    Public Const lookup_introduction_page As String = "vendor_management_intro_page"
    '--Project Plan Page
    Public Const lookup_project_plan_heading As String = "vendor_management_project_plan_heading"
    ''' <summary>
    ''' The project plan step reads its text through a literal string equal to this value rather
    ''' than through this constant, so both must change together or the step will look up a
    ''' different entry.
    ''' </summary>
    Public Const lookup_project_plan_page As String = "vendor_management_project_plan_page"
    Public Const lookup_project_plan_inst1 As String = "vendor_management_project_plan_inst1"
    ''' <summary>
    ''' From here the keys come in start and finish pairs, one pair for each phase of the plan;
    ''' every key string is distinct, so each value is stored and read on its own.
    ''' </summary>
    Public Const lookup_project_plan_implementation_start As String = "vendor_management_project_plan_implementation_start"
    Public Const lookup_project_plan_implementation_finish As String = "vendor_management_project_plan_implementation_finish"
    Public Const lookup_project_plan_install_start As String = "vendor_management_project_plan_install_start"
    Public Const lookup_project_plan_install_finish As String = "vendor_management_project_plan_install_finish"
    Public Const lookup_project_plan_customize_start As String = "vendor_management_project_plan_customize_start"
    Public Const lookup_project_plan_customize_finish As String = "vendor_management_project_plan_customize_finish"
    Public Const lookup_project_plan_migrate_start As String = "vendor_management_project_plan_migrate_start"
    Public Const lookup_project_plan_migrate_finish As String = "vendor_management_project_plan_migrate_finish"
    Public Const lookup_project_plan_test_systems_start As String = "vendor_management_project_plan_test_systems_start"
    Public Const lookup_project_plan_test_systems_finish As String = "vendor_management_project_plan_test_systems_finish"
    Public Const lookup_project_plan_test_workflows_start As String = "vendor_management_project_plan_test_workflows_start"
    Public Const lookup_project_plan_test_workflows_finish As String = "vendor_management_project_plan_test_workflows_finish"
    Public Const lookup_project_plan_schedule_start As String = "vendor_management_project_plan_schedule_start"
    Public Const lookup_project_plan_schedule_finish As String = "vendor_management_project_plan_schedule_finish"
    Public Const lookup_project_plan_train_start As String = "vendor_management_project_plan_train_start"
    Public Const lookup_project_plan_train_finish As String = "vendor_management_project_plan_train_finish"
    Public Const lookup_project_plan_go_live_start As String = "vendor_management_project_plan_go_live_start"
    Public Const lookup_project_plan_go_live_finish As String = "vendor_management_project_plan_go_live_finish"
    Public Const lookup_project_plan_post_golive_start As String = "vendor_management_project_plan_post_golive_start"
    Public Const lookup_project_plan_post_golive_finish As String = "vendor_management_project_plan_post_golive_finish"
    Public Const lookup_project_plan_outcomes_start As String = "vendor_management_project_plan_outcomes_start"
    Public Const lookup_project_plan_outcomes_finish As String = "vendor_management_project_plan_outcomes_finish"
    Public Const lookup_project_plan_golive_ehr_start As String = "vendor_management_project_plan_golive_ehr_start"
    Public Const lookup_project_plan_golive_ehr_finish As String = "vendor_management_project_plan_golive_ehr_finish"
    Public Const lookup_project_plan_inform_start As String = "vendor_management_project_plan_inform_start"
    Public Const lookup_project_plan_inform_finish As String = "vendor_management_project_plan_inform_finish"
    Public Const lookup_project_plan_achieve_start As String = "vendor_management_project_plan_achieve_start"
    Public Const lookup_project_plan_achieve_finish As String = "vendor_management_project_plan_achieve_finish"
    '--Best Practices Page
    Public Const lookup_best_practices_heading As String = "vendor_management_best_practices_heading"
    Public Const lookup_best_practices_page As String = "vendor_management_best_practices_page"
    Public Const lookup_best_practices_intro As String = "vendor_management_best_practices_intro"
    Public Const lookup_best_practices_inst1 As String = "vendor_management_best_practices_inst1"
    Public Const lookup_best_practices_roles_res_intro As String = "vendor_management_best_practices_roles_res_intro"

    '--Chart In Advance Page
    Public Const lookup_chart_heading As String = "vendor_management_chart_heading"
    Public Const lookup_chart_page As String = "vendor_management_chart_page"
    Public Const lookup_chart_intro As String = "vendor_management_chart_intro"
    Public Const lookup_chart_inst1 As String = "vendor_management_chart_inst1"
    Public Const lookup_chart_inst2 As String = "vendor_management_chart_inst2"
    Public Const lookup_chart_scanning_intro As String = "vendor_management_chart_scanning_intro"
    '--System Testing Page
    Public Const lookup_system_testing_heading As String = "vendor_management_system_testing_heading"
    Public Const lookup_system_testing_page As String = "vendor_management_system_testing_page"
    Public Const lookup_system_testing_inst1 As String = "vendor_management_system_testing_inst1"
    '--Training Plan Page
    Public Const lookup_training_plan_heading As String = "vendor_management_training_plan_heading"
    Public Const lookup_training_plan_page As String = "vendor_management_training_plan_page"
    Public Const lookup_training_plan_inst1 As String = "vendor_management_training_plan_inst1"
    '--Tracking and Communications Page
    Public Const lookup_tracking_communications_heading As String = "vendor_management_tracking_communications_heading"
    Public Const lookup_tracking_communications_page As String = "vendor_management_tracking_communications_page"
    Public Const lookup_tracking_communications_intro As String = "vendor_management_tracking_communications_intro"
    Public Const lookup_tracking_communications_inst1 As String = "vendor_management_tracking_communications_inst1"
    Public Const lookup_tracking_communications_critical_inst1 As String = "vendor_management_tracking_communications_critical_inst1"
    Public Const lookup_tracking_communications_critical_intro As String = "vendor_management_tracking_communications_critical_intro"
    '--Post Live Plan Page
    Public Const lookup_post_live_plan_heading As String = "vendor_management_post_live_plan_heading"
    Public Const lookup_post_live_plan_page As String = "vendor_management_post_live_plan_page"
    Public Const lookup_post_live_plan_inst1 As String = "vendor_management_post_live_plan_inst1"
    Public Const lookup_post_live_plan_facilitydate As String = "vendor_management_post_live_plan_facility_date"
    Public Const lookup_post_live_plan_facilityname As String = "vendor_management_post_live_plan_facility_name"
    ''' <summary>
    ''' The constant name and its key text differ in word order, and only the key text is looked up.
    ''' </summary>
    Public Const lookup_post_live_plan_DateEHR As String = "vendor_management_post_live_plan_EHR_Date"
    Public Const lookup_post_live_plan_TeamNames As String = "vendor_management_post_live_plan_team_names"
    Public Const lookup_post_live_plan_PreGoals As String = "vendor_management_post_live_plan_pregoals"
    Public Const lookup_post_live_plan_postgoals As String = "vendor_management_post_live_plan_postgoals"
    Public Const lookup_post_live_plan_strength As String = "vendor_management_post_live_plan_strength"
    Public Const lookup_post_live_plan_weakness As String = "vendor_management_post_live_plan_weakness"
    ''' <summary>
    ''' The key text has a doubled underscore, and lookups match the string exactly, so it must be
    ''' kept as written for existing entries to be found.
    ''' </summary>
    Public Const lookup_post_live_plan_goals As String = "vendor_management_post_live_plan__goals"
    Public Const lookup_post_live_plan_NextSteps As String = "vendor_management_post_live_plan_next_steps"
    Public Const lookup_post_live_plan_mutype As String = "vendor_management_post_live_plan_mu_type"
    '--Tool Complete Page
    Public Const lookup_vendor_management_complete As String = "vendor_management_toolcomplete_page"
    ''' <summary>
    ''' GetOpenIssuesCount reads this key through GetResponse, while the project plan step reads
    ''' page text with GetLookupValue; the stored value must be text that CInt can convert.
    ''' </summary>
    Public Const lookup_open_issue_count As String = "vendor_management_open_issue_count"
    ''' <summary>
    ''' Holds only a file name with no folder, so whatever opens the spreadsheet must supply the
    ''' directory.
    ''' </summary>
    Public Const DefectTrackingSpreadsheetDocumentName = "CriticalIssuesTrackingLog.xlsx"

    ''' <summary>
    ''' Reads the saved open-issue count for this tool and converts it to Integer. A stored "3"
    ''' gives 3, an empty response gives 0, and "2.5" gives 2 because CInt rounds halves to the
    ''' nearest even number. Text that is not numeric, or a number past Integer range such as
    ''' "3000000000", makes CInt throw, so the caller gets an exception rather than 0.
    ''' </summary>
    Public Shared Function GetOpenIssuesCount(ByVal db As DB) As Integer
        ' The VendorManagement tool and the key from lookup_open_issue_count select the entry;
        ' iss_count takes whatever type GetResponse returns, and the comparison below treats it as
        ' a string.
        Dim iss_count = db.GetResponse(Common.Tools.VendorManagement, lookup_open_issue_count, 1)

        ' The Else branch is empty, so on an empty response nothing is assigned and the function
        ' returns the default of its return variable, which for Integer is 0.
        If Not iss_count = "" Then
            ' Assigning to the function name sets the return value without leaving the function;
            ' control still falls through End If to End Function.
            GetOpenIssuesCount = CInt(iss_count)
        Else
        End If
    End Function
End Class
