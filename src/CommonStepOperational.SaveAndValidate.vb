Partial Public Class CommonStepOperational : Inherits ToolStepControl

    ''' <summary>
    ''' Writes every answer on this step through ToolInstance.DB.SaveResponse, always with 1 as the
    ''' last argument. Each check box becomes "1" when ticked and an empty string when not. An
    ''' unticked box is therefore still written, so every key is sent on each save rather than only
    ''' the ticked ones.
    ''' </summary>
    Public Overrides Sub SaveData()
        ' The lookup's EditValue is cast to String and stored as the organization type code.
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "organization_type_code", CType(cmbOrganizationType.EditValue, String), 1)
        ' Saved even when the box is disabled. Because cmbOrganizationType_EditValueChanged
        ' empties it whenever the type is not Other, an empty string is stored in that case.
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "organization_type_other", txtOtherOrganization.Text, 1)

        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "speciality_family_practice", IIf(chkSpecialityFamilyPractice.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "speciality_Emergency_Medicine", IIf(chkSpecialityEmergencyMedicine.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "speciality_geriatric", IIf(chkSpecialityGeriatricMedicine.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "speciality_integrative_medicine", IIf(chkSpecialityIntegrativeMedicine.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "speciality_oncology", IIf(chkSpecialityRadiationOncology.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "speciality_ophthalmology", IIf(chkSpecialityOphthalmology.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "speciality_orthopedics", IIf(chkSpecialityOrthopedicSurgery.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "speciality_plastics", IIf(chkSpecialityPlasticReconstructiveSurgery.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "speciality_surgery", IIf(chkSpecialitySurgery.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "speciality_urgent_care", IIf(chkSpecialityUrgentCare.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "speciality_internal_medicine", IIf(chkSpecialtyInternalMedicine.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "speciality_pediatrics", IIf(chkSpecialtyPediatrics.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "speciality_dermatology", IIf(chkSpecialityDermatology.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "speciality_diagnostic_radiology", IIf(chkSpecialityDiagnosticRadiology.Checked, "1", ""), 1)
        ' Unlike its neighbours, the fiscal start month goes to the shared, non-tool-specific
        ' area, converted with CStr from the lookup's EditValue.
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "fiscal_start_month", CStr(devLookupFiscalStartMonth.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "speciality_ob_gyn", IIf(chkSpecialitiesOBGYN.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "speciality_other", IIf(chkSpecialityOther.Checked, "1", ""), 1)
        ' The text is written unconditionally. chkSpecialityOther_CheckedChanged empties it on
        ' untick, so the stored text is blank once the box has been unticked.
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "speciality_other_text", txtSpecialityOther.Text, 1)

        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_laboratory", IIf(chkServiceLaboratory.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_radiology", IIf(chkServiceRadiology.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_pharmacy", IIf(chkServicePharmacy.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_physical_therapy", IIf(chkServicePhysicalTherapy.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_infusions", IIf(chkServicesInfusions.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_diagnostic_tests", IIf(chkServiceDiagnosticTests.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_other", IIf(chkServiceOther.Checked, "1", ""), 1)
        ' Paired with service_other above; chkServiceOther_CheckedChanged empties this box on
        ' untick, so it follows the same rule as the speciality text.
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_other_text", txtServiceOther.Text, 1)

        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_utilize_eclaim", IIf(chkIT1ElectronicClaims.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_utilize_eeligibility", IIf(chkIT1ElectronicEligibility.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_utilize_eprescribing", IIf(chkIT1ElectronicPrescribing.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_utilize_history_form", IIf(chkIT1OnlineMedicalForm.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_utilize_portal_specify", IIf(chkIT1PortalSpecify.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_utilize_management_system", IIf(chkIT1PracticeManagement.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_utilize_web_site", IIf(chkIT1PracticeWebSite.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_utilize_schedule", IIf(chkIT1Scheduling.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_utilize_email", IIf(chkIT1SecureEmail.Checked, "1", ""), 1)
        ' Portal text is saved after all the IT usage ticks. CheckEdit2_CheckedChanged empties it
        ' when chkIT1PortalSpecify is unticked.
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_utilize_portal_specify_text", IT1TxtPortal.Text, 1)

        ' Interface answers follow the same "1"/empty pattern. Their four specify texts are
        ' written at the end, after all the ticks.
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_interface_billing", IIf(chkIT2BillingSystems.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_interface_patient_care_registry", IIf(chkIT2CareRegistry.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_interface_voice_recognition_specify", IIf(chkIT2DictationSpecify.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_interface_disease_registry", IIf(chkIT2DiseaseRegistry.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_interface_hospital_specify", IIf(chkIT2HospitalsSpecify.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_interface_eclaim", IIf(chkIT2InterfaceEClaims.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_interface_eeligibility", IIf(chkIT2InterfaceEEligibility.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_interface_labratories", IIf(chkIT2Labratories.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_interface_pharmacies_specify", IIf(chkIT2PharmaciesSpecify.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_interface_provider_specify", IIf(chkIT2ProvidersSpecify.Checked, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_interface_radiology_center", IIf(chkIT2RadiologyCenters.Checked, "1", ""), 1)
        ' Each of these texts is emptied by its check box handler on untick. ValidateData never
        ' checks them, so a ticked specify box may be saved with blank text.
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_interface_voice_recognition_specify_text", IT2TxtDictation.Text, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_interface_hospital_specify_text", IT2TxtHospitals.Text, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_interface_provider_specify_text", IT2TxtOtherProviders.Text, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.PracticeProfile, "service_it_interface_pharmacies_specify_text", IT2TxtPharmacies.Text, 1)
    End Sub

    ''' <summary>
    ''' Collects every problem into one message instead of stopping at the first, each line ending
    ''' in vbCrLf. It shows them in a single box and returns False; it returns True only when no
    ''' line was added. For example, with no organization type and "Other" speciality ticked but
    ''' blank, both sentences appear in one message box.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Dim dataStr As String = ""

        ' A lookup with nothing chosen has EditValue Nothing, which is reported as a missing
        ' organization type.
        If cmbOrganizationType.EditValue Is Nothing Then dataStr &= "Please specify an organization type." & vbCrLf
        ' Trim means text of only spaces counts as blank, so "   " still triggers the message.
        If cmbOrganizationType.EditValue = PracticeProfileCommon.OrganizationTypeCodes.Other AndAlso txtOtherOrganization.Text.Trim = "" Then dataStr &= "Please specify an other organization type." & vbCrLf

        ' Only the speciality and service "other" boxes are checked here. The portal and interface
        ' specify texts have no matching rule.
        If chkSpecialityOther.Checked And txtSpecialityOther.Text.Trim = "" Then dataStr &= "Please specify an other speciality." & vbCrLf
        ' The service check is skipped whenever PanelServices is hidden, so a hidden ticked
        ' "Other" service with no text does not block the step.
        If PanelServices.Visible Then
            If chkServiceOther.Checked And txtServiceOther.Text.Trim = "" Then dataStr &= "Please specify an other service." & vbCrLf
        End If

        ' Month values are expected to be 1 or more. Anything below 1 is treated as no selection.
        If devLookupFiscalStartMonth.EditValue < 1 Then dataStr &= "Please select your fiscal year start month." & vbCrLf

        ' An empty dataStr means every check passed.
        If dataStr <> "" Then
            ' Messages are shown under the shared tool context, with an OK button and the Asterisk
            ' icon.
            Common.ShowMessage(Common.Tools.SharedNotToolSpecific, dataStr, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Keeps txtOtherOrganization in step with the chosen type. Moving away from Other both
    ''' disables and empties it, so old text is not saved with a non-Other type and ValidateData's
    ''' Other check cannot fire on it.
    ''' </summary>
    Private Sub cmbOrganizationType_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOrganizationType.EditValueChanged
        If cmbOrganizationType.EditValue = PracticeProfileCommon.OrganizationTypeCodes.Other Then
            txtOtherOrganization.Enabled = True
        Else
            txtOtherOrganization.Enabled = False
            txtOtherOrganization.Text = ""
        End If

        ' Runs in both branches, after the Enabled state has been set.
        Common.SetDataFieldColors(txtOtherOrganization)
    End Sub

    ''' <summary>
    ''' Enables the speciality text on tick. On untick it disables the box and empties its text, so
    ''' SaveData stores an empty speciality_other_text and ValidateData has nothing to complain
    ''' about. Unlike the organization handler, it does not call Common.SetDataFieldColors.
    ''' </summary>
    Private Sub chkSpecialityOther_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSpecialityOther.CheckedChanged
        Dim control As Windows.Forms.Control

        If chkSpecialityOther.Checked Then
            control = txtSpecialityOther
            control.Enabled = True

        Else
            txtSpecialityOther.Enabled = False
            txtSpecialityOther.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same enable-on-tick, disable-and-clear-on-untick rule for the service text. ValidateData
    ''' relies on it only while PanelServices is visible.
    ''' </summary>
    Private Sub chkServiceOther_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkServiceOther.CheckedChanged
        Dim control As Windows.Forms.Control

        If chkServiceOther.Checked Then
            control = txtServiceOther
            control.Enabled = True

        Else
            txtServiceOther.Enabled = False
            txtServiceOther.Text = ""
        End If
    End Sub

    Private Sub CheckEdit13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSpecialtyPediatrics.CheckedChanged

    End Sub

    Private Sub txtSpecialityOther_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSpecialityOther.EditValueChanged

    End Sub

    ''' <summary>
    ''' Enables the portal text only while chkIT1PortalSpecify is ticked, and empties it on untick
    ''' so SaveData writes a blank portal text.
    ''' </summary>
    Private Sub CheckEdit2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIT1PortalSpecify.CheckedChanged
        Dim control As Windows.Forms.Control

        If chkIT1PortalSpecify.Checked Then
            control = IT1TxtPortal
            control.Enabled = True

        Else
            IT1TxtPortal.Enabled = False
            IT1TxtPortal.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the hospitals interface text, which SaveData stores as
    ''' service_it_interface_hospital_specify_text.
    ''' </summary>
    Private Sub CheckEdit18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIT2HospitalsSpecify.CheckedChanged
        Dim control As Windows.Forms.Control

        If chkIT2HospitalsSpecify.Checked Then
            control = IT2TxtHospitals
            control.Enabled = True

        Else
            IT2TxtHospitals.Enabled = False
            IT2TxtHospitals.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the other-providers interface text, stored as
    ''' service_it_interface_provider_specify_text.
    ''' </summary>
    Private Sub CheckEdit7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIT2ProvidersSpecify.CheckedChanged
        Dim control As Windows.Forms.Control

        If chkIT2ProvidersSpecify.Checked Then
            control = IT2TxtOtherProviders
            control.Enabled = True

        Else
            IT2TxtOtherProviders.Enabled = False
            IT2TxtOtherProviders.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the pharmacies interface text, stored as
    ''' service_it_interface_pharmacies_specify_text.
    ''' </summary>
    Private Sub CheckEdit21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIT2PharmaciesSpecify.CheckedChanged
        Dim control As Windows.Forms.Control

        If chkIT2PharmaciesSpecify.Checked Then
            control = IT2TxtPharmacies
            control.Enabled = True

        Else
            IT2TxtPharmacies.Enabled = False
            IT2TxtPharmacies.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the dictation text, stored under the voice_recognition_specify_text key.
    ''' </summary>
    Private Sub CheckEdit15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIT2DictationSpecify.CheckedChanged
        Dim control As Windows.Forms.Control

        If chkIT2DictationSpecify.Checked Then
            control = IT2TxtDictation
            control.Enabled = True

        Else
            IT2TxtDictation.Enabled = False
            IT2TxtDictation.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Clicking the label shows a hint for the fiscal year month. The help is fetched from the Help
    ''' lookup under "help_fiscal_year" and converted from RTF to plain text. It is then shown
    ''' through ToolTipController1 with the title "Month" and no image.
    ''' </summary>
    Private Sub LabelControl8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelControl8.Click
        Dim ttse As New DevExpress.Utils.ToolTipControllerShowEventArgs
        Dim content As String

        Dim title As String = "Month"
        ' The stored help is RTF, so it is turned into plain text before it goes into the tooltip.
        content = Common.ConvertRTFToText(ToolInstance.DB.GetLookupValue(Common.Tools.Help, "help_fiscal_year"))
        Dim img As String = ""
        ' When the lookup yields no text, a fixed fallback sentence is shown instead of an empty
        ' hint.
        If content = "" Then
            content = "No help found for this topic."
            img = ""
        End If

        ' ttse must be filled by ConfigureSuperToolTip before ShowHint uses it, so these two calls
        ' stay in this order.
        Common.ConfigureSuperToolTip(ToolTipController1, ttse, title, content, img, Nothing)
        ToolTipController1.ShowHint(ttse)
    End Sub

End Class
