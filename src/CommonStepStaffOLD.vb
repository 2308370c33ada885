Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports RendaVia.DB
''' <summary>
''' Shows ten staff roles, each with a whole-number head count in a spin editor and a decimal FTE in
''' a masked text editor, and keeps these twenty values as shared responses that are not tied to one
''' tool. On load the step sets its title, reads the instruction text, then fills the counts before
''' the FTEs. Each count change copies the count into that role's FTE and recomputes the employee
''' total. Each FTE change is first checked against its role's count and then feeds the FTE total.
''' The FTE limit is enforced only here, as values change, not in ValidateData.
''' </summary>
Public Class CommonStepStaffOLD
    Inherits RendaVia.ToolStepControl

    ''' <summary>
    ''' The base constructor takes the owning tool, which supplies ToolInstance for the name, DB and
    ''' lookup calls below; it runs before InitializeComponent builds the controls.
    ''' </summary>
    Sub New(ByVal toolInstance As ToolControl)
        ' This call is required by the designer.
        MyBase.New(toolInstance)
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Instructions are loaded before data, so the label text is set before the counts and FTEs
    ''' start firing change events.
    ''' </summary>
    Private Sub PracticeProfileStepStaff_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' Only a tool with this exact name gets a title here; any other tool keeps whatever
        ' StepTitle already holds.
        Select Case ToolInstance.Name
            Case "ContinuousImprovementTool"
                StepTitle = "Staffing Mix"
                Exit Select
        End Select
        ' LoadData must run after InitializeComponent, because it writes into the editors that the
        ' designer code creates.
        LoadInstructions()
        LoadData()
    End Sub
    ''' <summary>
    ''' Public, so the instruction text can be read again without reloading any answers.
    ''' </summary>
    Public Sub LoadInstructions()
        'Load Instructions
        lblInstruction.Text = ToolInstance.DB.GetLookupValue(Common.Tools.SharedNotToolSpecific, "staff_page_instruction")
    End Sub
    ''' <summary>
    ''' The counts are assigned before the FTEs on purpose. Setting a count fires its sync handler,
    ''' which copies the count into the FTE box. The FTE lines that follow then replace that copy
    ''' with the saved FTE. Because the count is already in place, the FTE check compares the saved
    ''' FTE with the right limit. Reversing the two blocks would check each saved FTE against the
    ''' designer default of 0 and reject it.
    ''' </summary>
    Public Overrides Sub LoadData()
        'Load data from DB
        devSpinPractitionerEmployees.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "staff_practitioner_num_employees", 1)
        ' Each key must match its key in SaveData character for character. The front desk and
        ' practice manager count keys break the staff_ prefix pattern, so copy them exactly.
        devSpinNursePractitioner.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "staff_nurse_practitioner_num_employees", 1)
        devSpinNurseEmployees.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "staff_nurse_num_employees", 1)
        devSpinMedicalAssistantEmployees.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "staff_medicalassistant_num_employees", 1)
        devSpinCareCoordinatorEmployees.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "staff_carecoordinator_num_employees", 1)
        devSpinOfficeStaffEmployees.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "staff_officestaff_num_employees", 1)
        devSpinBillingStaffEmployees.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "staff_billingstaff_num_employees", 1)
        SpinEditPhysicianAssistant.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "staff_physician_assistant_num_employees", 1)
        devSpinEditFrontdeskstaff.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "front_desk_staff_num_employees", 1)
        devSpinEditPracticeManager.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "practice_manager_staff_num_employees", 1)

        ' Each assignment goes through that editor's EditValueChanging check. A saved FTE larger
        ' than the count just loaded is therefore rejected with a message box, and the editor
        ' keeps the copied count.
        devTextPractitionerFTE.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "staff_practitioner_fte", 1)
        devTextNursePractitionerFTE.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "staff_nurse_practitioner_fte", 1)
        devTextNurseFTE.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "staff_nurse_fte", 1)
        devTextMedicalAssistantFTE.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "staff_medicalassistant_fte", 1)
        devTextCareCoordinatorFTE.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "staff_carecoordinator_fte", 1)
        devTextOfficeStaffFTE.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "staff_officestaff_fte", 1)
        devTextBillingStaffFTE.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "staff_billingstaff_fte", 1)
        devTextPhysicianAssistantFTE.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "staff_physician_assistant_fte", 1)
        devTextfrontdeskstaffFTE.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "staff_frontdeskstaff_fte", 1)
        devTextPracticeManagerFTE.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "staff_practicemanagerstaff_fte", 1)
    End Sub

    ''' <summary>
    ''' Saves every raw EditValue as it stands, with no check here. It writes all ten counts and
    ''' then all ten FTEs, using the same keys and final argument as LoadData.
    ''' </summary>
    Public Overrides Sub SaveData()
        'Save data to database
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "staff_practitioner_num_employees", devSpinPractitionerEmployees.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "staff_nurse_practitioner_num_employees", devSpinNursePractitioner.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "staff_nurse_num_employees", devSpinNurseEmployees.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "staff_medicalassistant_num_employees", devSpinMedicalAssistantEmployees.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "staff_carecoordinator_num_employees", devSpinCareCoordinatorEmployees.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "staff_officestaff_num_employees", devSpinOfficeStaffEmployees.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "staff_billingstaff_num_employees", devSpinBillingStaffEmployees.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "staff_physician_assistant_num_employees", SpinEditPhysicianAssistant.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "front_desk_staff_num_employees", devSpinEditFrontdeskstaff.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "practice_manager_staff_num_employees", devSpinEditPracticeManager.EditValue, 1)
        ' The FTE values are written after the counts, mirroring the load order. An FTE that was
        ' left empty is passed through unchanged.
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "staff_practitioner_fte", devTextPractitionerFTE.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "staff_nurse_practitioner_fte", devTextNursePractitionerFTE.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "staff_nurse_fte", devTextNurseFTE.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "staff_medicalassistant_fte", devTextMedicalAssistantFTE.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "staff_carecoordinator_fte", devTextCareCoordinatorFTE.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "staff_officestaff_fte", devTextOfficeStaffFTE.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "staff_billingstaff_fte", devTextBillingStaffFTE.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "staff_physician_assistant_fte", devTextPhysicianAssistantFTE.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "staff_frontdeskstaff_fte", devTextfrontdeskstaffFTE.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "staff_practicemanagerstaff_fte", devTextPracticeManagerFTE.EditValue, 1)
    End Sub

    ''' <summary>
    ''' Always reports the step as valid. The only rule this step keeps, FTE not above head count,
    ''' is enforced per editor in the EditValueChanging handlers below.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        ValidateData = True
    End Function
#Region "spin edit"

    ''' <summary>
    ''' One handler serves all ten count editors, so any count change rebuilds the whole total
    ''' instead of adjusting it by a difference.
    ''' </summary>
    Private Sub SpinEdit_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devSpinOfficeStaffEmployees.EditValueChanged, devSpinNurseEmployees.EditValueChanged, devSpinNursePractitioner.EditValueChanged, devSpinMedicalAssistantEmployees.EditValueChanged, devSpinCareCoordinatorEmployees.EditValueChanged, devSpinBillingStaffEmployees.EditValueChanged, devSpinPractitionerEmployees.EditValueChanged, SpinEditPhysicianAssistant.EditValueChanged, devSpinEditFrontdeskstaff.EditValueChanged, devSpinEditPracticeManager.EditValueChanged
        ' The EditValue objects are added with late binding and the result is converted to text.
        ' With 3 physicians, 2 nurses and all other roles at 0, the label shows 5. A new role's
        ' spin editor must be added both to this sum and to the Handles list above.
        lblEmployeeTotal.Text = devSpinPractitionerEmployees.EditValue + devSpinNurseEmployees.EditValue + devSpinMedicalAssistantEmployees.EditValue + devSpinNursePractitioner.EditValue + devSpinCareCoordinatorEmployees.EditValue + devSpinOfficeStaffEmployees.EditValue + devSpinBillingStaffEmployees.EditValue + SpinEditPhysicianAssistant.EditValue + devSpinEditFrontdeskstaff.EditValue + devSpinEditPracticeManager.EditValue
    End Sub
#End Region

#Region "Text edit"

    ''' <summary>
    ''' One handler serves all ten FTE editors and re-sums every box on each change. It also runs
    ''' when a sync handler copies a count into an FTE box.
    ''' </summary>
    Private Sub TextEdit_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devTextPractitionerFTE.EditValueChanged, devTextNurseFTE.EditValueChanged, devTextPhysicianAssistantFTE.EditValueChanged, devTextNursePractitionerFTE.EditValueChanged, devTextMedicalAssistantFTE.EditValueChanged, devTextfrontdeskstaffFTE.EditValueChanged, devTextPracticeManagerFTE.EditValueChanged, devTextCareCoordinatorFTE.EditValueChanged, devTextOfficeStaffFTE.EditValueChanged, devTextBillingStaffFTE.EditValueChanged
        ' The sum is a Single that starts at 0, matching the Single used by the per-role FTE
        ' checks.
        Dim sum As Single
        ' An editor whose value gives an empty string from CNullToStr, such as a box the user
        ' cleared, counts as 0 so the sum can still be formed. IIf evaluates both branches every
        ' time.
        sum += IIf(CNullToStr(devTextPractitionerFTE.EditValue) = "", 0, devTextPractitionerFTE.EditValue)
        sum += IIf(CNullToStr(devTextNurseFTE.EditValue) = "", 0, devTextNurseFTE.EditValue)
        sum += IIf(CNullToStr(devTextNursePractitionerFTE.EditValue) = "", 0, devTextNursePractitionerFTE.EditValue)
        sum += IIf(CNullToStr(devTextMedicalAssistantFTE.EditValue) = "", 0, devTextMedicalAssistantFTE.EditValue)
        sum += IIf(CNullToStr(devTextCareCoordinatorFTE.EditValue) = "", 0, devTextCareCoordinatorFTE.EditValue)
        sum += IIf(CNullToStr(devTextOfficeStaffFTE.EditValue) = "", 0, devTextOfficeStaffFTE.EditValue)
        sum += IIf(CNullToStr(devTextBillingStaffFTE.EditValue) = "", 0, devTextBillingStaffFTE.EditValue)
        sum += IIf(CNullToStr(devTextPhysicianAssistantFTE.EditValue) = "", 0, devTextPhysicianAssistantFTE.EditValue)
        sum += IIf(CNullToStr(devTextfrontdeskstaffFTE.EditValue) = "", 0, devTextfrontdeskstaffFTE.EditValue)
        sum += IIf(CNullToStr(devTextPracticeManagerFTE.EditValue) = "", 0, devTextPracticeManagerFTE.EditValue)

        ' For example, FTEs of 2.5 for physicians and 1.75 for nurses, with the rest at 0, give
        ' 4.25 in the label.
        lblFTETotal.Text = sum
    End Sub

#End Region
#Region "TextEdit and Spin Edit Control sync"

    ''' <summary>
    ''' Each handler in this region resets the role's FTE to its new head count whenever the count
    ''' changes. A user who sets count 4 and FTE 3.5, then raises the count to 5, will see the FTE
    ''' become 5. The copied value passes the FTE check, because it equals the count, and then
    ''' updates the FTE total.
    ''' </summary>
    Private Sub PractionersSpinEdit_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devSpinPractitionerEmployees.EditValueChanged
        devTextPractitionerFTE.EditValue = devSpinPractitionerEmployees.EditValue
    End Sub
    ''' <summary>
    ''' The nurse count is handled the same way: the nurse FTE is overwritten with the count on
    ''' every change, including during LoadData.
    ''' </summary>
    Private Sub NurseSpinEdit_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devSpinNurseEmployees.EditValueChanged
        devTextNurseFTE.EditValue = devSpinNurseEmployees.EditValue
    End Sub
    Private Sub NursePratitionerEdit_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devSpinNursePractitioner.EditValueChanged
        devTextNursePractitionerFTE.EditValue = devSpinNursePractitioner.EditValue
    End Sub

    ''' <summary>
    ''' This handler and SpinEdit_EditValueChanged both subscribe to the medical assistant count
    ''' event, so one change updates both the FTE box and the employee total.
    ''' </summary>
    Private Sub MedicalAssistantSpinEdit_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devSpinMedicalAssistantEmployees.EditValueChanged
        devTextMedicalAssistantFTE.EditValue = devSpinMedicalAssistantEmployees.EditValue
    End Sub
    Private Sub CareCoordinatorSpinEdit_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devSpinCareCoordinatorEmployees.EditValueChanged
        devTextCareCoordinatorFTE.EditValue = devSpinCareCoordinatorEmployees.EditValue
    End Sub

    Private Sub OfficeStaffSpinEdit_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devSpinOfficeStaffEmployees.EditValueChanged
        devTextOfficeStaffFTE.EditValue = devSpinOfficeStaffEmployees.EditValue
    End Sub

    Private Sub BillingStaffSpinEdit_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devSpinBillingStaffEmployees.EditValueChanged
        devTextBillingStaffFTE.EditValue = devSpinBillingStaffEmployees.EditValue
    End Sub
    ''' <summary>
    ''' The physician assistant spin editor breaks the naming pattern of the others. Keep this
    ''' handler, SpinEdit_EditValueChanged and the FTE check all pointing at
    ''' SpinEditPhysicianAssistant.
    ''' </summary>
    Private Sub PhysicianAssistantSpinEdit_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles SpinEditPhysicianAssistant.EditValueChanged
        devTextPhysicianAssistantFTE.EditValue = SpinEditPhysicianAssistant.EditValue
    End Sub
    ''' <summary>
    ''' The front desk handler follows the same pattern: on every count change, the count is copied
    ''' into devTextfrontdeskstaffFTE.
    ''' </summary>
    Private Sub devSpinEditFrontdeskstaff_EditValueChanged(sender As Object, e As System.EventArgs) Handles devSpinEditFrontdeskstaff.EditValueChanged
        devTextfrontdeskstaffFTE.EditValue = devSpinEditFrontdeskstaff.EditValue
    End Sub
    Private Sub devSpinEditpracticemanagerstaff_EditValueChanged(sender As Object, e As System.EventArgs) Handles devSpinEditPracticeManager.EditValueChanged
        devTextPracticeManagerFTE.EditValue = devSpinEditPracticeManager.EditValue
    End Sub
#End Region
#Region "FTE Text Edit Validations"
    ''' <summary>
    ''' Runs before the new physician FTE is accepted. Cancelling here leaves the editor on its
    ''' previous value. The designer mask allows up to four whole digits and two decimals, in at
    ''' most seven characters.
    ''' </summary>
    Private Sub devTextPractitionerFTE_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles devTextPractitionerFTE.EditValueChanging
        Dim newval As Single
        ' A value that is not numeric, such as an emptied box, is treated as 0. It is therefore
        ' always accepted, because no count can go below 0.
        If Not IsNumeric(e.NewValue) Then
            newval = 0
        Else
            newval = e.NewValue
        End If
        ' The check is inclusive: with 3 physicians, an FTE of 3 or 2.75 is accepted, while 3.5 is
        ' cancelled and triggers the message.
        If newval > devSpinPractitionerEmployees.EditValue Then
            ' Cancelling keeps the old value, so TextEdit_EditValueChanged never sees the rejected
            ' FTE and the total stays as it was.
            e.Cancel = True
            'don't set up the new value
            ShowMessage(Common.Tools.SharedNotToolSpecific, "FTE must be less than or equal to Employee count.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
    End Sub
    ''' <summary>
    ''' The nurse check works like the physician check, but against devSpinNurseEmployees. Each
    ''' role's check must compare with that role's own count editor.
    ''' </summary>
    Private Sub devTextNurseFTE_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles devTextNurseFTE.EditValueChanging
        Dim newval As Single
        If Not IsNumeric(e.NewValue) Then
            newval = 0
        Else
            newval = e.NewValue
        End If
        If newval > devSpinNurseEmployees.EditValue Then
            e.Cancel = True
            'don't set up the new value
            ShowMessage(Common.Tools.SharedNotToolSpecific, "FTE must be less than or equal to Employee count.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
    End Sub
    Private Sub devTextNursePractitionerFTE_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles devTextNursePractitionerFTE.EditValueChanging
        Dim newval As Single
        If Not IsNumeric(e.NewValue) Then
            newval = 0
        Else
            newval = e.NewValue
        End If
        If newval > devSpinNursePractitioner.EditValue Then
            e.Cancel = True
            'don't set up the new value
            ShowMessage(Common.Tools.SharedNotToolSpecific, "FTE must be less than or equal to Employee count.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
    End Sub
    Private Sub devTextMedicalAssistantFTE_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles devTextMedicalAssistantFTE.EditValueChanging
        Dim newval As Single
        If Not IsNumeric(e.NewValue) Then
            newval = 0
        Else
            newval = e.NewValue
        End If
        If newval > devSpinMedicalAssistantEmployees.EditValue Then
            e.Cancel = True
            'don't set up the new value
            ShowMessage(Common.Tools.SharedNotToolSpecific, "FTE must be less than or equal to Employee count.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
    End Sub
    Private Sub devTextCareCoordinatorFTE_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles devTextCareCoordinatorFTE.EditValueChanging
        Dim newval As Single
        If Not IsNumeric(e.NewValue) Then
            newval = 0
        Else
            newval = e.NewValue
        End If
        If newval > devSpinCareCoordinatorEmployees.EditValue Then
            e.Cancel = True
            'don't set up the new value
            ShowMessage(Common.Tools.SharedNotToolSpecific, "FTE must be less than or equal to Employee count.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
    End Sub
    Private Sub devTextOfficeStaffFTE_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles devTextOfficeStaffFTE.EditValueChanging
        Dim newval As Single
        If Not IsNumeric(e.NewValue) Then
            newval = 0
        Else
            newval = e.NewValue
        End If
        If newval > devSpinOfficeStaffEmployees.EditValue Then
            e.Cancel = True
            'don't set up the new value
            ShowMessage(Common.Tools.SharedNotToolSpecific, "FTE must be less than or equal to Employee count.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
    End Sub
    Private Sub devTextBillingStaffFTE_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles devTextBillingStaffFTE.EditValueChanging
        Dim newval As Single
        If Not IsNumeric(e.NewValue) Then
            newval = 0
        Else
            newval = e.NewValue
        End If
        If newval > devSpinBillingStaffEmployees.EditValue Then
            e.Cancel = True
            'don't set up the new value
            ShowMessage(Common.Tools.SharedNotToolSpecific, "FTE must be less than or equal to Employee count.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
    End Sub
    ''' <summary>
    ''' The Handles clause, not the method name, decides which editor this method checks. It is
    ''' bound to devTextPhysicianAssistantFTE and compares against SpinEditPhysicianAssistant.
    ''' </summary>
    Private Sub devTextPhysicalAssistantFTE_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles devTextPhysicianAssistantFTE.EditValueChanging
        Dim newval As Single
        If Not IsNumeric(e.NewValue) Then
            newval = 0
        Else
            newval = e.NewValue
        End If
        If newval > SpinEditPhysicianAssistant.EditValue Then
            e.Cancel = True
            'don't set up the new value
            ShowMessage(Common.Tools.SharedNotToolSpecific, "FTE must be less than or equal to Employee count.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
    End Sub
    ''' <summary>
    ''' Despite the Changed in its name, this method handles EditValueChanging, so setting e.Cancel
    ''' can still block the front desk FTE.
    ''' </summary>
    Private Sub devTextfrontdeskstaffFTE_EditValueChanged(sender As Object, e As ChangingEventArgs) Handles devTextfrontdeskstaffFTE.EditValueChanging
        Dim newval As Single
        If Not IsNumeric(e.NewValue) Then
            newval = 0
        Else
            newval = e.NewValue
        End If
        If newval > devSpinEditFrontdeskstaff.EditValue Then
            e.Cancel = True
            'don't set up the new value
            ShowMessage(Common.Tools.SharedNotToolSpecific, "FTE must be less than or equal to Employee count.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
    End Sub
    ''' <summary>
    ''' This method is also a Changing handler, bound to the practice manager
    ''' FTE editor.
    ''' </summary>
    Private Sub devTextPracticeManagerFTE_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles devTextPracticeManagerFTE.EditValueChanging

        Dim newval As Single

        If Not IsNumeric(e.NewValue) Then
            newval = 0
        Else
            newval = e.NewValue
        End If

        ' The limit is read from the count editor at the moment of the change. Lowering the
        ' practice manager count therefore tightens the limit for the next FTE entry, and the sync
        ' handler has already set the FTE to the new count.
        If newval > devSpinEditPracticeManager.EditValue Then
            e.Cancel = True
            'don't set up the new value
            ShowMessage(Common.Tools.SharedNotToolSpecific, "FTE must be less than or equal to Employee count.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
    End Sub
#End Region
End Class
