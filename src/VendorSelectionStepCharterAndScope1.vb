''' <summary>
''' Keeps three free-text answers in memo boxes and stores them in the tool database under the keys
''' charter_purpose, charter_objective and charter_description. On Load the step sets its title,
''' fills the instruction label from a lookup value, then calls LoadData before
''' AutoConfigureTaggedControls, so the tagged controls are configured after the saved text is
''' already in place. SaveData writes the same three keys back, so LoadData and SaveData must keep
''' matching key names and the same final argument, 1. Each sample-text link passes its own lookup
''' key and its own memo box to VendorSelectionCommon.InsertSampleText.
''' </summary>
Public Class VendorSelectionStepCharterAndScope1
    Inherits ToolStepControl

    '----------------------------------------------------
    'Class constructor
    '----------------------------------------------------
    Public Sub New(ByRef toolInstance As ToolControl)
        ' The tool instance goes to the base constructor before InitializeComponent runs; the Load
        ' handler and the link handlers later reach the database through ToolInstance.DB.
        MyBase.New(toolInstance)
        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    '----------------------------------------------------
    'On control load
    '----------------------------------------------------
    Private Sub PracticeProfileStepIntroduction_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        'set the step title
        Me.StepTitle = "Step 1 - Purpose, Objective and Description"
        'load the instructions into the label control
        LoadInstructions()
        'load the data into the controls
        LoadData()
        'auto configure the tagged page controls
        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

    '----------------------------------------------------
    'Loads the instructions to display at the top of the page
    '----------------------------------------------------
    Public Sub LoadInstructions()
        ' Replaces the designer placeholder in lblInstruction; the label allows HTML strings and
        ' sizes itself vertically, so the looked-up text may carry markup and make the label
        ' taller.
        lblInstruction.Text = ToolInstance.DB.GetLookupValue(Common.Tools.VendorSelection, "vendor_selection_project_charter_and_scope_instruction1")
    End Sub

    '----------------------------------------------------
    'Load the response values into the controls
    '----------------------------------------------------
    Public Overrides Sub LoadData()
        ' Each memo reads its answer with the same key and final argument, 1, that SaveData writes
        ' with; changing one side alone would stop the saved text from coming back.
        Me.devMemoPurpose.Text = Me.ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_purpose", 1)
        Me.devMemoObjective.Text = Me.ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_objective", 1)
        Me.devMemoDescription.Text = Me.ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "charter_description", 1)
    End Sub

    '------------------------------------------------------------------
    'Save the response values in the controls
    '------------------------------------------------------------------
    Public Overrides Sub SaveData()
        'save the data
        Me.ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_purpose", CStr(Me.devMemoPurpose.EditValue), 1)
        ' SaveData reads EditValue rather than Text; CStr turns a Nothing EditValue into Nothing
        ' instead of throwing.
        Me.ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_objective", CStr(Me.devMemoObjective.EditValue), 1)
        Me.ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "charter_description", CStr(Me.devMemoDescription.EditValue), 1)
    End Sub

    '------------------------------------------------------------------
    'Validate data in controls
    '------------------------------------------------------------------
    Public Overrides Function ValidateData() As Boolean
        ' Always returns True, so any content passes, including three empty boxes.
        Return True
    End Function

    '------------------------------------------------------------------
    'Prints the control data
    '------------------------------------------------------------------
    Public Sub Print()

    End Sub

    '------------------------------------------------------------------
    'Link to insert sample text
    '------------------------------------------------------------------
    Private Sub devLinkInsertPurpose_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devLinkInsertPurpose.OpenLink
        ' The key ends in _purpose to match this link's memo; the three link handlers differ only
        ' in the key and the target memo.
        VendorSelectionCommon.InsertSampleText("vendor_selection_project_charter_and_scope_sample_text_purpose", Me.devMemoPurpose, Me.ToolInstance.DB)
    End Sub

    '------------------------------------------------------------------
    'Link to insert sample text
    '------------------------------------------------------------------
    Private Sub devLinkInsertObjective_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devLinkInsertObjective.OpenLink
        ' The objective key is paired with devMemoObjective.
        VendorSelectionCommon.InsertSampleText("vendor_selection_project_charter_and_scope_sample_text_objective", Me.devMemoObjective, Me.ToolInstance.DB)
    End Sub

    '------------------------------------------------------------------
    'Link to insert sample text
    '------------------------------------------------------------------
    Private Sub devLinkInsertDescription_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devLinkInsertDescription.OpenLink
        ' The description key is paired with devMemoDescription, the tallest of the three boxes.
        VendorSelectionCommon.InsertSampleText("vendor_selection_project_charter_and_scope_sample_text_description", Me.devMemoDescription, Me.ToolInstance.DB)
    End Sub

End Class
