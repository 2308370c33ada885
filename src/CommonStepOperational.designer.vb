<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommonStepOperational
    Inherits RendaVia.ToolStepControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtSpecialityOther As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbOrganizationType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtOtherOrganization As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkSpecialityOther As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSpecialityDiagnosticRadiology As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSpecialityDermatology As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkServiceDiagnosticTests As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkServiceOther As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkServicePhysicalTherapy As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkServicePharmacy As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkServiceRadiology As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkServiceLaboratory As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtServiceOther As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkSpecialityUrgentCare As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSpecialitySurgery As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSpecialityRadiationOncology As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSpecialityPlasticReconstructiveSurgery As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSpecialityOrthopedicSurgery As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSpecialityOphthalmology As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSpecialtyPediatrics As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSpecialitiesOBGYN As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSpecialtyInternalMedicine As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSpecialityGeriatricMedicine As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSpecialityFamilyPractice As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSpecialityEmergencyMedicine As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents IT2TxtPharmacies As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkIT2PharmaciesSpecify As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents IT2TxtDictation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IT2TxtOtherProviders As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IT2TxtHospitals As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkIT2ProvidersSpecify As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIT2CareRegistry As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIT2DictationSpecify As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIT2DiseaseRegistry As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIT2HospitalsSpecify As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIT2RadiologyCenters As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIT2Labratories As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkIT1OnlineMedicalForm As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIT1SecureEmail As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIT1PracticeWebSite As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIT1ElectronicPrescribing As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents IT1TxtPortal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkIT1ElectronicClaims As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIT1PortalSpecify As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIT1ElectronicEligibility As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIT1Scheduling As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIT2BillingSystems As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIT1PracticeManagement As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkSpecialityIntegrativeMedicine As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkServicesInfusions As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIT2InterfaceEClaims As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIT2InterfaceEEligibility As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelITSystemsAndNetwork As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelServices As DevExpress.XtraEditors.PanelControl
    Friend WithEvents devLabelPageTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devLookupFiscalStartMonth As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
End Class
