Imports DevExpress.XtraEditors
Imports DevExpress.Utils

''' <summary>
''' Each of the six sections is tied to one key string, used both as the saved response key and as
''' the help lookup key; changing a key in one place but not the others splits a section's saved
''' answer from its help tip.
''' </summary>
Public Class VendorSelectionStepEHRPlan1
    Inherits ToolStepControl

    ''' <summary>
    ''' InitializeComponent runs only after the base constructor returns, so the memos and links
    ''' don't exist yet while the base constructor runs.
    ''' </summary>
    Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Saved responses are loaded into the memos first; then the step title is set and the tagged
    ''' controls are configured.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Load previously saved responses
        LoadData()

        ' More information about what data is being entered in this step
        Me.StepTitle = "My Practice"


        ' Configure enabled/disabled status of tagged controls
        AutoConfigureTaggedControls(False, False, False, False, False)

    End Sub

    ''' <summary>
    ''' Each memo is filled from the VendorSelection responses under its key. The keys and the
    ''' trailing 1 must match the ones SaveData writes, or a saved answer won't come back on reload.
    ''' </summary>
    Public Overrides Sub LoadData()
        ' Load the contents of the controls with the previously saved responses to the tool
        devMemoOrg.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_ehr_org", 1)
        devMemoPopulation.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_ehr_population", 1)
        devMemoPayerMix.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_ehr_pay", 1)
        devMemoLocation.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_ehr_location", 1)
        devMemoNetwork.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_ehr_network", 1)
        devMemoStaffMix.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_ehr_staffmix", 1)

    End Sub

    ''' <summary>
    ''' Each memo's EditValue is converted with CStr and written under the same key and trailing 1
    ''' that LoadData reads back.
    ''' </summary>
    Public Overrides Sub SaveData()
        ' Any step-level processing, like saving user's responses to this step
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_ehr_org", CStr(devMemoOrg.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_ehr_population", CStr(devMemoPopulation.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_ehr_pay", CStr(devMemoPayerMix.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_ehr_location", CStr(devMemoLocation.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_ehr_network", CStr(devMemoNetwork.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_ehr_staffmix", CStr(devMemoStaffMix.EditValue), 1)

    End Sub

    ''' <summary>
    ''' This step never blocks a save, because every memo is accepted as it is, including an empty
    ''' one.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        ' Insert specific data validation here.  This function is called before 
        ' saving the data.

        Return True

    End Function

    Public Sub Print()

    End Sub

#Region "Help Tips"
    ''' <summary>
    ''' One handler serves all six section labels. It picks the help topic by the clicked label's
    ''' Name string, so renaming a label in the designer needs the matching Case renamed too.
    ''' </summary>
    Private Sub DisplayToolTip(sender As System.Object, e As System.EventArgs) Handles lblOrganizationSpeciality.Click, lblPatientPopulation.Click, lblPayerMix.Click, lblGeographicLocation.Click, lblReferralNetwork.Click, lblStaffingMix.Click
        Dim theHelpArgs As New ToolTipControllerShowEventArgs()
        Dim theHelpText As String = ""
        Dim theHelpTitle As String = ""
        Dim theHelpImagePath As String = ""

        ' If no Case matches, the title stays "" and the text stays "". The placeholder check
        ' below then shows "No help found for this topic." under an empty title.
        Select Case CType(sender, Control).Name
            Case "lblOrganizationSpeciality"
                theHelpTitle = "Organization or Speciality"
                ' Help comes from the Help lookup under the same key the section's response is
                ' saved with. It is stored as RTF and flattened to plain text for the tooltip.
                theHelpText = ConvertRTFToText(ToolInstance.DB.GetLookupValue(Common.Tools.Help, "practice_ehr_org"))
            Case "lblPatientPopulation"
                theHelpTitle = "Patient Population"
                theHelpText = ConvertRTFToText(ToolInstance.DB.GetLookupValue(Common.Tools.Help, "practice_ehr_population"))
            Case "lblPayerMix"
                theHelpTitle = "Payer Mix"
                theHelpText = ConvertRTFToText(ToolInstance.DB.GetLookupValue(Common.Tools.Help, "practice_ehr_pay"))
            Case "lblGeographicLocation"
                theHelpTitle = "Geographic Location"
                theHelpText = ConvertRTFToText(ToolInstance.DB.GetLookupValue(Common.Tools.Help, "practice_ehr_location"))
            Case "lblReferralNetwork"
                theHelpTitle = "Referral Network"
                theHelpText = ConvertRTFToText(ToolInstance.DB.GetLookupValue(Common.Tools.Help, "practice_ehr_network"))
            Case "lblStaffingMix"
                theHelpTitle = "Staffing Mix"
                theHelpText = ConvertRTFToText(ToolInstance.DB.GetLookupValue(Common.Tools.Help, "practice_ehr_staffmix"))
        End Select

        ' An empty lookup result after RTF conversion, or an unmatched label, falls through to
        ' this placeholder, so the tooltip is never blank.
        If theHelpText = "" Then
            theHelpText = "No help found for this topic."
            theHelpImagePath = ""
        End If

        ' ConfigureSuperToolTip fills theHelpArgs with the title and text. It must run before
        ' ShowHint, or the hint is shown with empty arguments.
        ConfigureSuperToolTip(ToolTipController1, theHelpArgs, theHelpTitle, theHelpText, theHelpImagePath, Nothing)

        ' Show the formatted SuperToolTip.
        ToolTipController1.ShowHint(theHelpArgs)
    End Sub
#End Region

#Region "Insert Profile Links"
    ''' <summary>
    ''' Each link passes its section's field from the enum, its own memo and the database to
    ''' InsertSampleText. There are five links for six memos; the referral network memo has none and
    ''' is filled only by typing.
    ''' </summary>
    Private Sub devLinkInsertOrganizationOrSpecialty_OpenLink(sender As System.Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devLinkInsertOrganizationOrSpecialty.OpenLink
        VendorSelectionCommon.InsertSampleText(VendorSelectionCommon.VendorSelectionCalculatedInsertSampleTextFields.OrgOrSpecialty, devMemoOrg, ToolInstance.DB)
    End Sub

    Private Sub devLinkInsertPatientPopulation_OpenLink(sender As System.Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devLinkInsertPatientPopulation.OpenLink
        VendorSelectionCommon.InsertSampleText(VendorSelectionCommon.VendorSelectionCalculatedInsertSampleTextFields.PatientPopulation, devMemoPopulation, ToolInstance.DB)
    End Sub

    Private Sub devLinkInsertPayerMix_OpenLink(sender As System.Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devLinkInsertPayerMix.OpenLink
        VendorSelectionCommon.InsertSampleText(VendorSelectionCommon.VendorSelectionCalculatedInsertSampleTextFields.PayerMix, devMemoPayerMix, ToolInstance.DB)
    End Sub

    Private Sub devLinkInsertLocation_OpenLink(sender As System.Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devLinkInsertLocation.OpenLink
        VendorSelectionCommon.InsertSampleText(VendorSelectionCommon.VendorSelectionCalculatedInsertSampleTextFields.GeographicalLocation, devMemoLocation, ToolInstance.DB)
    End Sub

    Private Sub devLinkInsertStaffingMix_OpenLink(sender As System.Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devLinkInsertStaffingMix.OpenLink
        VendorSelectionCommon.InsertSampleText(VendorSelectionCommon.VendorSelectionCalculatedInsertSampleTextFields.StaffingMix, devMemoStaffMix, ToolInstance.DB)
    End Sub
#End Region

End Class
