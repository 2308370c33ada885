Imports DevExpress.XtraEditors

''' <summary>
''' A wizard step that binds fourteen start/finish DateEdit pairs to the tool's response store.
''' LoadData fills every editor, SaveData writes every editor back as text, and each editor's change
''' handler refreshes the duration label that belongs to its pair. Load and save must use the same
''' key for each editor, so adding a phase means adding a key in both lists and a pair of handlers
''' below.
''' </summary>
Public Class VendorManagementBestPractices3

    ''' <summary>
    ''' The base constructor must run first because it receives the ToolControl whose
    ''' ToolInstance.DB the load and save methods use. InitializeComponent comes after it, and every
    ''' editor and label field is Nothing until then.
    ''' </summary>
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The handler name refers to another step, but the Handles clause is what wires it, so it runs
    ''' on this control's Load event. Stored dates are in place before the step title is set.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadData()
        ' The title is the same text as the heading label in the layout.
        StepTitle = "Stand-alone Implementation Timeline"
    End Sub

    ''' <summary>
    ''' Each read passes the VendorManagement tool, a key made from the project-plan prefix plus a
    ''' phase and _start or _finish, and the trailing 1 that SaveData also passes. The result goes
    ''' straight into EditValue with no conversion or null check. Each assignment that changes the
    ''' value raises that editor's EditValueChanged handler, so the duration labels are recomputed
    ''' as a side effect of loading.
    ''' </summary>
    Public Overrides Sub LoadData()

        ' Each start editor is filled before its finish editor. When the start handler fires, the
        ' finish editor still holds its previous value, which is Nothing on a first load. When the
        ' finish assignment fires right after, DisplayDateDuration sees both loaded dates, so the
        ' pair's label ends up reflecting the stored values.
        devImplementationStart.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_implementation_start", 1)
        devImplementationFinish.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_implementation_finish", 1)
        devInstallStart.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_install_start", 1)
        devInstallFinish.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_install_finish", 1)
        devCustomizeStart.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_customize_start", 1)
        devCustomizeFinish.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_customize_finish", 1)
        devMigrateStart.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_migrate_start", 1)
        devMigrateFinish.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_migrate_finish", 1)

        ' The key spellings are not uniform: go_live, post_golive and golive_ehr are separate
        ' keys. Each one must match its partner in SaveData character for character, or a saved
        ' date will not come back.
        devTestSystemsStart.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_test_systems_start", 1)
        devTestSystemsFinish.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_test_systems_finish", 1)
        devTestWorkflowsStart.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_test_workflows_start", 1)
        devTestWorkflowsFinish.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_test_workflows_finish", 1)
        devScheduleStart.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_schedule_start", 1)
        devScheduleFinish.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_schedule_finish", 1)
        devTrainStart.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_train_start", 1)
        devTrainFinish.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_train_finish", 1)
        devGoLiveStart.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_go_live_start", 1)
        devGoLiveFinish.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_go_live_finish", 1)
        devPostGoLiveStart.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_post_golive_start", 1)
        devPostGoLiveFinish.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_post_golive_finish", 1)
        devOutcomesStart.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_outcomes_start", 1)
        devOutcomesFinish.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_outcomes_finish", 1)
        devGoLiveEHRStart.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_golive_ehr_start", 1)
        devGoLiveEHRFinish.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_golive_ehr_finish", 1)
        devInformStart.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_inform_start", 1)
        devInformFinish.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_inform_finish", 1)
        ' The Achieve pair is the last row of the layout. Its label and editors sit on the same
        ' row as the "Achieve improvement objective/goals" caption.
        devAchieveStart.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_achieve_start", 1)
        devAchieveFinish.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_achieve_finish", 1)

    End Sub

    ''' <summary>
    ''' Writes all 28 editor values under the same keys, tool and trailing 1 that LoadData reads. It
    ''' converts each value with CStr, so the stored text is whatever VB's conversion produces for
    ''' the editor's current value. That text later goes back into EditValue unchanged, so a change
    ''' to either the conversion here or the assignment in LoadData needs a matching change in the
    ''' other.
    ''' </summary>
    Public Overrides Sub SaveData()


        ' Every editor is saved, whether or not the user touched it. An editor left empty is saved
        ' as the conversion of Nothing rather than being skipped.
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_implementation_start", CStr(devImplementationStart.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_implementation_finish", CStr(devImplementationFinish.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_install_start", CStr(devInstallStart.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_install_finish", CStr(devInstallFinish.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_customize_start", CStr(devCustomizeStart.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_customize_finish", CStr(devCustomizeFinish.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_migrate_start", CStr(devMigrateStart.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_migrate_finish", CStr(devMigrateFinish.EditValue), 1)
        ' The order of these calls does not matter to the store, since each key is written on its
        ' own. It follows the order of LoadData only to make the two lists easy to compare.
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_test_systems_start", CStr(devTestSystemsStart.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_test_systems_finish", CStr(devTestSystemsFinish.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_test_workflows_start", CStr(devTestWorkflowsStart.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_test_workflows_finish", CStr(devTestWorkflowsFinish.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_schedule_start", CStr(devScheduleStart.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_schedule_finish", CStr(devScheduleFinish.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_train_start", CStr(devTrainStart.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_train_finish", CStr(devTrainFinish.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_go_live_start", CStr(devGoLiveStart.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_go_live_finish", CStr(devGoLiveFinish.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_post_golive_start", CStr(devPostGoLiveStart.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_post_golive_finish", CStr(devPostGoLiveFinish.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_outcomes_start", CStr(devOutcomesStart.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_outcomes_finish", CStr(devOutcomesFinish.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_golive_ehr_start", CStr(devGoLiveEHRStart.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_golive_ehr_finish", CStr(devGoLiveEHRFinish.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_inform_start", CStr(devInformStart.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_inform_finish", CStr(devInformFinish.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_achieve_start", CStr(devAchieveStart.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorManagement, "vendor_management_project_plan_achieve_finish", CStr(devAchieveFinish.EditValue), 1)

    End Sub

    ''' <summary>
    ''' No rule is checked on this step. A missing date, or a finish earlier than its start, does
    ''' not stop the wizard from moving on.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        Return True
    End Function

    ''' <summary>
    ''' Both handlers of a pair make the same call with the start editor, finish editor, label and
    ''' an empty string. Editing either date therefore recomputes from the current contents of both
    ''' editors. In the layout each label starts hidden with placeholder text, and this call is the
    ''' only code here that touches it.
    ''' </summary>
    Private Sub devImplementationStart_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devImplementationStart.EditValueChanged
        Common.DisplayDateDuration(devImplementationStart, devImplementationFinish, lblImplementationDuration, "")
    End Sub

    ''' <summary>
    ''' The finish handler is needed as well as the start handler: with only one of them, changing
    ''' the other date would leave a stale duration on screen.
    ''' </summary>
    Private Sub devImplementationFinish_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devImplementationFinish.EditValueChanged
        Common.DisplayDateDuration(devImplementationStart, devImplementationFinish, lblImplementationDuration, "")
    End Sub

    ''' <summary>
    ''' The install row pairs devInstallStart and devInstallFinish with lblInstallDuration.
    ''' </summary>
    Private Sub devInstallStart_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devInstallStart.EditValueChanged
        Common.DisplayDateDuration(devInstallStart, devInstallFinish, lblInstallDuration, "")
    End Sub

    Private Sub devInstallFinish_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devInstallFinish.EditValueChanged
        Common.DisplayDateDuration(devInstallStart, devInstallFinish, lblInstallDuration, "")
    End Sub

    ''' <summary>
    ''' The label field is spelled Customise while the editors are spelled Customize. The Handles
    ''' clauses and arguments use the names exactly as declared.
    ''' </summary>
    Private Sub devCustomizeStart_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devCustomizeStart.EditValueChanged
        Common.DisplayDateDuration(devCustomizeStart, devCustomizeFinish, lblCustomiseDuration, "")
    End Sub

    Private Sub devCustomizeFinish_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devCustomizeFinish.EditValueChanged
        Common.DisplayDateDuration(devCustomizeStart, devCustomizeFinish, lblCustomiseDuration, "")
    End Sub

    ''' <summary>
    ''' Migration dates feed lblMigrateDuration, which is declared with a lowercase prefix, unlike
    ''' the Lbl-prefixed labels further down.
    ''' </summary>
    Private Sub devMigrateStart_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devMigrateStart.EditValueChanged
        Common.DisplayDateDuration(devMigrateStart, devMigrateFinish, lblMigrateDuration, "")
    End Sub

    Private Sub devMigrateFinish_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devMigrateFinish.EditValueChanged
        Common.DisplayDateDuration(devMigrateStart, devMigrateFinish, lblMigrateDuration, "")
    End Sub

    ''' <summary>
    ''' From here on the duration labels use the Lbl prefix. The pairing pattern is the same: start
    ''' editor, finish editor, then that row's label.
    ''' </summary>
    Private Sub devTestSystemsStart_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devTestSystemsStart.EditValueChanged
        Common.DisplayDateDuration(devTestSystemsStart, devTestSystemsFinish, LblTestSystemsDuration, "")
    End Sub

    Private Sub devTestSystemsFinish_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devTestSystemsFinish.EditValueChanged
        Common.DisplayDateDuration(devTestSystemsStart, devTestSystemsFinish, LblTestSystemsDuration, "")
    End Sub

    Private Sub devTestWorkflowsStart_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devTestWorkflowsStart.EditValueChanged
        Common.DisplayDateDuration(devTestWorkflowsStart, devTestWorkflowsFinish, LblTestWorkflowsDuration, "")
    End Sub

    Private Sub devTestWorkflowsFinish_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devTestWorkflowsFinish.EditValueChanged
        Common.DisplayDateDuration(devTestWorkflowsStart, devTestWorkflowsFinish, LblTestWorkflowsDuration, "")
    End Sub

    ''' <summary>
    ''' Schedule rows use LblScheduleDuration. Both dates are read fresh on every call, so the order
    ''' in which the user fills them is irrelevant.
    ''' </summary>
    Private Sub devScheduleStart_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devScheduleStart.EditValueChanged
        Common.DisplayDateDuration(devScheduleStart, devScheduleFinish, LblScheduleDuration, "")
    End Sub

    Private Sub devScheduleFinish_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devScheduleFinish.EditValueChanged
        Common.DisplayDateDuration(devScheduleStart, devScheduleFinish, LblScheduleDuration, "")
    End Sub


    ''' <summary>
    ''' The Train pair sits at the row captioned "Train Clinicians, Staff, Trainers, and Super
    ''' Users".
    ''' </summary>
    Private Sub devTrainStart_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devTrainStart.EditValueChanged
        Common.DisplayDateDuration(devTrainStart, devTrainFinish, LblTrainDuration, "")
    End Sub

    Private Sub devTrainFinish_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devTrainFinish.EditValueChanged
        Common.DisplayDateDuration(devTrainStart, devTrainFinish, LblTrainDuration, "")
    End Sub

    ''' <summary>
    ''' GoLive here is the "Mock Go-Live" row. The later GoLiveEHR pair is a separate row with its
    ''' own keys and label.
    ''' </summary>
    Private Sub devGoLiveStart_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devGoLiveStart.EditValueChanged
        Common.DisplayDateDuration(devGoLiveStart, devGoLiveFinish, LblGoLiveDuration, "")
    End Sub

    Private Sub devGoLiveFinish_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devGoLiveFinish.EditValueChanged
        Common.DisplayDateDuration(devGoLiveStart, devGoLiveFinish, LblGoLiveDuration, "")
    End Sub

    ''' <summary>
    ''' Post go-live review dates use the post_golive keys in LoadData and SaveData, which differ
    ''' from the go_live spelling of the previous pair.
    ''' </summary>
    Private Sub devPostGoLiveStart_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devPostGoLiveStart.EditValueChanged
        Common.DisplayDateDuration(devPostGoLiveStart, devPostGoLiveFinish, LblPostGoLiveDuration, "")
    End Sub

    Private Sub devPostGoLiveFinish_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devPostGoLiveFinish.EditValueChanged
        Common.DisplayDateDuration(devPostGoLiveStart, devPostGoLiveFinish, LblPostGoLiveDuration, "")
    End Sub

    ''' <summary>
    ''' The Outcomes pair sits beside the bold "Outcomes of Implementation Phase" heading. It is
    ''' still a normal date pair with its own duration label.
    ''' </summary>
    Private Sub devOutcomesStart_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devOutcomesStart.EditValueChanged
        Common.DisplayDateDuration(devOutcomesStart, devOutcomesFinish, LblOutcomesDuration, "")
    End Sub

    Private Sub devOutcomesFinish_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devOutcomesFinish.EditValueChanged
        Common.DisplayDateDuration(devOutcomesStart, devOutcomesFinish, LblOutcomesDuration, "")
    End Sub

    ''' <summary>
    ''' The GoLiveEHR pair sits at the "Conduct Go-Live/EHR implementation" row and is stored under
    ''' the golive_ehr keys.
    ''' </summary>
    Private Sub devGoLiveEHRStart_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devGoLiveEHRStart.EditValueChanged
        Common.DisplayDateDuration(devGoLiveEHRStart, devGoLiveEHRFinish, LblGoLiveEHRDuration, "")
    End Sub

    Private Sub devGoLiveEHRFinish_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devGoLiveEHRFinish.EditValueChanged
        Common.DisplayDateDuration(devGoLiveEHRStart, devGoLiveEHRFinish, LblGoLiveEHRDuration, "")
    End Sub

    ''' <summary>
    ''' The Inform pair sits at the row about informing patients of the new EHR.
    ''' </summary>
    Private Sub devInformStart_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devInformStart.EditValueChanged
        Common.DisplayDateDuration(devInformStart, devInformFinish, LblInformDuration, "")
    End Sub

    Private Sub devInformFinish_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devInformFinish.EditValueChanged
        Common.DisplayDateDuration(devInformStart, devInformFinish, LblInformDuration, "")
    End Sub

    ''' <summary>
    ''' The Achieve pair follows the same pattern as the rows above it, with LblAchieveDuration as
    ''' its target.
    ''' </summary>
    Private Sub devAchieveStart_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devAchieveStart.EditValueChanged
        Common.DisplayDateDuration(devAchieveStart, devAchieveFinish, LblAchieveDuration, "")
    End Sub

    ''' <summary>
    ''' This handler completes the Achieve pair. It also runs during LoadData, because
    ''' devAchieveFinish is the last editor assigned there, so it is the final label refresh of a
    ''' load.
    ''' </summary>
    Private Sub devAchieveFinish_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devAchieveFinish.EditValueChanged
        Common.DisplayDateDuration(devAchieveStart, devAchieveFinish, LblAchieveDuration, "")
    End Sub
End Class
