Partial Class CommonStepOperational
    Inherits ToolStepControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txtSpecialityOther = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbOrganizationType = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtOtherOrganization = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.chkSpecialityDermatology = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSpecialityDiagnosticRadiology = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSpecialityOther = New DevExpress.XtraEditors.CheckEdit()
        Me.chkServiceOther = New DevExpress.XtraEditors.CheckEdit()
        Me.chkServicePhysicalTherapy = New DevExpress.XtraEditors.CheckEdit()
        Me.chkServicePharmacy = New DevExpress.XtraEditors.CheckEdit()
        Me.chkServiceRadiology = New DevExpress.XtraEditors.CheckEdit()
        Me.chkServiceLaboratory = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtServiceOther = New DevExpress.XtraEditors.TextEdit()
        Me.chkServiceDiagnosticTests = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.chkSpecialityGeriatricMedicine = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSpecialityFamilyPractice = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSpecialityEmergencyMedicine = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSpecialityUrgentCare = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSpecialitySurgery = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSpecialityRadiationOncology = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSpecialityPlasticReconstructiveSurgery = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSpecialityOrthopedicSurgery = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSpecialityOphthalmology = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSpecialtyPediatrics = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSpecialitiesOBGYN = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSpecialtyInternalMedicine = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIT1ElectronicClaims = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIT1PortalSpecify = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIT1ElectronicEligibility = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIT1Scheduling = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIT2BillingSystems = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIT1PracticeManagement = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.IT1TxtPortal = New DevExpress.XtraEditors.TextEdit()
        Me.chkIT1OnlineMedicalForm = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIT1SecureEmail = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIT1PracticeWebSite = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIT1ElectronicPrescribing = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIT2ProvidersSpecify = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIT2CareRegistry = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIT2DictationSpecify = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIT2DiseaseRegistry = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIT2HospitalsSpecify = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIT2RadiologyCenters = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIT2Labratories = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.IT2TxtHospitals = New DevExpress.XtraEditors.TextEdit()
        Me.IT2TxtOtherProviders = New DevExpress.XtraEditors.TextEdit()
        Me.IT2TxtDictation = New DevExpress.XtraEditors.TextEdit()
        Me.chkIT2PharmaciesSpecify = New DevExpress.XtraEditors.CheckEdit()
        Me.IT2TxtPharmacies = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.chkSpecialityIntegrativeMedicine = New DevExpress.XtraEditors.CheckEdit()
        Me.chkServicesInfusions = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIT2InterfaceEClaims = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIT2InterfaceEEligibility = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelITSystemsAndNetwork = New DevExpress.XtraEditors.PanelControl()
        Me.PanelServices = New DevExpress.XtraEditors.PanelControl()
        Me.devLabelPageTitle = New DevExpress.XtraEditors.LabelControl()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.devLookupFiscalStartMonth = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.ScrollableControl.SuspendLayout()
        CType(Me.txtSpecialityOther.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOrganizationType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOtherOrganization.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSpecialityDermatology.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSpecialityDiagnosticRadiology.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSpecialityOther.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkServiceOther.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkServicePhysicalTherapy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkServicePharmacy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkServiceRadiology.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkServiceLaboratory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServiceOther.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkServiceDiagnosticTests.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSpecialityGeriatricMedicine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSpecialityFamilyPractice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSpecialityEmergencyMedicine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSpecialityUrgentCare.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSpecialitySurgery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSpecialityRadiationOncology.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSpecialityPlasticReconstructiveSurgery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSpecialityOrthopedicSurgery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSpecialityOphthalmology.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSpecialtyPediatrics.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSpecialitiesOBGYN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSpecialtyInternalMedicine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIT1ElectronicClaims.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIT1PortalSpecify.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIT1ElectronicEligibility.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIT1Scheduling.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIT2BillingSystems.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIT1PracticeManagement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IT1TxtPortal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIT1OnlineMedicalForm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIT1SecureEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIT1PracticeWebSite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIT1ElectronicPrescribing.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIT2ProvidersSpecify.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIT2CareRegistry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIT2DictationSpecify.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIT2DiseaseRegistry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIT2HospitalsSpecify.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIT2RadiologyCenters.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIT2Labratories.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IT2TxtHospitals.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IT2TxtOtherProviders.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IT2TxtDictation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIT2PharmaciesSpecify.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IT2TxtPharmacies.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSpecialityIntegrativeMedicine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkServicesInfusions.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIT2InterfaceEClaims.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIT2InterfaceEEligibility.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelITSystemsAndNetwork, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelITSystemsAndNetwork.SuspendLayout()
        CType(Me.PanelServices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelServices.SuspendLayout()
        CType(Me.devLookupFiscalStartMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.LabelControl10)
        Me.ScrollableControl.Controls.Add(Me.devLookupFiscalStartMonth)
        Me.ScrollableControl.Controls.Add(Me.LabelControl8)
        Me.ScrollableControl.Controls.Add(Me.devLabelPageTitle)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.Controls.Add(Me.PanelServices)
        Me.ScrollableControl.Controls.Add(Me.PanelITSystemsAndNetwork)
        Me.ScrollableControl.Controls.Add(Me.LabelControl15)
        Me.ScrollableControl.Controls.Add(Me.chkSpecialityUrgentCare)
        Me.ScrollableControl.Controls.Add(Me.chkSpecialitySurgery)
        Me.ScrollableControl.Controls.Add(Me.chkSpecialityRadiationOncology)
        Me.ScrollableControl.Controls.Add(Me.chkSpecialityPlasticReconstructiveSurgery)
        Me.ScrollableControl.Controls.Add(Me.chkSpecialityOrthopedicSurgery)
        Me.ScrollableControl.Controls.Add(Me.chkSpecialityOphthalmology)
        Me.ScrollableControl.Controls.Add(Me.chkSpecialtyPediatrics)
        Me.ScrollableControl.Controls.Add(Me.chkSpecialitiesOBGYN)
        Me.ScrollableControl.Controls.Add(Me.chkSpecialtyInternalMedicine)
        Me.ScrollableControl.Controls.Add(Me.chkSpecialityIntegrativeMedicine)
        Me.ScrollableControl.Controls.Add(Me.chkSpecialityGeriatricMedicine)
        Me.ScrollableControl.Controls.Add(Me.chkSpecialityFamilyPractice)
        Me.ScrollableControl.Controls.Add(Me.chkSpecialityEmergencyMedicine)
        Me.ScrollableControl.Controls.Add(Me.chkSpecialityOther)
        Me.ScrollableControl.Controls.Add(Me.chkSpecialityDiagnosticRadiology)
        Me.ScrollableControl.Controls.Add(Me.chkSpecialityDermatology)
        Me.ScrollableControl.Controls.Add(Me.LabelControl4)
        Me.ScrollableControl.Controls.Add(Me.LabelControl3)
        Me.ScrollableControl.Controls.Add(Me.LabelControl6)
        Me.ScrollableControl.Controls.Add(Me.txtOtherOrganization)
        Me.ScrollableControl.Controls.Add(Me.LabelControl2)
        Me.ScrollableControl.Controls.Add(Me.cmbOrganizationType)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.txtSpecialityOther)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 1627)
        '
        'txtSpecialityOther
        '
        Me.txtSpecialityOther.Enabled = False
        Me.txtSpecialityOther.EnterMoveNextControl = True
        Me.txtSpecialityOther.Location = New System.Drawing.Point(181, 537)
        Me.txtSpecialityOther.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSpecialityOther.Name = "txtSpecialityOther"
        Me.txtSpecialityOther.Properties.MaxLength = 20
        Me.txtSpecialityOther.Size = New System.Drawing.Size(323, 22)
        Me.txtSpecialityOther.TabIndex = 25
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl1.Location = New System.Drawing.Point(19, 169)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(332, 21)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = "*What best describes your type of organization?"
        '
        'cmbOrganizationType
        '
        Me.cmbOrganizationType.Location = New System.Drawing.Point(366, 170)
        Me.cmbOrganizationType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbOrganizationType.Name = "cmbOrganizationType"
        Me.cmbOrganizationType.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbOrganizationType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.cmbOrganizationType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("OrgType", 60, "OrgType"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("OrgValue", "OrgValue", 20, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.cmbOrganizationType.Properties.DisplayMember = "OrgType"
        Me.cmbOrganizationType.Properties.DropDownRows = 13
        Me.cmbOrganizationType.Properties.NullText = ""
        Me.cmbOrganizationType.Properties.ShowFooter = False
        Me.cmbOrganizationType.Properties.ShowHeader = False
        Me.cmbOrganizationType.Properties.ShowPopupShadow = False
        Me.cmbOrganizationType.Properties.ValueMember = "OrgValue"
        Me.cmbOrganizationType.Size = New System.Drawing.Size(292, 22)
        Me.cmbOrganizationType.TabIndex = 4
        Me.cmbOrganizationType.Tag = "AUTO_DATAENTRY"
        '
        'txtOtherOrganization
        '
        Me.txtOtherOrganization.Enabled = False
        Me.txtOtherOrganization.EnterMoveNextControl = True
        Me.txtOtherOrganization.Location = New System.Drawing.Point(366, 198)
        Me.txtOtherOrganization.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtOtherOrganization.Name = "txtOtherOrganization"
        Me.txtOtherOrganization.Properties.MaxLength = 20
        Me.txtOtherOrganization.Size = New System.Drawing.Size(292, 22)
        Me.txtOtherOrganization.TabIndex = 6
        Me.txtOtherOrganization.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl2.Location = New System.Drawing.Point(252, 197)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(95, 21)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Other, specify"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl6.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl6.Location = New System.Drawing.Point(19, 254)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(109, 31)
        Me.LabelControl6.TabIndex = 7
        Me.LabelControl6.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl6.Text = "Specialties"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl3.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl3.Location = New System.Drawing.Point(19, 125)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(49, 31)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl3.Text = "Type"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl4.Location = New System.Drawing.Point(19, 289)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(519, 21)
        Me.LabelControl4.TabIndex = 8
        Me.LabelControl4.Text = "What specialties are offered within your organization (select all that apply)?"
        '
        'chkSpecialityDermatology
        '
        Me.chkSpecialityDermatology.Location = New System.Drawing.Point(49, 320)
        Me.chkSpecialityDermatology.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSpecialityDermatology.Name = "chkSpecialityDermatology"
        Me.chkSpecialityDermatology.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSpecialityDermatology.Properties.Appearance.Options.UseFont = True
        Me.chkSpecialityDermatology.Properties.Caption = "Dermatology"
        Me.chkSpecialityDermatology.Size = New System.Drawing.Size(198, 25)
        Me.chkSpecialityDermatology.TabIndex = 9
        '
        'chkSpecialityDiagnosticRadiology
        '
        Me.chkSpecialityDiagnosticRadiology.Location = New System.Drawing.Point(49, 347)
        Me.chkSpecialityDiagnosticRadiology.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSpecialityDiagnosticRadiology.Name = "chkSpecialityDiagnosticRadiology"
        Me.chkSpecialityDiagnosticRadiology.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSpecialityDiagnosticRadiology.Properties.Appearance.Options.UseFont = True
        Me.chkSpecialityDiagnosticRadiology.Properties.Caption = "Diagnostic Radiology "
        Me.chkSpecialityDiagnosticRadiology.Size = New System.Drawing.Size(198, 25)
        Me.chkSpecialityDiagnosticRadiology.TabIndex = 11
        '
        'chkSpecialityOther
        '
        Me.chkSpecialityOther.Location = New System.Drawing.Point(49, 534)
        Me.chkSpecialityOther.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSpecialityOther.Name = "chkSpecialityOther"
        Me.chkSpecialityOther.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSpecialityOther.Properties.Appearance.Options.UseFont = True
        Me.chkSpecialityOther.Properties.Caption = "Other, Specify"
        Me.chkSpecialityOther.Size = New System.Drawing.Size(126, 25)
        Me.chkSpecialityOther.TabIndex = 24
        '
        'chkServiceOther
        '
        Me.chkServiceOther.Location = New System.Drawing.Point(32, 145)
        Me.chkServiceOther.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkServiceOther.Name = "chkServiceOther"
        Me.chkServiceOther.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkServiceOther.Properties.Appearance.Options.UseFont = True
        Me.chkServiceOther.Properties.Caption = "Other, Specify"
        Me.chkServiceOther.Size = New System.Drawing.Size(126, 25)
        Me.chkServiceOther.TabIndex = 8
        '
        'chkServicePhysicalTherapy
        '
        Me.chkServicePhysicalTherapy.Location = New System.Drawing.Point(345, 117)
        Me.chkServicePhysicalTherapy.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkServicePhysicalTherapy.Name = "chkServicePhysicalTherapy"
        Me.chkServicePhysicalTherapy.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkServicePhysicalTherapy.Properties.Appearance.Options.UseFont = True
        Me.chkServicePhysicalTherapy.Properties.Caption = "Physical Therapy"
        Me.chkServicePhysicalTherapy.Size = New System.Drawing.Size(198, 25)
        Me.chkServicePhysicalTherapy.TabIndex = 7
        '
        'chkServicePharmacy
        '
        Me.chkServicePharmacy.Location = New System.Drawing.Point(345, 94)
        Me.chkServicePharmacy.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkServicePharmacy.Name = "chkServicePharmacy"
        Me.chkServicePharmacy.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkServicePharmacy.Properties.Appearance.Options.UseFont = True
        Me.chkServicePharmacy.Properties.Caption = "Pharmacy"
        Me.chkServicePharmacy.Size = New System.Drawing.Size(198, 25)
        Me.chkServicePharmacy.TabIndex = 5
        '
        'chkServiceRadiology
        '
        Me.chkServiceRadiology.Location = New System.Drawing.Point(345, 72)
        Me.chkServiceRadiology.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkServiceRadiology.Name = "chkServiceRadiology"
        Me.chkServiceRadiology.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkServiceRadiology.Properties.Appearance.Options.UseFont = True
        Me.chkServiceRadiology.Properties.Caption = "Radiology"
        Me.chkServiceRadiology.Size = New System.Drawing.Size(198, 25)
        Me.chkServiceRadiology.TabIndex = 3
        '
        'chkServiceLaboratory
        '
        Me.chkServiceLaboratory.Location = New System.Drawing.Point(32, 117)
        Me.chkServiceLaboratory.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkServiceLaboratory.Name = "chkServiceLaboratory"
        Me.chkServiceLaboratory.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkServiceLaboratory.Properties.Appearance.Options.UseFont = True
        Me.chkServiceLaboratory.Properties.Caption = "Laboratory"
        Me.chkServiceLaboratory.Size = New System.Drawing.Size(198, 25)
        Me.chkServiceLaboratory.TabIndex = 6
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl5.Location = New System.Drawing.Point(2, 37)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(503, 21)
        Me.LabelControl5.TabIndex = 1
        Me.LabelControl5.Text = "What services are offered within your organization (select all that apply)?"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl7.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl7.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(82, 31)
        Me.LabelControl7.TabIndex = 0
        Me.LabelControl7.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl7.Text = "Services"
        '
        'txtServiceOther
        '
        Me.txtServiceOther.Enabled = False
        Me.txtServiceOther.EnterMoveNextControl = True
        Me.txtServiceOther.Location = New System.Drawing.Point(166, 149)
        Me.txtServiceOther.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtServiceOther.Name = "txtServiceOther"
        Me.txtServiceOther.Properties.MaxLength = 20
        Me.txtServiceOther.Size = New System.Drawing.Size(323, 22)
        Me.txtServiceOther.TabIndex = 9
        '
        'chkServiceDiagnosticTests
        '
        Me.chkServiceDiagnosticTests.Location = New System.Drawing.Point(32, 72)
        Me.chkServiceDiagnosticTests.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkServiceDiagnosticTests.Name = "chkServiceDiagnosticTests"
        Me.chkServiceDiagnosticTests.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkServiceDiagnosticTests.Properties.Appearance.Options.UseFont = True
        Me.chkServiceDiagnosticTests.Properties.Caption = "Diagnostic Tests"
        Me.chkServiceDiagnosticTests.Size = New System.Drawing.Size(198, 25)
        Me.chkServiceDiagnosticTests.TabIndex = 2
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(75, 24)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(0, 16)
        Me.LabelControl9.TabIndex = 1
        '
        'chkSpecialityGeriatricMedicine
        '
        Me.chkSpecialityGeriatricMedicine.Location = New System.Drawing.Point(49, 425)
        Me.chkSpecialityGeriatricMedicine.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSpecialityGeriatricMedicine.Name = "chkSpecialityGeriatricMedicine"
        Me.chkSpecialityGeriatricMedicine.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSpecialityGeriatricMedicine.Properties.Appearance.Options.UseFont = True
        Me.chkSpecialityGeriatricMedicine.Properties.Caption = "Geriatric"
        Me.chkSpecialityGeriatricMedicine.Size = New System.Drawing.Size(198, 25)
        Me.chkSpecialityGeriatricMedicine.TabIndex = 17
        '
        'chkSpecialityFamilyPractice
        '
        Me.chkSpecialityFamilyPractice.Location = New System.Drawing.Point(49, 401)
        Me.chkSpecialityFamilyPractice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSpecialityFamilyPractice.Name = "chkSpecialityFamilyPractice"
        Me.chkSpecialityFamilyPractice.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSpecialityFamilyPractice.Properties.Appearance.Options.UseFont = True
        Me.chkSpecialityFamilyPractice.Properties.Caption = "Family Practice"
        Me.chkSpecialityFamilyPractice.Size = New System.Drawing.Size(198, 25)
        Me.chkSpecialityFamilyPractice.TabIndex = 15
        '
        'chkSpecialityEmergencyMedicine
        '
        Me.chkSpecialityEmergencyMedicine.Location = New System.Drawing.Point(49, 374)
        Me.chkSpecialityEmergencyMedicine.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSpecialityEmergencyMedicine.Name = "chkSpecialityEmergencyMedicine"
        Me.chkSpecialityEmergencyMedicine.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSpecialityEmergencyMedicine.Properties.Appearance.Options.UseFont = True
        Me.chkSpecialityEmergencyMedicine.Properties.Caption = "Emergency Medicine"
        Me.chkSpecialityEmergencyMedicine.Size = New System.Drawing.Size(198, 25)
        Me.chkSpecialityEmergencyMedicine.TabIndex = 13
        '
        'chkSpecialityUrgentCare
        '
        Me.chkSpecialityUrgentCare.Location = New System.Drawing.Point(361, 478)
        Me.chkSpecialityUrgentCare.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSpecialityUrgentCare.Name = "chkSpecialityUrgentCare"
        Me.chkSpecialityUrgentCare.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSpecialityUrgentCare.Properties.Appearance.Options.UseFont = True
        Me.chkSpecialityUrgentCare.Properties.Caption = "Urgent Care"
        Me.chkSpecialityUrgentCare.Size = New System.Drawing.Size(198, 25)
        Me.chkSpecialityUrgentCare.TabIndex = 22
        '
        'chkSpecialitySurgery
        '
        Me.chkSpecialitySurgery.Location = New System.Drawing.Point(361, 451)
        Me.chkSpecialitySurgery.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSpecialitySurgery.Name = "chkSpecialitySurgery"
        Me.chkSpecialitySurgery.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSpecialitySurgery.Properties.Appearance.Options.UseFont = True
        Me.chkSpecialitySurgery.Properties.Caption = "Surgery"
        Me.chkSpecialitySurgery.Size = New System.Drawing.Size(198, 25)
        Me.chkSpecialitySurgery.TabIndex = 20
        '
        'chkSpecialityRadiationOncology
        '
        Me.chkSpecialityRadiationOncology.Location = New System.Drawing.Point(361, 320)
        Me.chkSpecialityRadiationOncology.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSpecialityRadiationOncology.Name = "chkSpecialityRadiationOncology"
        Me.chkSpecialityRadiationOncology.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSpecialityRadiationOncology.Properties.Appearance.Options.UseFont = True
        Me.chkSpecialityRadiationOncology.Properties.Caption = "Oncology"
        Me.chkSpecialityRadiationOncology.Size = New System.Drawing.Size(198, 25)
        Me.chkSpecialityRadiationOncology.TabIndex = 10
        '
        'chkSpecialityPlasticReconstructiveSurgery
        '
        Me.chkSpecialityPlasticReconstructiveSurgery.Location = New System.Drawing.Point(361, 425)
        Me.chkSpecialityPlasticReconstructiveSurgery.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSpecialityPlasticReconstructiveSurgery.Name = "chkSpecialityPlasticReconstructiveSurgery"
        Me.chkSpecialityPlasticReconstructiveSurgery.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSpecialityPlasticReconstructiveSurgery.Properties.Appearance.Options.UseFont = True
        Me.chkSpecialityPlasticReconstructiveSurgery.Properties.Caption = "Plastics && Reconstructive "
        Me.chkSpecialityPlasticReconstructiveSurgery.Size = New System.Drawing.Size(227, 25)
        Me.chkSpecialityPlasticReconstructiveSurgery.TabIndex = 18
        '
        'chkSpecialityOrthopedicSurgery
        '
        Me.chkSpecialityOrthopedicSurgery.Location = New System.Drawing.Point(361, 374)
        Me.chkSpecialityOrthopedicSurgery.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSpecialityOrthopedicSurgery.Name = "chkSpecialityOrthopedicSurgery"
        Me.chkSpecialityOrthopedicSurgery.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSpecialityOrthopedicSurgery.Properties.Appearance.Options.UseFont = True
        Me.chkSpecialityOrthopedicSurgery.Properties.Caption = "Orthopedics"
        Me.chkSpecialityOrthopedicSurgery.Size = New System.Drawing.Size(198, 25)
        Me.chkSpecialityOrthopedicSurgery.TabIndex = 14
        '
        'chkSpecialityOphthalmology
        '
        Me.chkSpecialityOphthalmology.Location = New System.Drawing.Point(361, 347)
        Me.chkSpecialityOphthalmology.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSpecialityOphthalmology.Name = "chkSpecialityOphthalmology"
        Me.chkSpecialityOphthalmology.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSpecialityOphthalmology.Properties.Appearance.Options.UseFont = True
        Me.chkSpecialityOphthalmology.Properties.Caption = "Ophthalmology"
        Me.chkSpecialityOphthalmology.Size = New System.Drawing.Size(198, 25)
        Me.chkSpecialityOphthalmology.TabIndex = 12
        '
        'chkSpecialtyPediatrics
        '
        Me.chkSpecialtyPediatrics.Location = New System.Drawing.Point(361, 401)
        Me.chkSpecialtyPediatrics.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSpecialtyPediatrics.Name = "chkSpecialtyPediatrics"
        Me.chkSpecialtyPediatrics.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSpecialtyPediatrics.Properties.Appearance.Options.UseFont = True
        Me.chkSpecialtyPediatrics.Properties.Caption = "Pediatrics"
        Me.chkSpecialtyPediatrics.Size = New System.Drawing.Size(198, 25)
        Me.chkSpecialtyPediatrics.TabIndex = 16
        '
        'chkSpecialitiesOBGYN
        '
        Me.chkSpecialitiesOBGYN.Location = New System.Drawing.Point(49, 505)
        Me.chkSpecialitiesOBGYN.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSpecialitiesOBGYN.Name = "chkSpecialitiesOBGYN"
        Me.chkSpecialitiesOBGYN.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSpecialitiesOBGYN.Properties.Appearance.Options.UseFont = True
        Me.chkSpecialitiesOBGYN.Properties.Caption = "OB/GYN"
        Me.chkSpecialitiesOBGYN.Size = New System.Drawing.Size(198, 25)
        Me.chkSpecialitiesOBGYN.TabIndex = 23
        '
        'chkSpecialtyInternalMedicine
        '
        Me.chkSpecialtyInternalMedicine.Location = New System.Drawing.Point(49, 478)
        Me.chkSpecialtyInternalMedicine.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSpecialtyInternalMedicine.Name = "chkSpecialtyInternalMedicine"
        Me.chkSpecialtyInternalMedicine.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSpecialtyInternalMedicine.Properties.Appearance.Options.UseFont = True
        Me.chkSpecialtyInternalMedicine.Properties.Caption = "Internal Medicine"
        Me.chkSpecialtyInternalMedicine.Size = New System.Drawing.Size(198, 25)
        Me.chkSpecialtyInternalMedicine.TabIndex = 21
        Me.chkSpecialtyInternalMedicine.UseWaitCursor = True
        '
        'chkIT1ElectronicClaims
        '
        Me.chkIT1ElectronicClaims.Location = New System.Drawing.Point(35, 102)
        Me.chkIT1ElectronicClaims.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIT1ElectronicClaims.Name = "chkIT1ElectronicClaims"
        Me.chkIT1ElectronicClaims.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkIT1ElectronicClaims.Properties.Appearance.Options.UseFont = True
        Me.chkIT1ElectronicClaims.Properties.Caption = "Electronic Claims Submission"
        Me.chkIT1ElectronicClaims.Size = New System.Drawing.Size(248, 25)
        Me.chkIT1ElectronicClaims.TabIndex = 3
        '
        'chkIT1PortalSpecify
        '
        Me.chkIT1PortalSpecify.Location = New System.Drawing.Point(35, 211)
        Me.chkIT1PortalSpecify.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIT1PortalSpecify.Name = "chkIT1PortalSpecify"
        Me.chkIT1PortalSpecify.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkIT1PortalSpecify.Properties.Appearance.Options.UseFont = True
        Me.chkIT1PortalSpecify.Properties.Caption = "Patient Portal, Specify"
        Me.chkIT1PortalSpecify.Size = New System.Drawing.Size(188, 25)
        Me.chkIT1PortalSpecify.TabIndex = 11
        '
        'chkIT1ElectronicEligibility
        '
        Me.chkIT1ElectronicEligibility.Location = New System.Drawing.Point(34, 129)
        Me.chkIT1ElectronicEligibility.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIT1ElectronicEligibility.Name = "chkIT1ElectronicEligibility"
        Me.chkIT1ElectronicEligibility.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkIT1ElectronicEligibility.Properties.Appearance.Options.UseFont = True
        Me.chkIT1ElectronicEligibility.Properties.Caption = "Electronic Eligibility Checking"
        Me.chkIT1ElectronicEligibility.Size = New System.Drawing.Size(241, 25)
        Me.chkIT1ElectronicEligibility.TabIndex = 5
        '
        'chkIT1Scheduling
        '
        Me.chkIT1Scheduling.Location = New System.Drawing.Point(346, 182)
        Me.chkIT1Scheduling.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIT1Scheduling.Name = "chkIT1Scheduling"
        Me.chkIT1Scheduling.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkIT1Scheduling.Properties.Appearance.Options.UseFont = True
        Me.chkIT1Scheduling.Properties.Caption = "Scheduling and Appointment Reminder System"
        Me.chkIT1Scheduling.Size = New System.Drawing.Size(350, 25)
        Me.chkIT1Scheduling.TabIndex = 10
        '
        'chkIT2BillingSystems
        '
        Me.chkIT2BillingSystems.Location = New System.Drawing.Point(35, 292)
        Me.chkIT2BillingSystems.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIT2BillingSystems.Name = "chkIT2BillingSystems"
        Me.chkIT2BillingSystems.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkIT2BillingSystems.Properties.Appearance.Options.UseFont = True
        Me.chkIT2BillingSystems.Properties.Caption = "Billing Systems"
        Me.chkIT2BillingSystems.Size = New System.Drawing.Size(198, 25)
        Me.chkIT2BillingSystems.TabIndex = 14
        '
        'chkIT1PracticeManagement
        '
        Me.chkIT1PracticeManagement.Location = New System.Drawing.Point(346, 102)
        Me.chkIT1PracticeManagement.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIT1PracticeManagement.Name = "chkIT1PracticeManagement"
        Me.chkIT1PracticeManagement.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkIT1PracticeManagement.Properties.Appearance.Options.UseFont = True
        Me.chkIT1PracticeManagement.Properties.Caption = "Practice Management System"
        Me.chkIT1PracticeManagement.Size = New System.Drawing.Size(262, 25)
        Me.chkIT1PracticeManagement.TabIndex = 4
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl11.Location = New System.Drawing.Point(3, 65)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(412, 21)
        Me.LabelControl11.TabIndex = 2
        Me.LabelControl11.Text = "What Health IT systems do you utilize (select all that apply)?"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl12.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl12.Location = New System.Drawing.Point(5, 12)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(245, 31)
        Me.LabelControl12.TabIndex = 0
        Me.LabelControl12.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl12.Text = "IT Systems and Network"
        '
        'IT1TxtPortal
        '
        Me.IT1TxtPortal.Enabled = False
        Me.IT1TxtPortal.EnterMoveNextControl = True
        Me.IT1TxtPortal.Location = New System.Drawing.Point(230, 214)
        Me.IT1TxtPortal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.IT1TxtPortal.Name = "IT1TxtPortal"
        Me.IT1TxtPortal.Properties.MaxLength = 20
        Me.IT1TxtPortal.Size = New System.Drawing.Size(323, 22)
        Me.IT1TxtPortal.TabIndex = 12
        '
        'chkIT1OnlineMedicalForm
        '
        Me.chkIT1OnlineMedicalForm.Location = New System.Drawing.Point(35, 182)
        Me.chkIT1OnlineMedicalForm.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIT1OnlineMedicalForm.Name = "chkIT1OnlineMedicalForm"
        Me.chkIT1OnlineMedicalForm.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkIT1OnlineMedicalForm.Properties.Appearance.Options.UseFont = True
        Me.chkIT1OnlineMedicalForm.Properties.Caption = "Online Patient Medical History Form"
        Me.chkIT1OnlineMedicalForm.Size = New System.Drawing.Size(286, 25)
        Me.chkIT1OnlineMedicalForm.TabIndex = 9
        '
        'chkIT1SecureEmail
        '
        Me.chkIT1SecureEmail.Location = New System.Drawing.Point(346, 156)
        Me.chkIT1SecureEmail.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIT1SecureEmail.Name = "chkIT1SecureEmail"
        Me.chkIT1SecureEmail.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkIT1SecureEmail.Properties.Appearance.Options.UseFont = True
        Me.chkIT1SecureEmail.Properties.Caption = "Secure Email and Messaging"
        Me.chkIT1SecureEmail.Size = New System.Drawing.Size(290, 25)
        Me.chkIT1SecureEmail.TabIndex = 8
        '
        'chkIT1PracticeWebSite
        '
        Me.chkIT1PracticeWebSite.Location = New System.Drawing.Point(346, 129)
        Me.chkIT1PracticeWebSite.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIT1PracticeWebSite.Name = "chkIT1PracticeWebSite"
        Me.chkIT1PracticeWebSite.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkIT1PracticeWebSite.Properties.Appearance.Options.UseFont = True
        Me.chkIT1PracticeWebSite.Properties.Caption = "Practice Web Site"
        Me.chkIT1PracticeWebSite.Size = New System.Drawing.Size(198, 25)
        Me.chkIT1PracticeWebSite.TabIndex = 6
        '
        'chkIT1ElectronicPrescribing
        '
        Me.chkIT1ElectronicPrescribing.Location = New System.Drawing.Point(34, 156)
        Me.chkIT1ElectronicPrescribing.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIT1ElectronicPrescribing.Name = "chkIT1ElectronicPrescribing"
        Me.chkIT1ElectronicPrescribing.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkIT1ElectronicPrescribing.Properties.Appearance.Options.UseFont = True
        Me.chkIT1ElectronicPrescribing.Properties.Caption = "Electronic Prescribing"
        Me.chkIT1ElectronicPrescribing.Size = New System.Drawing.Size(262, 25)
        Me.chkIT1ElectronicPrescribing.TabIndex = 7
        '
        'chkIT2ProvidersSpecify
        '
        Me.chkIT2ProvidersSpecify.Location = New System.Drawing.Point(34, 431)
        Me.chkIT2ProvidersSpecify.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIT2ProvidersSpecify.Name = "chkIT2ProvidersSpecify"
        Me.chkIT2ProvidersSpecify.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkIT2ProvidersSpecify.Properties.Appearance.Options.UseFont = True
        Me.chkIT2ProvidersSpecify.Properties.Caption = "Other Providers, Specify"
        Me.chkIT2ProvidersSpecify.Size = New System.Drawing.Size(213, 25)
        Me.chkIT2ProvidersSpecify.TabIndex = 23
        '
        'chkIT2CareRegistry
        '
        Me.chkIT2CareRegistry.Location = New System.Drawing.Point(310, 318)
        Me.chkIT2CareRegistry.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIT2CareRegistry.Name = "chkIT2CareRegistry"
        Me.chkIT2CareRegistry.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkIT2CareRegistry.Properties.Appearance.Options.UseFont = True
        Me.chkIT2CareRegistry.Properties.Caption = "Patient Care Registry"
        Me.chkIT2CareRegistry.Size = New System.Drawing.Size(198, 25)
        Me.chkIT2CareRegistry.TabIndex = 17
        '
        'chkIT2DictationSpecify
        '
        Me.chkIT2DictationSpecify.Location = New System.Drawing.Point(34, 502)
        Me.chkIT2DictationSpecify.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIT2DictationSpecify.Name = "chkIT2DictationSpecify"
        Me.chkIT2DictationSpecify.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkIT2DictationSpecify.Properties.Appearance.Options.UseFont = True
        Me.chkIT2DictationSpecify.Properties.Caption = "Voice Recognition/Dictation, Specify"
        Me.chkIT2DictationSpecify.Size = New System.Drawing.Size(286, 25)
        Me.chkIT2DictationSpecify.TabIndex = 27
        '
        'chkIT2DiseaseRegistry
        '
        Me.chkIT2DiseaseRegistry.Location = New System.Drawing.Point(35, 318)
        Me.chkIT2DiseaseRegistry.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIT2DiseaseRegistry.Name = "chkIT2DiseaseRegistry"
        Me.chkIT2DiseaseRegistry.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkIT2DiseaseRegistry.Properties.Appearance.Options.UseFont = True
        Me.chkIT2DiseaseRegistry.Properties.Caption = "Disease Registry "
        Me.chkIT2DiseaseRegistry.Size = New System.Drawing.Size(241, 25)
        Me.chkIT2DiseaseRegistry.TabIndex = 16
        '
        'chkIT2HospitalsSpecify
        '
        Me.chkIT2HospitalsSpecify.Location = New System.Drawing.Point(35, 399)
        Me.chkIT2HospitalsSpecify.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIT2HospitalsSpecify.Name = "chkIT2HospitalsSpecify"
        Me.chkIT2HospitalsSpecify.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkIT2HospitalsSpecify.Properties.Appearance.Options.UseFont = True
        Me.chkIT2HospitalsSpecify.Properties.Caption = "Hospitals, Specify"
        Me.chkIT2HospitalsSpecify.Size = New System.Drawing.Size(198, 25)
        Me.chkIT2HospitalsSpecify.TabIndex = 21
        '
        'chkIT2RadiologyCenters
        '
        Me.chkIT2RadiologyCenters.Location = New System.Drawing.Point(310, 345)
        Me.chkIT2RadiologyCenters.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIT2RadiologyCenters.Name = "chkIT2RadiologyCenters"
        Me.chkIT2RadiologyCenters.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkIT2RadiologyCenters.Properties.Appearance.Options.UseFont = True
        Me.chkIT2RadiologyCenters.Properties.Caption = "Radiology Centers"
        Me.chkIT2RadiologyCenters.Size = New System.Drawing.Size(198, 25)
        Me.chkIT2RadiologyCenters.TabIndex = 19
        '
        'chkIT2Labratories
        '
        Me.chkIT2Labratories.Location = New System.Drawing.Point(311, 292)
        Me.chkIT2Labratories.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIT2Labratories.Name = "chkIT2Labratories"
        Me.chkIT2Labratories.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkIT2Labratories.Properties.Appearance.Options.UseFont = True
        Me.chkIT2Labratories.Properties.Caption = "Labratories"
        Me.chkIT2Labratories.Size = New System.Drawing.Size(262, 25)
        Me.chkIT2Labratories.TabIndex = 15
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl14.Location = New System.Drawing.Point(3, 256)
        Me.LabelControl14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(521, 21)
        Me.LabelControl14.TabIndex = 13
        Me.LabelControl14.Text = "What Health IT systems do you need to interface with (select all that apply)?"
        '
        'IT2TxtHospitals
        '
        Me.IT2TxtHospitals.Enabled = False
        Me.IT2TxtHospitals.EnterMoveNextControl = True
        Me.IT2TxtHospitals.Location = New System.Drawing.Point(326, 401)
        Me.IT2TxtHospitals.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.IT2TxtHospitals.Name = "IT2TxtHospitals"
        Me.IT2TxtHospitals.Properties.MaxLength = 20
        Me.IT2TxtHospitals.Size = New System.Drawing.Size(318, 22)
        Me.IT2TxtHospitals.TabIndex = 22
        '
        'IT2TxtOtherProviders
        '
        Me.IT2TxtOtherProviders.Enabled = False
        Me.IT2TxtOtherProviders.EnterMoveNextControl = True
        Me.IT2TxtOtherProviders.Location = New System.Drawing.Point(326, 434)
        Me.IT2TxtOtherProviders.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.IT2TxtOtherProviders.Name = "IT2TxtOtherProviders"
        Me.IT2TxtOtherProviders.Properties.MaxLength = 20
        Me.IT2TxtOtherProviders.Size = New System.Drawing.Size(318, 22)
        Me.IT2TxtOtherProviders.TabIndex = 24
        '
        'IT2TxtDictation
        '
        Me.IT2TxtDictation.Enabled = False
        Me.IT2TxtDictation.EnterMoveNextControl = True
        Me.IT2TxtDictation.Location = New System.Drawing.Point(326, 504)
        Me.IT2TxtDictation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.IT2TxtDictation.Name = "IT2TxtDictation"
        Me.IT2TxtDictation.Properties.MaxLength = 20
        Me.IT2TxtDictation.Size = New System.Drawing.Size(318, 22)
        Me.IT2TxtDictation.TabIndex = 28
        '
        'chkIT2PharmaciesSpecify
        '
        Me.chkIT2PharmaciesSpecify.Location = New System.Drawing.Point(34, 467)
        Me.chkIT2PharmaciesSpecify.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIT2PharmaciesSpecify.Name = "chkIT2PharmaciesSpecify"
        Me.chkIT2PharmaciesSpecify.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkIT2PharmaciesSpecify.Properties.Appearance.Options.UseFont = True
        Me.chkIT2PharmaciesSpecify.Properties.Caption = "Pharmacies, Specify"
        Me.chkIT2PharmaciesSpecify.Size = New System.Drawing.Size(184, 25)
        Me.chkIT2PharmaciesSpecify.TabIndex = 25
        '
        'IT2TxtPharmacies
        '
        Me.IT2TxtPharmacies.Enabled = False
        Me.IT2TxtPharmacies.EnterMoveNextControl = True
        Me.IT2TxtPharmacies.Location = New System.Drawing.Point(326, 470)
        Me.IT2TxtPharmacies.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.IT2TxtPharmacies.Name = "IT2TxtPharmacies"
        Me.IT2TxtPharmacies.Properties.MaxLength = 20
        Me.IT2TxtPharmacies.Size = New System.Drawing.Size(318, 22)
        Me.IT2TxtPharmacies.TabIndex = 26
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl15.Location = New System.Drawing.Point(134, 1308)
        Me.LabelControl15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(0, 21)
        Me.LabelControl15.TabIndex = 67
        '
        'chkSpecialityIntegrativeMedicine
        '
        Me.chkSpecialityIntegrativeMedicine.Location = New System.Drawing.Point(49, 451)
        Me.chkSpecialityIntegrativeMedicine.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSpecialityIntegrativeMedicine.Name = "chkSpecialityIntegrativeMedicine"
        Me.chkSpecialityIntegrativeMedicine.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSpecialityIntegrativeMedicine.Properties.Appearance.Options.UseFont = True
        Me.chkSpecialityIntegrativeMedicine.Properties.Caption = "Integrative Medicine"
        Me.chkSpecialityIntegrativeMedicine.Size = New System.Drawing.Size(198, 25)
        Me.chkSpecialityIntegrativeMedicine.TabIndex = 19
        '
        'chkServicesInfusions
        '
        Me.chkServicesInfusions.Location = New System.Drawing.Point(32, 94)
        Me.chkServicesInfusions.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkServicesInfusions.Name = "chkServicesInfusions"
        Me.chkServicesInfusions.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkServicesInfusions.Properties.Appearance.Options.UseFont = True
        Me.chkServicesInfusions.Properties.Caption = "Infusions"
        Me.chkServicesInfusions.Size = New System.Drawing.Size(198, 25)
        Me.chkServicesInfusions.TabIndex = 4
        '
        'chkIT2InterfaceEClaims
        '
        Me.chkIT2InterfaceEClaims.Location = New System.Drawing.Point(35, 345)
        Me.chkIT2InterfaceEClaims.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIT2InterfaceEClaims.Name = "chkIT2InterfaceEClaims"
        Me.chkIT2InterfaceEClaims.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkIT2InterfaceEClaims.Properties.Appearance.Options.UseFont = True
        Me.chkIT2InterfaceEClaims.Properties.Caption = "Electronic Claims Submission"
        Me.chkIT2InterfaceEClaims.Size = New System.Drawing.Size(248, 25)
        Me.chkIT2InterfaceEClaims.TabIndex = 18
        '
        'chkIT2InterfaceEEligibility
        '
        Me.chkIT2InterfaceEEligibility.Location = New System.Drawing.Point(35, 371)
        Me.chkIT2InterfaceEEligibility.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIT2InterfaceEEligibility.Name = "chkIT2InterfaceEEligibility"
        Me.chkIT2InterfaceEEligibility.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkIT2InterfaceEEligibility.Properties.Appearance.Options.UseFont = True
        Me.chkIT2InterfaceEEligibility.Properties.Caption = "Electronic Eligibility Checking"
        Me.chkIT2InterfaceEEligibility.Size = New System.Drawing.Size(241, 25)
        Me.chkIT2InterfaceEEligibility.TabIndex = 20
        '
        'PanelITSystemsAndNetwork
        '
        Me.PanelITSystemsAndNetwork.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.LabelControl12)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.chkIT2InterfaceEClaims)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.LabelControl9)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.chkIT2InterfaceEEligibility)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.LabelControl11)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.chkIT1PracticeManagement)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.chkIT1Scheduling)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.IT2TxtPharmacies)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.chkIT1ElectronicEligibility)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.chkIT2PharmaciesSpecify)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.chkIT1PortalSpecify)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.IT2TxtDictation)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.chkIT1ElectronicClaims)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.IT2TxtOtherProviders)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.IT1TxtPortal)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.IT2TxtHospitals)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.chkIT1ElectronicPrescribing)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.chkIT2ProvidersSpecify)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.chkIT1PracticeWebSite)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.chkIT2CareRegistry)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.chkIT1SecureEmail)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.chkIT2DictationSpecify)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.chkIT1OnlineMedicalForm)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.chkIT2DiseaseRegistry)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.LabelControl14)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.chkIT2HospitalsSpecify)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.chkIT2BillingSystems)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.chkIT2RadiologyCenters)
        Me.PanelITSystemsAndNetwork.Controls.Add(Me.chkIT2Labratories)
        Me.PanelITSystemsAndNetwork.Location = New System.Drawing.Point(19, 951)
        Me.PanelITSystemsAndNetwork.Name = "PanelITSystemsAndNetwork"
        Me.PanelITSystemsAndNetwork.Size = New System.Drawing.Size(737, 553)
        Me.PanelITSystemsAndNetwork.TabIndex = 72
        '
        'PanelServices
        '
        Me.PanelServices.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelServices.Controls.Add(Me.chkServicePhysicalTherapy)
        Me.PanelServices.Controls.Add(Me.txtServiceOther)
        Me.PanelServices.Controls.Add(Me.chkServicesInfusions)
        Me.PanelServices.Controls.Add(Me.LabelControl7)
        Me.PanelServices.Controls.Add(Me.LabelControl5)
        Me.PanelServices.Controls.Add(Me.chkServiceLaboratory)
        Me.PanelServices.Controls.Add(Me.chkServiceRadiology)
        Me.PanelServices.Controls.Add(Me.chkServicePharmacy)
        Me.PanelServices.Controls.Add(Me.chkServiceOther)
        Me.PanelServices.Controls.Add(Me.chkServiceDiagnosticTests)
        Me.PanelServices.Location = New System.Drawing.Point(19, 746)
        Me.PanelServices.Name = "PanelServices"
        Me.PanelServices.Size = New System.Drawing.Size(737, 186)
        Me.PanelServices.TabIndex = 73
        '
        'devLabelPageTitle
        '
        Me.devLabelPageTitle.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLabelPageTitle.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.devLabelPageTitle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLabelPageTitle.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.devLabelPageTitle.Location = New System.Drawing.Point(19, 27)
        Me.devLabelPageTitle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLabelPageTitle.Name = "devLabelPageTitle"
        Me.devLabelPageTitle.Size = New System.Drawing.Size(101, 31)
        Me.devLabelPageTitle.TabIndex = 1
        Me.devLabelPageTitle.Tag = "AUTO_PAGETITLE"
        Me.devLabelPageTitle.Text = "Page Title"
        '
        'lblInstruction
        '
        Me.lblInstruction.AllowHtmlString = True
        Me.lblInstruction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInstruction.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstruction.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInstruction.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblInstruction.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInstruction.Location = New System.Drawing.Point(19, 63)
        Me.lblInstruction.MinimumSize = New System.Drawing.Size(600, 37)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(733, 37)
        Me.lblInstruction.TabIndex = 69
        Me.lblInstruction.Tag = "AUTO_STEPINSTRUCTION"
        Me.lblInstruction.Text = "<Step instruction text read from db>"
        '
        'devLookupFiscalStartMonth
        '
        Me.devLookupFiscalStartMonth.Location = New System.Drawing.Point(51, 683)
        Me.devLookupFiscalStartMonth.Name = "devLookupFiscalStartMonth"
        Me.devLookupFiscalStartMonth.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.devLookupFiscalStartMonth.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.devLookupFiscalStartMonth.Properties.Appearance.Options.UseForeColor = True
        Me.devLookupFiscalStartMonth.Properties.Appearance.Options.UseTextOptions = True
        Me.devLookupFiscalStartMonth.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.devLookupFiscalStartMonth.Properties.AppearanceDropDown.Options.UseTextOptions = True
        Me.devLookupFiscalStartMonth.Properties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.devLookupFiscalStartMonth.Properties.AppearanceDropDownHeader.Options.UseTextOptions = True
        Me.devLookupFiscalStartMonth.Properties.AppearanceDropDownHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.devLookupFiscalStartMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.devLookupFiscalStartMonth.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Display", "Month", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.devLookupFiscalStartMonth.Properties.DisplayMember = "Display"
        Me.devLookupFiscalStartMonth.Properties.DropDownRows = 12
        Me.devLookupFiscalStartMonth.Properties.NullText = ""
        Me.devLookupFiscalStartMonth.Properties.ShowFooter = False
        Me.devLookupFiscalStartMonth.Properties.ShowHeader = False
        Me.devLookupFiscalStartMonth.Properties.ShowLines = False
        Me.devLookupFiscalStartMonth.Properties.ShowPopupShadow = False
        Me.devLookupFiscalStartMonth.Properties.ValueMember = "Value"
        Me.devLookupFiscalStartMonth.Size = New System.Drawing.Size(221, 22)
        Me.devLookupFiscalStartMonth.TabIndex = 28
        Me.devLookupFiscalStartMonth.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl8.Appearance.Image = My.Resources.Resources.info20_blue
        Me.LabelControl8.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl8.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl8.Location = New System.Drawing.Point(19, 644)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(336, 24)
        Me.LabelControl8.TabIndex = 27
        Me.LabelControl8.Text = "*In which month does your fiscal year begin?"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl10.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl10.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl10.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl10.Location = New System.Drawing.Point(19, 609)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(107, 31)
        Me.LabelControl10.TabIndex = 26
        Me.LabelControl10.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl10.Text = "Fiscal Year"
        '
        'ToolTipController1
        '
        Me.ToolTipController1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolTipController1.Appearance.Options.UseBackColor = True
        '
        'CommonStepOperational
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "CommonStepOperational"
        Me.Size = New System.Drawing.Size(782, 1627)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.txtSpecialityOther.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOrganizationType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOtherOrganization.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSpecialityDermatology.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSpecialityDiagnosticRadiology.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSpecialityOther.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkServiceOther.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkServicePhysicalTherapy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkServicePharmacy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkServiceRadiology.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkServiceLaboratory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServiceOther.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkServiceDiagnosticTests.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSpecialityGeriatricMedicine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSpecialityFamilyPractice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSpecialityEmergencyMedicine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSpecialityUrgentCare.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSpecialitySurgery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSpecialityRadiationOncology.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSpecialityPlasticReconstructiveSurgery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSpecialityOrthopedicSurgery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSpecialityOphthalmology.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSpecialtyPediatrics.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSpecialitiesOBGYN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSpecialtyInternalMedicine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIT1ElectronicClaims.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIT1PortalSpecify.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIT1ElectronicEligibility.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIT1Scheduling.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIT2BillingSystems.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIT1PracticeManagement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IT1TxtPortal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIT1OnlineMedicalForm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIT1SecureEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIT1PracticeWebSite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIT1ElectronicPrescribing.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIT2ProvidersSpecify.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIT2CareRegistry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIT2DictationSpecify.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIT2DiseaseRegistry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIT2HospitalsSpecify.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIT2RadiologyCenters.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIT2Labratories.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IT2TxtHospitals.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IT2TxtOtherProviders.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IT2TxtDictation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIT2PharmaciesSpecify.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IT2TxtPharmacies.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSpecialityIntegrativeMedicine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkServicesInfusions.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIT2InterfaceEClaims.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIT2InterfaceEEligibility.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelITSystemsAndNetwork, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelITSystemsAndNetwork.ResumeLayout(False)
        Me.PanelITSystemsAndNetwork.PerformLayout()
        CType(Me.PanelServices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelServices.ResumeLayout(False)
        Me.PanelServices.PerformLayout()
        CType(Me.devLookupFiscalStartMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
