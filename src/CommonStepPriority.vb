''' <summary>
''' Ties the priorities step of the wizard to stored responses. On Load it sets the step title,
''' turns off the help panel and fills the instruction label, and then LoadData copies each stored
''' response into the radio groups, check boxes and text boxes. SaveData writes the same keys back,
''' and ValidateData gathers every missing answer into one message. The two CheckedChanged handlers
''' keep each "specify" text box enabled only while its check box is ticked. Every read and write
''' goes through ToolInstance.DB under Common.Tools.SharedNotToolSpecific with a trailing 1, so the
''' keys in LoadData and SaveData must stay matched.
''' </summary>
Public Class CommonStepPriority
    Public Sub New(toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' HidePageTitleInToolBanner is set only when the hosting tool is named PracticeProfileTool;
    ''' other hosts keep the base default. AutoConfigureTaggedControls runs last, after the
    ''' instructions and the stored answers are in place.
    ''' </summary>
    Private Sub PracticeProfileStepPriorities_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        StepTitle = "Priorities"
        If ToolInstance.Name = "PracticeProfileTool" Then
            HidePageTitleInToolBanner = True
        End If

        ToolInstance.HelpPanelAvailable = False
        LoadInstructions()
        LoadData()
        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

    ''' <summary>
    ''' Replaces the designer placeholder text with the lookup value stored under
    ''' "priorities_instruction".
    ''' </summary>
    Public Sub LoadInstructions()
        lblInstruction.Text = ToolInstance.DB.GetLookupValue(Common.Tools.SharedNotToolSpecific, "priorities_instruction")
    End Sub

    Public Overrides Sub LoadData()     'Loading data from the db into the control
        ' The IsNumeric guard leaves EditValue untouched when the stored value is empty or not
        ' numeric, so on a first visit the group stays unselected and ValidateData reports it. For
        ' example, a stored "2" selects "EHR but prior to MU Stage 1", while a stored "" selects
        ' nothing.
        If IsNumeric(ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "practice_priority_code", 1)) Then
            RadioGroupPracticePriority.EditValue = CType(ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "practice_priority_code", 1), Integer)
        End If
        If IsNumeric(ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "priorities_replace_ehr", 1)) Then
            RadioGroupReplaceEHR.EditValue = CType(ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "priorities_replace_ehr", 1), Integer)
        End If
        ' Check boxes are stored as "1" for ticked and "" otherwise, as SaveData writes them. Any
        ' other value, such as "0" or empty, loads as unchecked.
        Me.ChkComprehensive.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "priorities_comprehensive", 1) = "1", True, False)
        Me.ChkMedicarePrescribing.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "priorities_medicare_prescribing", 1) = "1", True, False)
        Me.ChkMedicaidMU1.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "priorities_medicaid_mu1", 1) = "1", True, False)
        Me.ChkMedicaidMU2.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "priorities_medicaid_mu2", 1) = "1", True, False)
        Me.ChkMedicareMU1.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "priorities_medicare_mu1", 1) = "1", True, False)
        Me.ChkMedicareMU2.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "priorities_medicare_mu2", 1) = "1", True, False)
        Me.ChkPayforPerformance.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "priorities_pay_performance", 1) = "1", True, False)
        Me.ChkMedicareQualityReport.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "priorities_medicare_quality_report", 1) = "1", True, False)
        Me.ChkMedicareSharedSaving.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "priorities_medicare_shared_saving", 1) = "1", True, False)
        Me.ChkPCMH.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "priorities_PCMH", 1) = "1", True, False)
        Me.ChkOther.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "priorities_other", 1) = "1", True, False)
        Me.ChkACO.Checked = IIf(ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "priorities_ACO", 1) = "1", True, False)
        ' The text boxes are filled after their check boxes. Any clearing done by the
        ' CheckedChanged handlers therefore happens before the stored text arrives, and does not
        ' wipe it.
        Me.TxtOther.Text = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "priorities_other_text", 1)
        Me.txtPayForPerformanceOther.Text = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "priorities_pay_performance_other_text", 1)
    End Sub

    Public Overrides Sub SaveData()    'Saving data in DB
        ' EditValue is passed unconverted, so the saved value is the item value from the designer
        ' (1 to 3 here, 1 or 0 for the replace question), or Nothing if no option was chosen.
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "practice_priority_code", RadioGroupPracticePriority.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "priorities_replace_ehr", RadioGroupReplaceEHR.EditValue, 1)
        ' An unchecked box writes "" rather than "0". LoadData reads both as unchecked.
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "priorities_comprehensive", IIf(Me.ChkComprehensive.Checked = True, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "priorities_medicare_prescribing", IIf(Me.ChkMedicarePrescribing.Checked = True, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "priorities_medicaid_mu1", IIf(Me.ChkMedicaidMU1.Checked = True, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "priorities_medicaid_mu2", IIf(Me.ChkMedicaidMU2.Checked = True, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "priorities_medicare_mu1", IIf(Me.ChkMedicareMU1.Checked = True, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "priorities_medicare_mu2", IIf(Me.ChkMedicareMU2.Checked = True, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "priorities_pay_performance", IIf(Me.ChkPayforPerformance.Checked = True, "1", ""), 1)
        ' The specify text is saved whatever the check box state. Unticking has already cleared it
        ' through the handler, so an unticked program stores "".
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "priorities_pay_performance_other_text", txtPayForPerformanceOther.Text, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "priorities_medicare_quality_report", IIf(Me.ChkMedicareQualityReport.Checked = True, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "priorities_medicare_shared_saving", IIf(Me.ChkMedicareSharedSaving.Checked = True, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "priorities_PCMH", IIf(Me.ChkPCMH.Checked = True, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "priorities_ACO", IIf(Me.ChkACO.Checked = True, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "priorities_other", IIf(Me.ChkOther.Checked = True, "1", ""), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "priorities_other_text", TxtOther.Text, 1)
    End Sub

    ''' <summary>
    ''' Each failed rule appends its own line, so the user sees all missing answers in one message.
    ''' The method returns False if any rule failed and True only when the message stays empty.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean      'Validate data after populating controls
        Dim strMsg As String = ""
        If RadioGroupPracticePriority.EditValue Is Nothing Then
            strMsg = strMsg & "Please select where you are in your EHR implementation lifecycle." & vbNewLine
        End If
        If RadioGroupReplaceEHR.EditValue Is Nothing Then
            strMsg = strMsg & "Please select if you currently planning on upgrading or replacing your EHR. " & vbNewLine
        End If
        ' ChkOther is part of this test, so ticking only "Other Private Programs" does not
        ' trigger the incentive-program message.
        If Me.ChkMedicaidMU1.Checked = False And Me.ChkMedicaidMU2.Checked = False And Me.ChkMedicareMU1.Checked = False And Me.ChkMedicareMU2.Checked = False And Me.ChkComprehensive.Checked = False And Me.ChkMedicarePrescribing.Checked = False And Me.ChkMedicareQualityReport.Checked = False And Me.ChkMedicareSharedSaving.Checked = False And Me.ChkPCMH.Checked = False And Me.ChkPayforPerformance.Checked = False And Me.ChkACO.Checked = False And Me.ChkOther.Checked = False Then
            strMsg = strMsg & "Please select which incentive programs you want to participate in the future." & vbNewLine
        End If
        ' Trim makes a box holding only spaces count as empty.
        If Me.ChkPayforPerformance.Checked = True And txtPayForPerformanceOther.Text.Trim = "" Then
            strMsg = strMsg & "Please specify an other pay for performance program." & vbNewLine
        End If
        If Me.ChkOther.Checked = True And TxtOther.Text.Trim = "" Then
            strMsg = strMsg & "Please specify an other private program." & vbNewLine
        End If
        If strMsg <> "" Then
            ' The message is always raised under Common.Tools.PracticeProfile, whichever tool
            ' hosts this step.
            Common.ShowMessage(Common.Tools.PracticeProfile, strMsg, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Enabled follows the check box, and unticking also clears the text so that no stale entry is
    ''' saved. The field colors are refreshed after Enabled has changed.
    ''' </summary>
    Private Sub chkPayforPerformance_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkPayforPerformance.CheckedChanged
        If ChkPayforPerformance.Checked Then
            Me.txtPayForPerformanceOther.Enabled = True
        Else
            Me.txtPayForPerformanceOther.Enabled = False
            Me.txtPayForPerformanceOther.Text = ""
        End If
        Common.SetDataFieldColors(txtPayForPerformanceOther)
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the pay-for-performance handler, but for TxtOther and ChkOther.
    ''' </summary>
    Private Sub ChkOther_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkOther.CheckedChanged
        If Me.ChkOther.Checked = True Then
            Me.TxtOther.Enabled = True
        Else
            Me.TxtOther.Enabled = False
            Me.TxtOther.Text = ""
        End If
        Common.SetDataFieldColors(TxtOther)
    End Sub
End Class
