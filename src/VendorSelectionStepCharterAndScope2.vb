Public Class VendorSelectionStepCharterAndScope2

    ''' <summary>
    ''' Passes toolInstance to the base before InitializeComponent builds the controls; the database
    ''' calls below reach the store through ToolInstance.
    ''' </summary>
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        Me.StepTitle = "Step 2 - Project Facilitators and Constraints, Budget, Timeline and Decision Maker"

        ' Loads saved answers into the four memo fields before AutoConfigureTaggedControls runs
        ' with all five flags False, so the tagged controls are configured with the loaded text
        ' already in place.
        LoadData()
        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

    ''' <summary>
    ''' Fills each memo from the response stored under the VendorSelection tool, its key and index
    ''' 1; each key must stay identical to the one in SaveData or saved answers will not come back.
    ''' </summary>
    Public Overrides Sub LoadData()

        devMemoConstraints.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_constraints", 1)
        devMemoBudget.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_budget", 1)
        devMemoCompletionDate.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_completion_date", 1)
        devMemoDecisionMaker.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_decision_maker", 1)
    End Sub

    ''' <summary>
    ''' Writes each memo's EditValue back under the same tool, key and index that LoadData reads,
    ''' one SaveResponse call per field.
    ''' </summary>
    Public Overrides Sub SaveData()

        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_constraints", devMemoConstraints.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_budget", devMemoBudget.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_completion_date", devMemoCompletionDate.EditValue, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_decision_maker", devMemoDecisionMaker.EditValue, 1)
    End Sub

    ''' <summary>
    ''' Always returns True, so no answer on this page is required.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        Return True
    End Function

    Public Sub Print()

    End Sub

   
    ''' <summary>
    ''' Each link handler passes a sample-text key, its target memo and the database to
    ''' VendorSelectionCommon.InsertSampleText; the decision maker field has no such link.
    ''' </summary>
    Private Sub devLinkInsertConstaints_OpenLink(sender As System.Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devLinkInsertConstaints.OpenLink
        VendorSelectionCommon.InsertSampleText("vendor_selection_project_charter_and_scope_sample_text_constraints", devMemoConstraints, ToolInstance.DB)
    End Sub
    Private Sub devLinkInsertBudget_OpenLink(sender As System.Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devLinkInsertBudget.OpenLink
        VendorSelectionCommon.InsertSampleText("vendor_selection_project_charter_and_scope_sample_text_budget", devMemoBudget, ToolInstance.DB)
    End Sub
    Private Sub devLinkInsertCompletionDate_OpenLink(sender As System.Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devLinkInsertCompletionDate.OpenLink
        VendorSelectionCommon.InsertSampleText("vendor_selection_project_charter_and_scope_sample_text_completion_date", devMemoCompletionDate, ToolInstance.DB)
    End Sub
End Class
