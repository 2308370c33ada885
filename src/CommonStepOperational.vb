Partial Public Class CommonStepOperational
    Inherits ToolStepControl

    ''' <summary>
    ''' The tool instance goes to the base constructor before the designer controls are built.
    ''' Everything the Load handler does depends on Me.ToolInstance, both its Name and its DB.
    ''' </summary>
    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs once when the step is loaded. It configures the step per tool, fills the instruction,
    ''' the lists and the saved answers, and then configures tagged controls last, so they act on
    ''' controls that already hold their data.
    ''' </summary>
    Private Sub PracticeProfileTypeAndServices_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.StepTitle = "Operational Information"

        ' Only the PracticeProfileTool hides the page title in the banner. Other tools leave
        ' HidePageTitleInToolBanner at whatever value it already has.
        If Me.ToolInstance.Name = "PracticeProfileTool" Then
            Me.HidePageTitleInToolBanner = True
        End If

        ' The tool name decides the layout. An exact, case-sensitive string match is needed, so
        ' any other name, including PracticeProfileTool, falls to Case Else.
        Select Case Me.ToolInstance.Name
            ' With the services and IT panels hidden, the step is much shorter, so the scroll
            ' message heights are overridden for this tool only.
            Case "ContinuousImprovementTool"
                Me.PanelServices.Visible = False
                Me.PanelITSystemsAndNetwork.Visible = False
                Me.OverrideScrollMessageScrollHeight = 100
                Me.OverrideScrollMessageResizeHeight = 500
            ' Visibility is set explicitly here rather than relying on the designer default, so
            ' every tool other than ContinuousImprovementTool always shows both panels.
            Case Else
                Me.PanelServices.Visible = True
                Me.PanelITSystemsAndNetwork.Visible = True
        End Select

        LoadInstructions()

        ' The organization types are bound before LoadData assigns the saved code, so the lookup
        ' has its rows in place when EditValue is set.
        LoadDropdowns()
        LoadData()

        ' Called only after all values are loaded. All five flags are passed as False.
        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

    Public Sub LoadInstructions()
        ' The instruction text comes from a shared lookup key rather than from tool-specific
        ' responses, so every tool that uses this step shows the same instructions.
        Me.lblInstruction.Text = Me.ToolInstance.DB.GetLookupValue(Common.Tools.SharedNotToolSpecific, "type_specialties_services_instruction")
    End Sub

    Public Sub LoadDropdowns()
        ' Rebinding the list on each call replaces the previous data source instead of adding to
        ' it.
        Me.cmbOrganizationType.Properties.DataSource = Me.ToolInstance.DB.GetOrganizationTypes()
    End Sub

    ''' <summary>
    ''' Reads each saved answer with the constant 1 as the third argument and pushes it into its
    ''' control. Every section is filled even when its panel is hidden, so the hidden controls still
    ''' carry the saved values.
    ''' </summary>
    Public Overrides Sub LoadData()

        ' The saved code is checked before conversion so CInt cannot throw. For example, "3" sets
        ' EditValue to 3, while an empty or non-numeric answer leaves EditValue at whatever value
        ' it held before.
        If IsNumeric(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "organization_type_code", 1)) Then
            ' The response is fetched a second time here rather than reused from the check above,
            ' which means two reads of the same key.
            Me.cmbOrganizationType.EditValue = CInt(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "organization_type_code", 1))
        End If
        Me.txtOtherOrganization.Text = Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "organization_type_other", 1)

        ' A checkbox is ticked only when the saved text is exactly "1". For example, "1" gives
        ' True, while "0", "", "Y" or "true" all give False. IIf returns an Object that is
        ' converted to Boolean on assignment.
        Me.chkSpecialityFamilyPractice.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "speciality_family_practice", 1) = "1", True, False)
        ' The key strings must match the stored response keys exactly as written, including this
        ' one's capitalization and any unusual spellings further down.
        Me.chkSpecialityEmergencyMedicine.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "speciality_Emergency_Medicine", 1) = "1", True, False)
        Me.chkSpecialityGeriatricMedicine.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "speciality_geriatric", 1) = "1", True, False)
        Me.chkSpecialityIntegrativeMedicine.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "speciality_integrative_medicine", 1) = "1", True, False)
        Me.chkSpecialityRadiationOncology.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "speciality_oncology", 1) = "1", True, False)
        Me.chkSpecialityOphthalmology.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "speciality_ophthalmology", 1) = "1", True, False)
        Me.chkSpecialityOrthopedicSurgery.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "speciality_orthopedics", 1) = "1", True, False)
        Me.chkSpecialityPlasticReconstructiveSurgery.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "speciality_plastics", 1) = "1", True, False)
        Me.chkSpecialitySurgery.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "speciality_surgery", 1) = "1", True, False)
        Me.chkSpecialityUrgentCare.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "speciality_urgent_care", 1) = "1", True, False)
        Me.chkSpecialtyInternalMedicine.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "speciality_internal_medicine", 1) = "1", True, False)
        Me.chkSpecialityDermatology.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "speciality_dermatology", 1) = "1", True, False)
        Me.chkSpecialtyPediatrics.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "speciality_pediatrics", 1) = "1", True, False)
        Me.chkSpecialityDiagnosticRadiology.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "speciality_diagnostic_radiology", 1) = "1", True, False)
        Me.chkSpecialitiesOBGYN.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "speciality_ob_gyn", 1) = "1", True, False)
        Me.chkSpecialityOther.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "speciality_other", 1) = "1", True, False)
        ' Loaded independently of chkSpecialityOther, so old text can reappear even when the Other
        ' box is unchecked.
        Me.txtSpecialityOther.Text = Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "speciality_other_text", 1)

        ' fiscal month
        Me.devLookupFiscalStartMonth.Properties.DataSource = Me.ToolInstance.DB.GetMonthValues()
        ' Val reads the leading number and never throws. For example, "7" gives 7, "4abc" gives 4
        ' and "" gives 0, so unlike the organization type an EditValue is always assigned, and it
        ' is 0 when nothing is saved.
        Dim mntValue As Integer = CInt(Val(Me.ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "fiscal_start_month", 1)))
        ' The month list was bound just above, before this value is set, so the lookup already
        ' holds its rows when the saved month is assigned.
        Me.devLookupFiscalStartMonth.EditValue = mntValue


        ' The services answers follow the same rule as the specialties: a box is checked only when
        ' its saved value is exactly "1".
        Me.chkServiceLaboratory.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_laboratory", 1) = "1", True, False)
        Me.chkServiceRadiology.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_radiology", 1) = "1", True, False)
        Me.chkServicePharmacy.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_pharmacy", 1) = "1", True, False)
        Me.chkServicePhysicalTherapy.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_physical_therapy", 1) = "1", True, False)
        Me.chkServiceDiagnosticTests.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_diagnostic_tests", 1) = "1", True, False)
        Me.chkServicesInfusions.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_infusions", 1) = "1", True, False)
        Me.chkServiceOther.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_other", 1) = "1", True, False)
        ' As with the specialty text, the services free text is restored independently of
        ' chkServiceOther.
        Me.txtServiceOther.Text = Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_other_text", 1)


        ' IT answers are read from the PracticeProfile responses, even though the
        ' ContinuousImprovementTool hides this section.
        Me.chkIT1ElectronicClaims.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_utilize_eclaim", 1) = "1", True, False)
        Me.chkIT1ElectronicEligibility.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_utilize_eeligibility", 1) = "1", True, False)
        Me.chkIT1ElectronicPrescribing.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_utilize_eprescribing", 1) = "1", True, False)
        Me.chkIT1OnlineMedicalForm.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_utilize_history_form", 1) = "1", True, False)
        ' The portal checkbox and IT1TxtPortal form a pair. The text box is read from the same key
        ' with "_text" appended.
        Me.chkIT1PortalSpecify.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_utilize_portal_specify", 1) = "1", True, False)
        Me.IT1TxtPortal.Text = Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_utilize_portal_specify_text", 1)
        Me.chkIT1PracticeManagement.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_utilize_management_system", 1) = "1", True, False)
        Me.chkIT1PracticeWebSite.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_utilize_web_site", 1) = "1", True, False)
        Me.chkIT1SecureEmail.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_utilize_email", 1) = "1", True, False)
        Me.chkIT1Scheduling.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_utilize_schedule", 1) = "1", True, False)
        ' From here on, the "interface" keys feed the IT2 controls, except that the billing
        ' interface maps to chkIT2BillingSystems by its key rather than its position.
        Me.chkIT2BillingSystems.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_interface_billing", 1) = "1", True, False)
        Me.chkIT2DiseaseRegistry.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_interface_disease_registry", 1) = "1", True, False)
        Me.chkIT2InterfaceEClaims.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_interface_eclaim", 1) = "1", True, False)
        Me.chkIT2InterfaceEEligibility.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_interface_eeligibility", 1) = "1", True, False)
        ' Each Specify pair restores its checkbox and its text from two separate keys, so either
        ' can hold a value without the other.
        Me.chkIT2HospitalsSpecify.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_interface_hospital_specify", 1) = "1", True, False)
        Me.IT2TxtHospitals.Text = Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_interface_hospital_specify_text", 1)
        Me.chkIT2ProvidersSpecify.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_interface_provider_specify", 1) = "1", True, False)
        Me.IT2TxtOtherProviders.Text = Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_interface_provider_specify_text", 1)
        Me.chkIT2PharmaciesSpecify.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_interface_pharmacies_specify", 1) = "1", True, False)
        Me.IT2TxtPharmacies.Text = Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_interface_pharmacies_specify_text", 1)
        Me.chkIT2DictationSpecify.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_interface_voice_recognition_specify", 1) = "1", True, False)
        Me.IT2TxtDictation.Text = Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_interface_voice_recognition_specify_text", 1)
        ' The key spelling is used as it stands, so a saved answer is found only under that exact
        ' string.
        Me.chkIT2Labratories.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_interface_labratories", 1) = "1", True, False)
        Me.chkIT2CareRegistry.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_interface_patient_care_registry", 1) = "1", True, False)
        ' This is the last field loaded. The method saves nothing and only copies stored answers
        ' into the controls.
        Me.chkIT2RadiologyCenters.Checked = IIf(Me.ToolInstance.DB.GetResponse(Common.Tools.PracticeProfile, "service_it_interface_radiology_center", 1) = "1", True, False)

    End Sub

End Class
