Option Explicit On

Imports DevExpress.XtraEditors



''' <summary>
''' A settings step that loads a practice's organization type, speciality and service answers from
''' the tool's database into the form, checks them, and writes them back. On load it fills the
''' instruction label, binds the organization type list, then restores saved answers. Each "Other"
''' choice is paired with a text box that its change handler enables, or disables and clears.
''' ValidateData requires text for every "Other" choice that is selected. SaveData writes each
''' control back under the same response key that LoadData reads, so the two methods must keep their
''' key lists in step.
''' </summary>
Public Class ContinuousImprovementStepPracticeProfileTypeAndServices
    Inherits ToolStepControl

    '****************************************************************************************************************
    Public Sub New(ByVal toolInstance As ToolControl)
        ' The tool instance goes to the base class before InitializeComponent, and every load and
        ' save below reaches the database through ToolInstance.DB.
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    '****************************************************************************************************************
    Private Sub PracticeProfileTypeAndServices_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The dropdown is bound before LoadData sets its EditValue, so the saved code has a row to
        ' match and its OrgType text can be shown.
        Call LoadInstructions()
        Call LoadDropdowns()
        Call LoadData()

    End Sub

    '****************************************************************************************************************
    Sub LoadInstructions()

        ' This replaces the designer's placeholder text with the instruction stored under this
        ' lookup key.
        lblInstruction.Text = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_practice_profile_typeandservices_instruction")

    End Sub

    '****************************************************************************************************************
    Sub LoadDropdowns()

        ' The returned rows must expose OrgType and OrgValue fields, because the designer sets
        ' these as the lookup's DisplayMember and ValueMember.
        cmbOrganizationType.Properties.DataSource = ToolInstance.DB.GetOrganizationTypes()

    End Sub

    '****************************************************************************************************************
    Public Overrides Sub LoadData()

        ' An empty or non-numeric saved code fails IsNumeric, leaving the lookup at its empty
        ' NullText instead of throwing in CInt.
        If IsNumeric(ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "organization_type_code", 1)) Then
            cmbOrganizationType.EditValue = CInt(ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "organization_type_code", 1))
        End If
        ' The type is set first, so EditValueChanged enables or clears this box before the saved
        ' text is put back, and the handler does not wipe it.
        txtOtherOrganization.Text = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "organization_type_other", 1)
        ' Only a stored "1" restores a tick; an empty or missing response leaves the box
        ' unchecked.
        chkSpecialityInternalMedicine.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "speciality_internal_medicine", 1) = "1", True, False)
        chkSpecialityFamilyPractice.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "speciality_family_practice", 1) = "1", True, False)
        chkSpecialityOBGYN.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "speciality_ob_gyn", 1) = "1", True, False)
        chkPediatrics.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "speciality_pediatrics", 1) = "1", True, False)
        ' As with the organization type, the tick is restored before its text, so the
        ' CheckedChanged handler cannot clear the loaded text.
        chkSpecialityOther.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "speciality_other", 1) = "1", True, False)
        txtSpecialityOther.Text = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "speciality_other_text", 1)
        chkServiceLaboratory.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "service_laboratory", 1) = "1", True, False)
        chkServiceRadiology.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "service_radiology", 1) = "1", True, False)
        chkServicePharmacy.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "service_pharmacy", 1) = "1", True, False)
        chkServicePhysicalTherapy.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "service_physical_therapy", 1) = "1", True, False)
        chkServiceProcedures.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "service_procedures", 1) = "1", True, False)
        ' This tick is also restored before txtServiceOther, for the same reason.
        chkServiceOther.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "service_other", 1) = "1", True, False)
        txtServiceOther.Text = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "service_other_text", 1)

    End Sub

    '****************************************************************************************************************
    Public Overrides Sub SaveData()

        ' EditValue holds the OrgValue of the chosen row, which LoadData reads back through
        ' IsNumeric and CInt.
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "organization_type_code", cmbOrganizationType.EditValue, 1)
        ' The "Other" text is saved even when its box is disabled; the change handlers have
        ' already emptied it, so an empty string is stored.
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "organization_type_other", txtOtherOrganization.Text, 1)
        ' Ticks are written as "1", or as an empty string when unticked, which matches the "= "1""
        ' test in LoadData.
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "speciality_internal_medicine", IIf(chkSpecialityInternalMedicine.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "speciality_family_practice", IIf(chkSpecialityFamilyPractice.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "speciality_ob_gyn", IIf(chkSpecialityOBGYN.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "speciality_pediatrics", IIf(chkPediatrics.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "speciality_other", IIf(chkSpecialityOther.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "speciality_other_text", txtSpecialityOther.Text, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "service_laboratory", IIf(chkServiceLaboratory.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "service_radiology", IIf(chkServiceRadiology.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "service_pharmacy", IIf(chkServicePharmacy.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "service_physical_therapy", IIf(chkServicePhysicalTherapy.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "service_procedures", IIf(chkServiceProcedures.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "service_other", IIf(chkServiceOther.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "service_other_text", txtServiceOther.Text, 1)

    End Sub

    '****************************************************************************************************************
    Public Overrides Function ValidateData() As Boolean

        ' Every failed check adds a line here, so the user sees all the problems in a single
        ' message.
        Dim messages As String = ""

        ' For example, picking the Other type and typing only spaces trims to "" and adds this
        ' line; any other type passes without any text.
        If cmbOrganizationType.EditValue = ContinuousImprovementCommon.OrganizationTypeCodes.Other AndAlso txtOtherOrganization.Text.Trim() = "" Then
            messages &= "Please specify an other organization type." & vbCrLf
        End If
        ' The text is trimmed, so a ticked Other speciality with "   " fails, while an unticked
        ' one never needs text.
        If chkSpecialityOther.Checked And txtSpecialityOther.Text.Trim() = "" Then
            messages &= "Please specify an other speciality." & vbCrLf
        End If
        If chkServiceOther.Checked And txtServiceOther.Text.Trim() = "" Then
            messages &= "Please specify an other service." & vbCrLf
        End If

        ' If all three checks fail, three lines separated by CrLf are shown together; returning
        ' False reports that the answers did not pass.
        If messages <> "" Then
            Common.ShowMessage(Common.Tools.ContinuousImprovement, messages, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Return False
        Else
            Return True
        End If

    End Function

    '****************************************************************************************************************
    Private Sub cmbOrganizationType_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbOrganizationType.EditValueChanged

        ' Leaving the Other type disables the text box and empties it, so stale text is neither
        ' shown nor saved.
        If cmbOrganizationType.EditValue = ContinuousImprovementCommon.OrganizationTypeCodes.Other Then
            txtOtherOrganization.Enabled = True
        Else
            txtOtherOrganization.Enabled = False
            txtOtherOrganization.Text = ""
        End If

    End Sub

    '****************************************************************************************************************
    Private Sub chkSpecialityOther_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSpecialityOther.CheckedChanged

        ' Unticking disables and empties the speciality text, so SaveData stores "" and
        ' ValidateData has nothing to check.
        If chkSpecialityOther.Checked Then
            txtSpecialityOther.Enabled = True
        Else
            txtSpecialityOther.Enabled = False
            txtSpecialityOther.Text = ""
        End If

    End Sub

    '****************************************************************************************************************
    Private Sub chkServiceOther_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServiceOther.CheckedChanged

        ' The service Other box follows the same rule: its text exists only while the tick is on.
        If chkServiceOther.Checked Then
            txtServiceOther.Enabled = True
        Else
            txtServiceOther.Enabled = False
            txtServiceOther.Text = ""
        End If

    End Sub

End Class
