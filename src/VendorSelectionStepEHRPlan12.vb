''' <summary>
''' Step page whose LoadData, SaveData and ValidateData overrides keep fifteen contact fields in the
''' VendorSelection response store. There are three rows (decision maker, project manager, project
''' champion) of five fields each, stored under charter_* keys, all in slot 1.
''' </summary>
Public Class VendorSelectionStepEHRPlan12
    Inherits ToolStepControl

    'Page Help
    Private pageHelpTitle As String = "EHR Committee"                                           'Arbitrary title of this page.  This is displayed on the "Click here to see definitions related to the X" area of the popup help window.
    ''' <summary>
    ''' The same title and topic pair is passed both to SetHelpTopic when the page loads and to
    ''' DisplayHelp when the link is clicked, so editing either value changes both paths.
    ''' </summary>
    Private PageHelpTopic As String = "vendor_selection_ehr_committee"                              'This is the text file with the help article that is displayed in a popup window when a user clicks the "?" icon.  If left blank, the ? icon will not be shown to the user

    ''' <summary>
    ''' The base constructor receives the tool instance before InitializeComponent creates the
    ''' editors. Filling them is left to the Load handler, so no data is read while the control is
    ''' still being built.
    ''' </summary>
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Runs on the base Load event. The order is: set the title, fill the editors with LoadData,
    ''' enable and point the help panel, then configure the tagged controls. That last step sees
    ''' editors that already hold values.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        StepTitle = "Step 1: Identify or Review Selection Committee"

        LoadData()


        'Set up help information
        ToolInstance.HelpPanelAvailable = True
        ' Availability is switched on before the topic is set, so the panel is enabled by the time
        ' it learns which article belongs to this page.
        ToolInstance.SetHelpTopic(PageHelpTopic, pageHelpTitle)

        'PC-1374: Bullet point does not show in the data entry controls.
        AutoConfigureTaggedControls(False, False, False, False, False)

    End Sub

    ''' <summary>
    ''' Each field prefers its saved VendorSelection answer and falls back to a practice profile
    ''' value only when that answer is empty. Because a VB String compared with "" is also true for
    ''' Nothing, a missing answer and an empty one both take the fallback. The saved key is read
    ''' once for the test and again for the assignment.
    ''' </summary>
    Public Overrides Sub LoadData()
        ' Example: if charter_decision_maker is "" and the profile's ehr_director holds a name,
        ' the editor shows that name. Once a different non-empty name is saved under
        ' charter_decision_maker, that saved name wins on every later load.
        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_decision_maker", 1) = "" Then devMemoDecisionMakerName.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "ehr_director", 1) Else devMemoDecisionMakerName.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_decision_maker", 1)
        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_decisionmaker_address", 1) = "" Then devMemoDecisionMakerAddress.EditValue = VendorSelectionCommon.GetPracticeProfileAddress(ToolInstance.DB) Else devMemoDecisionMakerAddress.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_decisionmaker_address", 1)
        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_decisionmaker_phone", 1) = "" Then devMemoDecisionMakerPhone.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "telephone_number", 1) Else devMemoDecisionMakerPhone.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_decisionmaker_phone", 1)
        ' The decision maker's cell phone has no fallback and loads blank until it is saved. Only
        ' the champion's cell phone (496) draws on the profile's cell_number.
        devMemoDecisionMakerCPhone.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_decisionmaker_cphone", 1)
        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_decisionmaker_email", 1) = "" Then devMemoDecisionMakerEmail.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "ehr_director_email", 1) Else devMemoDecisionMakerEmail.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_decisionmaker_email", 1)

        ' The project manager name falls back to the profile's ehr_champion, the same key the
        ' champion name uses at 493. With neither answer saved, both rows show the same name.
        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_manager_name", 1) = "" Then devMemoProjectManagerName.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "ehr_champion", 1) Else devMemoProjectManagerName.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_manager_name", 1)
        ' All three address fields fall back to the same composed profile address from
        ' VendorSelectionCommon, so they start identical.
        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_manager_address", 1) = "" Then devMemoProjectManagerAddress.EditValue = VendorSelectionCommon.GetPracticeProfileAddress(ToolInstance.DB) Else devMemoProjectManagerAddress.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_manager_address", 1)
        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_manager_phone", 1) = "" Then devMemoProjectManagerPhone.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "telephone_number", 1) Else devMemoProjectManagerPhone.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_manager_phone", 1)
        devMemoProjectManagerCPhone.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_manager_cphone", 1)
        ' The manager's email falls back to the profile's contact_email, unlike the champion row,
        ' which uses ehr_champion_email.
        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_manager_email", 1) = "" Then devMemoProjectManagerEmail.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "contact_email", 1) Else devMemoProjectManagerEmail.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_manager_email", 1)

        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_champion_name", 1) = "" Then devMemoProjectChampionName.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "ehr_champion", 1) Else devMemoProjectChampionName.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_champion_name", 1)
        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_champion_address", 1) = "" Then devMemoProjectChampionAddress.EditValue = VendorSelectionCommon.GetPracticeProfileAddress(ToolInstance.DB) Else devMemoProjectChampionAddress.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_champion_address", 1)
        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_champion_phone", 1) = "" Then devMemoProjectChampionPhone.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "telephone_number", 1) Else devMemoProjectChampionPhone.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_champion_phone", 1)
        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_champion_cphone", 1) = "" Then devMemoProjectChampionCPhone.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "cell_number", 1) Else devMemoProjectChampionCPhone.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_champion_cphone", 1)
        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_champion_email", 1) = "" Then devMemoProjectChampionEmail.EditValue = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "ehr_champion_email", 1) Else devMemoProjectChampionEmail.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_project_champion_email", 1)

    End Sub

    ''' <summary>
    ''' Writes every editor back, prefilled values included. After one save, each stored answer
    ''' holds whatever was shown, so the profile fallback in LoadData applies again only to a field
    ''' the user emptied before saving.
    ''' </summary>
    Public Overrides Sub SaveData()

        ' Key names must match LoadData exactly. This key alone lacks the charter_project_ prefix
        ' and the name suffix, so a change to it must be made in both methods.
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_decision_maker", CStr(devMemoDecisionMakerName.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_decisionmaker_address", CStr(devMemoDecisionMakerAddress.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_decisionmaker_phone", CStr(devMemoDecisionMakerPhone.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_decisionmaker_cphone", CStr(devMemoDecisionMakerCPhone.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_decisionmaker_email", CStr(devMemoDecisionMakerEmail.EditValue), 1)

        ' The manager row is stored under charter_project_manager_*; its name key has the _name
        ' suffix that the decision maker key lacks.
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_manager_name", CStr(devMemoProjectManagerName.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_manager_address", CStr(devMemoProjectManagerAddress.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_manager_phone", CStr(devMemoProjectManagerPhone.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_manager_cphone", CStr(devMemoProjectManagerCPhone.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_manager_email", CStr(devMemoProjectManagerEmail.EditValue), 1)

        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_champion_name", CStr(devMemoProjectChampionName.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_champion_address", CStr(devMemoProjectChampionAddress.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_champion_phone", CStr(devMemoProjectChampionPhone.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_champion_cphone", CStr(devMemoProjectChampionCPhone.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_project_champion_email", CStr(devMemoProjectChampionEmail.EditValue), 1)


    End Sub

    ''' <summary>
    ''' Returns True for any contents, so no field on this page is required and empty or odd values
    ''' pass through to SaveData.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' The handler name does not match the control; it is wired to lblHelpLink and opens the page's
    ''' help article.
    ''' </summary>
    Private Sub lblEHRChampion_Click(sender As Object, e As EventArgs) Handles lblHelpLink.Click
        ToolInstance.DisplayHelp(PageHelpTopic, pageHelpTitle)
    End Sub

    ''' <summary>
    ''' Keeps the link's visibility the inverse of the help panel's. When the panel closes the link
    ''' reappears, and when it opens the link hides.
    ''' </summary>
    Private Sub ShowHideHelpLink(sender As Object, e As ToolControl.HelpPanelVisibilityChangedArgs) Handles Me.ToolInstanceHelpPanelVisibilityChanged
        If Not e.HelpPanelVisible Then
            lblHelpLink.Visible = True
        Else
            lblHelpLink.Visible = False
        End If
    End Sub

End Class
