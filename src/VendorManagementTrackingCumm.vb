Public Class VendorManagementTrackingCumm
    Inherits ToolStepRichEditControl

    Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)
        InitializeComponent()
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.LoadData()
        Me.StepTitle = "Change Request Form"
    End Sub

    Public Overrides Sub LoadData()
        ' Replaces the whole editor content with the RTF text stored under this lookup key for the
        ' vendor management tool.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.VendorManagement, "vendor_management_tracking_communications_page")
    End Sub

    ''' <summary>
    ''' Left empty because the step shows a read-only page and has nothing to save.
    ''' </summary>
    Public Overrides Sub SaveData()

    End Sub

    ''' <summary>
    ''' Always returns True, so this step never reports invalid data.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

End Class
