Imports DevExpress.XtraEditors

''' <summary>
''' Read-only wizard step. On load it fills the inherited rich-edit control with RTF text fetched
''' from the VendorSelection lookup table, then sets the step title. It saves nothing and always
''' passes validation.
''' </summary>
Public Class VendorSelectionStepEHRPlan13
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance, 1)

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Load intro text from database
        LoadData()
        StepTitle = "Step 2: Review Key Questions by Vendor Selection Committee"
    End Sub

    Public Overrides Sub LoadData()
        ' The lookup value is assigned to RtfText, so the stored text is read as RTF markup rather
        ' than plain text.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.VendorSelection, "practice_rfp_EHR_Plan_intro3")
    End Sub
    Public Overrides Sub SaveData()
        ' Nothing to save here
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    Public Sub Print()

    End Sub

End Class
