''' <summary>
''' A wizard step page for the project charter's communications, schedule and team contacts. The
''' Load handler fills the editors through LoadData, and SaveData writes them back under the same
''' response keys. Each start/finish date pair feeds one duration label, and the help link and help
''' panel share one topic.
''' </summary>
Public Class VendorSelectionStepCharterAndScope3
    Inherits ToolStepControl

    ''' <summary>
    ''' The Load handler passes this title and the topic below to SetHelpTopic as a pair. The help
    ''' link click passes the same pair to DisplayHelp, so the panel and the link open the same
    ''' page.
    ''' </summary>
    Private pageHelpTitle As String = "Project Charter and Scope - Step 3" 'Must match a topic ref on the Help Contents tab of the .chm file
    Private PageHelpTopic As String = "vendor_selection_project_charter_step_3" 'Must match a topic ref on the Help Contents tab of the .chm file

    ''' <summary>
    ''' The base constructor runs first, and only then does InitializeComponent create the editors.
    ''' Editors are filled later, in the Load handler, not here.
    ''' </summary>
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Handles this control's Load event, whatever its name says. The order of steps matters.
    ''' LoadData fills the editors before tagged controls are configured, and the help topic is set
    ''' only after the help panel is marked available.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        StepTitle = "Step 3 - Communication Plan, EHR Schedule and Implementation Team"
        LoadData()

        'Configure the tool's help panel
        ToolInstance.HelpPanelAvailable = True

        ToolInstance.SetHelpTopic(PageHelpTopic, pageHelpTitle)

        'Configure tagged controls
        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

    Public Overrides Sub LoadData()
        ' The communications memo is loaded through Text, but SaveData writes its EditValue. Both
        ' read and write the same "charter_communications" key.
        devMemoCommunications.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_communications", 1)

        ' Setting a date editor's EditValue raises EditValueChanged, so each assignment here runs
        ' the matching duration handler. Loading start before finish means the second call sees
        ' both dates of the pair.
        devDateReadinessAssessmentStart.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_readiness_assessment_start_date", 1)
        devDateReadinessAssessmentFinish.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_readiness_assessment_finish_date", 1)
        devDateWorkflowRedesignStart.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_workflow_redesign_start_date", 1)
        devDateWorkflowRedesignFinish.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_workflow_redesign_finish_date", 1)
        devDateVendorSelectionStart.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_vendor_selection_start_date", 1)
        devDateVendorSelectionFinish.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_vendor_selection_finish_date", 1)
        ' The training keys carry a "charter_readiness_training" prefix. SaveData uses the
        ' identical strings, and any rename must change both methods together.
        devDateTrainingStart.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_readiness_training_start_date", 1)
        devDateTrainingFinish.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_readiness_training_finish_date", 1)
        devDateGoLiveStart.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_readiness_golive_start_date", 1)

        'Get the saved text.  
        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_decision_maker", 1) = "" Then
            ' When the step's own response is empty, the shared ehr_director value is shown
            ' instead. Clearing this field and saving stores an empty response, so the next load
            ' prefills it again.
            devMemoDecisionMakerName.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "ehr_director", 1)
        Else
            ' GetResponse is called twice for this key: once for the empty test and once for the
            ' value. The same pattern repeats for every prefilled field below.
            devMemoDecisionMakerName.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_decision_maker", 1)
        End If

        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_decisionmaker_address", 1) = "" Then
            ' Each role's address falls back to the practice profile address built by
            ' VendorSelectionCommon.GetPracticeProfileAddress from the same DB. Decision maker,
            ' manager and champion can therefore all start with one address.
            devMemoDecisionMakerAddress.EditValue = VendorSelectionCommon.GetPracticeProfileAddress(ToolInstance.DB)
        Else
            devMemoDecisionMakerAddress.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_decisionmaker_address", 1)
        End If

        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_decisionmaker_phone", 1) = "" Then
            ' The shared telephone_number is the fallback for all three roles' office phone. For
            ' example, with no saved phones, all three phone editors show that one number.
            devMemoDecisionMakerPhone.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "telephone_number", 1)
        Else
            devMemoDecisionMakerPhone.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_decisionmaker_phone", 1)
        End If

        ' The decision maker's cell phone has no fallback. An empty saved value leaves the editor
        ' empty.
        devMemoDecisionMakerCPhone.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_decisionmaker_cphone", 1)

        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_decisionmaker_email", 1) = "" Then
            ' The email fallback differs by role: ehr_director_email here, contact_email for the
            ' manager and ehr_champion_email for the champion.
            devMemoDecisionMakerEmail.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "ehr_director_email", 1)
        Else
            devMemoDecisionMakerEmail.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_decisionmaker_email", 1)

        End If

        'Get the saved text
        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_manager_name", 1) = "" Then
            ' The manager name falls back to the shared ehr_champion value, the same key the
            ' champion name uses. On a fresh project both name editors therefore show the same
            ' person until one is edited and saved.
            devMemoProjectManagerName.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "ehr_champion", 1)
        Else
            devMemoProjectManagerName.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_manager_name", 1)
        End If

        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_manager_address", 1) = "" Then
            devMemoProjectManagerAddress.EditValue = VendorSelectionCommon.GetPracticeProfileAddress(ToolInstance.DB)
        Else
            devMemoProjectManagerAddress.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_manager_address", 1)
        End If

        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_manager_phone", 1) = "" Then
            devMemoProjectManagerPhone.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "telephone_number", 1)
        Else
            devMemoProjectManagerPhone.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_manager_phone", 1)
        End If

        ' As with the decision maker, the manager's cell phone is read directly with no shared
        ' fallback.
        devMemoProjectManagerCPhone.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_manager_cphone", 1)

        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_manager_email", 1) = "" Then
            ' The manager email falls back to the shared contact_email rather than a role-specific
            ' address.
            devMemoProjectManagerEmail.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "contact_email", 1)
        Else
            devMemoProjectManagerEmail.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_manager_email", 1)
        End If

        'Get the saved text.  Old tool did not save a separate project champion name so use the ehr champion name
        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_champion_name", 1) = "" Then
            ' The existing comment gives the reason for this fallback. The value shown comes from
            ' the shared ehr_champion key whenever the step's own name response is empty.
            devMemoProjectChampionName.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "ehr_champion", 1)
        Else
            devMemoProjectChampionName.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_champion_name", 1)
        End If

        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_champion_address", 1) = "" Then
            devMemoProjectChampionAddress.EditValue = VendorSelectionCommon.GetPracticeProfileAddress(ToolInstance.DB)
        Else
            devMemoProjectChampionAddress.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_champion_address", 1)
        End If

        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_champion_phone", 1) = "" Then
            devMemoProjectChampionPhone.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "telephone_number", 1)
        Else
            devMemoProjectChampionPhone.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_champion_phone", 1)
        End If

        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_champion_cphone", 1) = "" Then
            ' The champion is the only role whose cell phone falls back to a shared value,
            ' cell_number.
            devMemoProjectChampionCPhone.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "cell_number", 1)
        Else
            devMemoProjectChampionCPhone.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_champion_cphone", 1)
        End If

        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_champion_email", 1) = "" Then
            ' The champion email falls back to the shared ehr_champion_email value.
            devMemoProjectChampionEmail.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "ehr_champion_email", 1)
        Else
            devMemoProjectChampionEmail.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_champion_email", 1)
        End If

    End Sub

    ''' <summary>
    ''' Writes every editor's EditValue to the key LoadData reads it from, with the same trailing 1.
    ''' Prefilled fallback values are saved as they stand, so after the first save they load from
    ''' the step's own keys.
    ''' </summary>
    Public Overrides Sub SaveData()

        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_communications", devMemoCommunications.EditValue, 1)

        ' Date EditValue is passed through unchanged, so an editor left blank saves whatever empty
        ' value the DateEdit holds.
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_readiness_assessment_start_date", devDateReadinessAssessmentStart.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_readiness_assessment_finish_date", devDateReadinessAssessmentFinish.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_workflow_redesign_start_date", devDateWorkflowRedesignStart.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_workflow_redesign_finish_date", devDateWorkflowRedesignFinish.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_vendor_selection_start_date", devDateVendorSelectionStart.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_vendor_selection_finish_date", devDateVendorSelectionFinish.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_readiness_training_start_date", devDateTrainingStart.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_readiness_training_finish_date", devDateTrainingFinish.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_readiness_golive_start_date", devDateGoLiveStart.EditValue, 1)

        ' Champion phone and address are saved here. Its cell phone and email are saved further
        ' down, with the other cell phones and emails.
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_champion_name", devMemoProjectChampionName.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_champion_phone", devMemoProjectChampionPhone.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_champion_address", devMemoProjectChampionAddress.EditValue, 1)

        ' The sponsor editors are hidden in the layout. Their values are still written under the
        ' sponsor keys.
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_sponsor_name", devMemoProjectSponsorName.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_sponsor_phone", devMemoProjectSponsorPhone.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_sponsor_address", devMemoProjectSponsorAddress.EditValue, 1)

        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_manager_name", devMemoProjectManagerName.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_manager_phone", devMemoProjectManagerPhone.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_manager_address", devMemoProjectManagerAddress.EditValue, 1)

        ' Cell phones for all roles are grouped here. Each key matches the one LoadData reads for
        ' that role, including the sponsor key.
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_manager_cphone", devMemoProjectManagerCPhone.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_champion_cphone", devMemoProjectChampionCPhone.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_sponsor_cphone", devMemoProjectSponsorCPhone.EditValue, 1)

        ' The decision maker's name is stored under "charter_decision_maker", unlike the other
        ' decision-maker keys. LoadData reads that same key.
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_decisionmaker_phone", devMemoDecisionMakerPhone.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_decisionmaker_cphone", devMemoDecisionMakerCPhone.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_decisionmaker_address", devMemoDecisionMakerAddress.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_decision_maker", devMemoDecisionMakerName.EditValue, 1)

        ' Emails for the three visible roles are saved last. The order of these calls does not
        ' matter, because each writes an independent key.
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_decisionmaker_email", devMemoDecisionMakerEmail.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_manager_email", devMemoProjectManagerEmail.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_champion_email", devMemoProjectChampionEmail.EditValue, 1)

    End Sub

    ''' <summary>
    ''' Always returns True, so no field on this page blocks leaving the step. Date order within a
    ''' pair is not checked here.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Print only persists the current editor values through SaveData.
    ''' </summary>
    Public Sub Print()
        SaveData()
    End Sub

    ''' <summary>
    ''' Fills the communications memo with stored sample text by key. Filling goes through
    ''' VendorSelectionCommon.InsertSampleText using the tool's DB.
    ''' </summary>
    Private Sub devLinkInsertCommunications_OpenLink(sender As System.Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devLinkInsertCommunications.OpenLink
        Call VendorSelectionCommon.InsertSampleText("vendor_selection_project_charter_and_scope_sample_text_communications", devMemoCommunications, ToolInstance.DB)
    End Sub

    'Duration displays

    Private Sub devDateReadinessAssessmentStart_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devDateReadinessAssessmentStart.EditValueChanged
        ' Start and finish handlers of a pair make the same call, so editing either date refreshes
        ' that pair's label. The labels start hidden with placeholder text, and what they show
        ' comes from Common.DisplayDateDuration.
        Call Common.DisplayDateDuration(Me.devDateReadinessAssessmentStart, Me.devDateReadinessAssessmentFinish, Me.lblReadinessAssessmentDuration, "")
    End Sub

    Private Sub devDateReadinessAssessmentFinish_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devDateReadinessAssessmentFinish.EditValueChanged
        Call Common.DisplayDateDuration(Me.devDateReadinessAssessmentStart, Me.devDateReadinessAssessmentFinish, Me.lblReadinessAssessmentDuration, "")
    End Sub
    ''' <summary>
    ''' Workflow re-design pair. Same call shape as the readiness assessment pair, with its own
    ''' label.
    ''' </summary>
    Private Sub devDateWorkflowRedesignStart_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devDateWorkflowRedesignStart.EditValueChanged
        Call Common.DisplayDateDuration(Me.devDateWorkflowRedesignStart, Me.devDateWorkflowRedesignFinish, Me.lblWorkflowRedesignDuration, "")
    End Sub

    Private Sub devDateWorkflowRedesignFinish_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devDateWorkflowRedesignFinish.EditValueChanged
        Call Common.DisplayDateDuration(Me.devDateWorkflowRedesignStart, Me.devDateWorkflowRedesignFinish, Me.lblWorkflowRedesignDuration, "")
    End Sub

    ''' <summary>
    ''' Vendor selection pair. Either date updates lblVendorSelectionDuration.
    ''' </summary>
    Private Sub devDateVendorSelectionStart_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devDateVendorSelectionStart.EditValueChanged
        Call Common.DisplayDateDuration(Me.devDateVendorSelectionStart, Me.devDateVendorSelectionFinish, Me.lblVendorSelectionDuration, "")
    End Sub

    Private Sub devDateVendorSelectionFinish_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devDateVendorSelectionFinish.EditValueChanged
        Call Common.DisplayDateDuration(Me.devDateVendorSelectionStart, Me.devDateVendorSelectionFinish, Me.lblVendorSelectionDuration, "")
    End Sub

    ''' <summary>
    ''' Training pair. Go-live has only a start date, so it has no duration handler or label.
    ''' </summary>
    Private Sub devDateTrainingStart_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devDateTrainingStart.EditValueChanged
        Call Common.DisplayDateDuration(Me.devDateTrainingStart, Me.devDateTrainingFinish, Me.lblTrainingDuration, "")
    End Sub

    Private Sub devDateTrainingFinish_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devDateTrainingFinish.EditValueChanged
        Call Common.DisplayDateDuration(Me.devDateTrainingStart, Me.devDateTrainingFinish, Me.lblTrainingDuration, "")
    End Sub

    ''' <summary>
    ''' The nine dates are passed to FormGantChart in schedule order. Each phase's start and finish
    ''' come first, then the go-live date. ShowDialog blocks until the chart form closes.
    ''' </summary>
    Private Sub devLinkGanttChart_OpenLink(sender As System.Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs)

        Dim f As New FormGantChart(devDateReadinessAssessmentStart.EditValue, devDateReadinessAssessmentFinish.EditValue, devDateWorkflowRedesignStart.EditValue, devDateWorkflowRedesignFinish.EditValue, devDateVendorSelectionStart.EditValue, devDateVendorSelectionFinish.EditValue, devDateTrainingStart.EditValue, devDateTrainingFinish.EditValue, devDateGoLiveStart.EditValue)
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Opens help on the same topic and title registered with the help panel during Load.
    ''' </summary>
    Private Sub lblEHRChampion_Click(sender As System.Object, e As System.EventArgs) Handles lblHelpLink.Click
        ToolInstance.DisplayHelp(PageHelpTopic, pageHelpTitle)
    End Sub



    ''' <summary>
    ''' Keeps the help link visible only while the help panel is hidden, so the link and the panel
    ''' are never shown together.
    ''' </summary>
    Private Sub ShowHideHelpLink(sender As Object, e As ToolControl.HelpPanelVisibilityChangedArgs) Handles Me.ToolInstanceHelpPanelVisibilityChanged
        If e.HelpPanelVisible = False Then
            lblHelpLink.Visible = True
        Else
            lblHelpLink.Visible = False
        End If
    End Sub

End Class
