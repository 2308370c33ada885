Public Class VendorManagementTrackingCumm4

  ''' <summary>
  ''' Hands the owning tool to the base step, then InitializeComponent sets the WhiteSmoke
  ''' background.
  ''' </summary>
  Public Sub New(ByRef toolInstance As RendaVia.ToolControl)
    MyBase.New(toolInstance, 1)
    InitializeComponent()
  End Sub

  Private Sub PracticeProfileStepIntroduction_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
    LoadData()
    MyBase.StepTitle = "Introduction"
  End Sub

  Public Overrides Sub LoadData()
    ' Replaces the editor's content with RTF looked up by key in the vendor-management lookup
    ' data, on every load.
    devRichEditControl.RtfText = MyBase.ToolInstance.DB.GetLookupValue(Common.Tools.VendorManagement, "vendor_management_post_live_plan_page")
  End Sub

  Public Overrides Sub SaveData()
  End Sub

  Public Overrides Function ValidateData() As Boolean
    Return True
  End Function

End Class
