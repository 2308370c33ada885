Imports DevExpress.XtraEditors

''' <summary>
''' Wizard step holding the payer-mix percentages and the incentive-program choices; every answer is
''' read and written under RendaVia.Common.Tools.SharedNotToolSpecific with the same keys,
''' whichever tool hosts the step.
''' </summary>
Public Class CommonStepPayerMix

    ''' <summary>
    ''' The hosting tool goes to the base constructor before InitializeComponent builds the controls
    ''' that the handlers below read.
    ''' </summary>
    Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The title depends only on the host tool's Name: "PracticeProfileTool" gets the combined
    ''' title and hides the page title in the tool banner, while every other tool gets "Incentive
    ''' Programs".
    ''' </summary>
    Private Sub PracticeProfileStepPatients_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If Me.ToolInstance.Name = "PracticeProfileTool" Then
            Me.StepTitle = "Payer Mix and Incentives"
            Me.HidePageTitleInToolBanner = True
        Else
            Me.StepTitle = "Incentive Programs"
        End If

        ' Under "ContinuousImprovementTool" the payer panel is hidden and the incentive panel is
        ' moved up to Top 60 to fill the space; because ValidateData tests PanelPayerMix.Visible,
        ' hiding the panel also drops the 100% rule for that tool.
        Select Case Me.ToolInstance.Name
            Case "ContinuousImprovementTool"
                Me.PanelPayerMix.Visible = False
                Me.PanelIncentivePrograms.Top = 60
                Me.OverrideScrollMessageScrollHeight = 100
                Me.OverrideScrollMessageResizeHeight = 450
            Case Else
                Me.PanelPayerMix.Visible = True
        End Select

        ' LoadData runs after panel visibility is settled; its assignments raise the
        ' EditValueChanged and CheckedChanged handlers, so the total label and the enabled state
        ' of the two "specify" boxes match the stored answers before the step is shown.
        LoadInstructions()
        Me.LoadData()

        Me.AutoConfigureTaggedControls(False, False, False, False, False)
     
    End Sub


    ''' <summary>
    ''' The instruction comes from the lookup key "payers_instruction" and replaces the placeholder
    ''' text; lblInstruction allows HTML strings and sizes itself vertically, so longer text pushes
    ''' no other control.
    ''' </summary>
    Public Sub LoadInstructions()

        Me.lblInstruction.Text = ToolInstance.DB.GetLookupValue(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_instruction")

    End Sub

    ''' <summary>
    ''' Spin edits take the stored response directly as EditValue; a check box is ticked only when
    ''' its stored response equals "1", so any other value leaves it clear.
    ''' </summary>
    Public Overrides Sub LoadData()

        Me.SpinEditIndemnity.EditValue = ToolInstance.DB.GetResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_indemnity", 1)
        Me.SpinEditUninsured.EditValue = ToolInstance.DB.GetResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_uninsured", 1)
        Me.SpinEditHMO.EditValue = ToolInstance.DB.GetResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_hmo", 1)
        Me.SpinEditMedicaid.EditValue = ToolInstance.DB.GetResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_medicaid", 1)
        Me.SpinEditMedicare.EditValue = ToolInstance.DB.GetResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_medicare", 1)
        Me.SpinEditPPO.EditValue = ToolInstance.DB.GetResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_ppo", 1)
        ' The "Other" payer percentage is stored under "payers_other_type", while "payers_other"
        ' holds the Other-programs check box, so the two keys must not be swapped.
        Me.SpinEditOther.EditValue = ToolInstance.DB.GetResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_other_type", 1)

        ' Setting Checked raises the CheckedChanged handlers, so a ticked Pay for Performance or
        ' Other box enables its text box before the text is loaded below.
        Me.ChkComprehensive.Checked = IIf(ToolInstance.DB.GetResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_comprehensive", 1) = "1", True, False)
        Me.ChkMedicarePrescribing.Checked = IIf(ToolInstance.DB.GetResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_medicare_prescribing", 1) = "1", True, False)
        Me.ChkMedicaidMU1.Checked = IIf(ToolInstance.DB.GetResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_medicaid_mu1", 1) = "1", True, False)
        Me.ChkMedicaidMU2.Checked = IIf(ToolInstance.DB.GetResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_medicaid_mu2", 1) = "1", True, False)
        Me.ChkMedicareMU1.Checked = IIf(ToolInstance.DB.GetResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_medicare_mu1", 1) = "1", True, False)
        Me.ChkMedicareMU2.Checked = IIf(ToolInstance.DB.GetResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_medicare_mu2", 1) = "1", True, False)
        Me.ChkPayforPerformance.Checked = IIf(ToolInstance.DB.GetResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_pay_performance", 1) = "1", True, False)
        Me.ChkMedicareQualityReport.Checked = IIf(ToolInstance.DB.GetResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_medicare_quality_report", 1) = "1", True, False)
        Me.ChkMedicareSharedSaving.Checked = IIf(ToolInstance.DB.GetResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_medicare_shared_saving", 1) = "1", True, False)
        Me.ChkPCMH.Checked = IIf(ToolInstance.DB.GetResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_PCMH", 1) = "1", True, False)
        Me.ChkACO.Checked = IIf(ToolInstance.DB.GetResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_ACO", 1) = "1", True, False)
        Me.ChkOther.Checked = IIf(ToolInstance.DB.GetResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_other", 1) = "1", True, False)

        Me.TxtOther.Text = ToolInstance.DB.GetResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_other_text", 1)
        Me.txtPayForPerformanceOther.Text = ToolInstance.DB.GetResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_pay_performance_other", 1)

    End Sub

    ''' <summary>
    ''' A ticked box is saved as "1" and a clear one as an empty string, matching the "1" test in
    ''' LoadData; free text is saved as typed, and each percentage as CStr of its EditValue, e.g. 25
    ''' is saved as "25".
    ''' </summary>
    Public Overrides Sub SaveData()

        ToolInstance.DB.SaveResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_comprehensive", CStr(IIf(Me.ChkComprehensive.Checked, "1", "")), 1)
        ToolInstance.DB.SaveResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_medicare_prescribing", CStr(IIf(Me.ChkMedicarePrescribing.Checked, "1", "")), 1)
        ToolInstance.DB.SaveResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_medicaid_mu1", CStr(IIf(Me.ChkMedicaidMU1.Checked, "1", "")), 1)
        ToolInstance.DB.SaveResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_medicaid_mu2", CStr(IIf(Me.ChkMedicaidMU2.Checked, "1", "")), 1)
        ToolInstance.DB.SaveResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_medicare_mu1", CStr(IIf(Me.ChkMedicareMU1.Checked, "1", "")), 1)
        ToolInstance.DB.SaveResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_medicare_mu2", CStr(IIf(Me.ChkMedicareMU2.Checked, "1", "")), 1)
        ToolInstance.DB.SaveResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_pay_performance", CStr(IIf(Me.ChkPayforPerformance.Checked, "1", "")), 1)
        ToolInstance.DB.SaveResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_medicare_quality_report", CStr(IIf(Me.ChkMedicareQualityReport.Checked, "1", "")), 1)
        ToolInstance.DB.SaveResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_medicare_shared_saving", CStr(IIf(Me.ChkMedicareSharedSaving.Checked, "1", "")), 1)
        ToolInstance.DB.SaveResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_PCMH", CStr(IIf(Me.ChkPCMH.Checked, "1", "")), 1)
        ToolInstance.DB.SaveResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_ACO", CStr(IIf(Me.ChkACO.Checked, "1", "")), 1)
        ToolInstance.DB.SaveResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_other", CStr(IIf(Me.ChkOther.Checked, "1", "")), 1)

        ToolInstance.DB.SaveResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_pay_performance_other", Me.txtPayForPerformanceOther.Text, 1)
        ToolInstance.DB.SaveResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_other_text", Me.TxtOther.Text, 1)
        ToolInstance.DB.SaveResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_indemnity", CStr(Me.SpinEditIndemnity.EditValue), 1)
        ToolInstance.DB.SaveResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_ppo", CStr(Me.SpinEditPPO.EditValue), 1)
        ToolInstance.DB.SaveResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_hmo", CStr(Me.SpinEditHMO.EditValue), 1)
        ToolInstance.DB.SaveResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_medicare", CStr(Me.SpinEditMedicare.EditValue), 1)
        ToolInstance.DB.SaveResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_medicaid", CStr(Me.SpinEditMedicaid.EditValue), 1)
        ToolInstance.DB.SaveResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_uninsured", CStr(Me.SpinEditUninsured.EditValue), 1)
        ToolInstance.DB.SaveResponse(RendaVia.Common.Tools.SharedNotToolSpecific, "payers_other_type", CStr(Me.SpinEditOther.EditValue), 1)

    End Sub

    ''' <summary>
    ''' Every failed rule appends its own line ending in vbCrLf, so the user sees all problems in
    ''' one dialog; the result is True only when no rule failed.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        Dim msg As String = ""

        ' The test is exact equality on whole percentages: 40+30+20+10 passes, while totals of 90
        ' or 110 both fail.
        If Me.PanelPayerMix.Visible Then
            'percent as whole number and must equal 100
            If CalculateTotalPayMix() <> 100 Then
                msg &= "Please specify a payer mix that equals 100%." & vbCrLf
            End If
        End If

        ' Stage 1 and Stage 2 of the same program cannot both be ticked; the same rule is applied
        ' separately to the Medicaid and the Medicare pairs, and either box alone passes.
        If Me.ChkMedicaidMU1.Checked And Me.ChkMedicaidMU2.Checked Then
            msg &= "Please select either Medicaid MU 1 or Medicaid MU 2." & vbCrLf
        End If

        If Me.ChkMedicareMU1.Checked And Me.ChkMedicareMU2.Checked Then
            msg &= "Please select either Medicare MU 1 or Medicare MU 2." & vbCrLf
        End If

        ' A ticked "specify" box needs text that is not blank after Trim, so an entry of spaces
        ' alone still fails.
        If Me.ChkPayforPerformance.Checked And Me.txtPayForPerformanceOther.Text.Trim = "" Then
            msg &= "Please specify an other pay for performance program." & vbCrLf
        End If

        If Me.ChkOther.Checked And Me.TxtOther.Text.Trim = "" Then
            msg &= "Please specify an other private program." & vbCrLf
        End If

        ' The dialog is always raised under the PracticeProfile tool id, whichever tool hosts the
        ' step.
        If msg <> "" Then
            Common.ShowMessage(RendaVia.Common.Tools.PracticeProfile, msg, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Unticking disables and empties the text box, so SaveData stores an empty string for a
    ''' program not taken; ticking only enables it and keeps any existing text.
    ''' </summary>
    Private Sub chkPayforPerformance_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPayforPerformance.CheckedChanged

        If ChkPayforPerformance.Checked = True Then
            txtPayForPerformanceOther.Enabled = True
        Else
            txtPayForPerformanceOther.Enabled = False
            txtPayForPerformanceOther.Text = ""
        End If

        Common.SetDataFieldColors(txtPayForPerformanceOther)

    End Sub

    ''' <summary>
    ''' Same rule as the Pay for Performance box, applied to TxtOther.
    ''' </summary>
    Private Sub ChkOther_CheckedChanged(sender As Object, e As EventArgs) Handles ChkOther.CheckedChanged

        If ChkOther.Checked = True Then
            TxtOther.Enabled = True
        Else
            TxtOther.Enabled = False
            TxtOther.Text = ""
        End If

        Common.SetDataFieldColors(TxtOther)

    End Sub

    ''' <summary>
    ''' Each of the seven spin handlers recomputes the full sum from every editor rather than
    ''' adjusting by the change, so the label stays right whichever editor moved; since + binds
    ''' tighter than &amp;, the sum is taken first and "%" appended, e.g. 40+30+20+10+0+0+0 gives
    ''' "100%".
    ''' </summary>
    Private Sub SpinEditIndemnity_EditValueChanged(sender As Object, e As EventArgs) Handles SpinEditIndemnity.EditValueChanged

        Me.lblPayerTotal.Text = SpinEditIndemnity.EditValue + SpinEditPPO.EditValue + SpinEditHMO.EditValue _
            + SpinEditMedicare.EditValue + SpinEditMedicaid.EditValue + SpinEditUninsured.EditValue _
            + SpinEditOther.EditValue & "%"

    End Sub

    Private Sub SpinEditPPO_EditValueChanged(sender As Object, e As EventArgs) Handles SpinEditPPO.EditValueChanged

        Me.lblPayerTotal.Text = SpinEditIndemnity.EditValue + SpinEditPPO.EditValue + SpinEditHMO.EditValue _
            + SpinEditMedicare.EditValue + SpinEditMedicaid.EditValue + SpinEditUninsured.EditValue _
            + SpinEditOther.EditValue & "%"

    End Sub

    Private Sub SpinEditHMO_EditValueChanged(sender As Object, e As EventArgs) Handles SpinEditHMO.EditValueChanged

        Me.lblPayerTotal.Text = SpinEditIndemnity.EditValue + SpinEditPPO.EditValue + SpinEditHMO.EditValue _
            + SpinEditMedicare.EditValue + SpinEditMedicaid.EditValue + SpinEditUninsured.EditValue _
            + SpinEditOther.EditValue & "%"

    End Sub

    Private Sub SpinEditMedicare_EditValueChanged(sender As Object, e As EventArgs) Handles SpinEditMedicare.EditValueChanged

        Me.lblPayerTotal.Text = SpinEditIndemnity.EditValue + SpinEditPPO.EditValue + SpinEditHMO.EditValue _
            + SpinEditMedicare.EditValue + SpinEditMedicaid.EditValue + SpinEditUninsured.EditValue _
            + SpinEditOther.EditValue & "%"

    End Sub

    Private Sub SpinEditMedicaid_EditValueChanged(sender As Object, e As EventArgs) Handles SpinEditMedicaid.EditValueChanged

        Me.lblPayerTotal.Text = SpinEditIndemnity.EditValue + SpinEditPPO.EditValue + SpinEditHMO.EditValue _
            + SpinEditMedicare.EditValue + SpinEditMedicaid.EditValue + SpinEditUninsured.EditValue _
            + SpinEditOther.EditValue & "%"

    End Sub

    Private Sub SpinEditUninsured_EditValueChanged(sender As Object, e As EventArgs) Handles SpinEditUninsured.EditValueChanged

        Me.lblPayerTotal.Text = SpinEditIndemnity.EditValue + SpinEditPPO.EditValue + SpinEditHMO.EditValue _
            + SpinEditMedicare.EditValue + SpinEditMedicaid.EditValue + SpinEditUninsured.EditValue _
            + SpinEditOther.EditValue & "%"

    End Sub

    ''' <summary>
    ''' The Other editor feeds the same total as the named payers and is saved under
    ''' "payers_other_type".
    ''' </summary>
    Private Sub SpinEditOther_EditValueChanged(sender As Object, e As EventArgs) Handles SpinEditOther.EditValueChanged

        Me.lblPayerTotal.Text = SpinEditIndemnity.EditValue + SpinEditPPO.EditValue + SpinEditHMO.EditValue _
            + SpinEditMedicare.EditValue + SpinEditMedicaid.EditValue + SpinEditUninsured.EditValue _
            + SpinEditOther.EditValue & "%"

    End Sub

    'helper function
    Private Function CalculateTotalPayMix() As Integer

        ' The same seven-editor sum as the label, converted by CInt for ValidateData's comparison
        ' with 100; each editor is whole-number only (IsFloatValue false, mask n0) and capped at
        ' MaxValue 100, so the sum cannot exceed 700.
        Return CInt(SpinEditIndemnity.EditValue + SpinEditPPO.EditValue + SpinEditHMO.EditValue _
            + SpinEditMedicare.EditValue + SpinEditMedicaid.EditValue + SpinEditUninsured.EditValue _
            + SpinEditOther.EditValue)

    End Function

End Class
