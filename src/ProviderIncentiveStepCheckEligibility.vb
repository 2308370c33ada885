''' <summary>
''' Wizard step with two yes/no lookups and one state lookup, each saved as a response with 1 as the
''' last argument.
''' </summary>
Public Class ProviderIncentiveStepCheckEligibility
    Inherits ToolStepControl

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The lookup lists get their data sources before LoadData sets EditValue, so a reloaded value
    ''' has rows it can match. AutoConfigureTaggedControls runs last, once the controls hold their
    ''' data.
    ''' </summary>
    Private Sub Provider_Incentive_Eligibility_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        StepTitle = "Check Eligibility"
        HidePageTitleInToolBanner = True
        LoadInstructions()
        LoadDropdowns()
        LoadStates()
        LoadData()
        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

    Public Sub LoadInstructions()
        lblInstruction.Text = ToolInstance.DB.GetLookupValue(Common.Tools.ProviderIncentive, "provider_incentive_eligbility_instruction")
    End Sub

    Public Overrides Sub LoadData()
        ' Each key must match the one SaveData uses, or a saved answer will not come back.
        cmbMedicaidProvider.EditValue = ToolInstance.DB.GetResponse(Common.Tools.ProviderIncentive, "Provider_Medicaid", 1)
        cmbMedicareProvider.EditValue = ToolInstance.DB.GetResponse(Common.Tools.ProviderIncentive, "Provider_Medicare", 1)
        cmbState.EditValue = ToolInstance.DB.GetResponse(Common.Tools.ProviderIncentive, "Provider_State", 1)
    End Sub
    Public Overrides Sub SaveData()
        ToolInstance.DB.SaveResponse(Common.Tools.ProviderIncentive, "Provider_Medicaid", Common.CNullToStr(cmbMedicaidProvider.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ProviderIncentive, "Provider_Medicare", Common.CNullToStr(cmbMedicareProvider.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ProviderIncentive, "Provider_State", Common.CNullToStr(cmbState.EditValue), 1)
    End Sub

    Private Sub LoadStates()
        ' Rows need a State field, because the designer uses it as both DisplayMember and
        ' ValueMember.
        cmbState.Properties.DataSource = ToolInstance.DB.GetStates
    End Sub
    Private Sub LoadDropdowns()
        ' Rows need Display and Value fields, which the designer sets as DisplayMember and
        ' ValueMember.
        cmbMedicaidProvider.Properties.DataSource = ToolInstance.DB.GetYesNoValues
        cmbMedicareProvider.Properties.DataSource = ToolInstance.DB.GetYesNoValues
    End Sub

    Public Overrides Function ValidateData() As Boolean
        ' The empty branches fall through to the message. The first catches a missing yes/no
        ' answer and the second a missing state, so the step passes only when all three have
        ' values.
        If IsDBNullOrNothingOrEmpty(cmbMedicaidProvider.EditValue) OrElse IsDBNullOrNothingOrEmpty(cmbMedicareProvider.EditValue) Then
        ElseIf IsDBNullOrNothingOrEmpty(cmbState.EditValue) Then
        Else
            Return True
        End If
        ShowMessage(Common.Tools.PracticeProfile, "Please answer all questions to continue.", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        Return False
    End Function
End Class
