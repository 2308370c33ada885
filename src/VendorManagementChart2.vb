''' <summary>
''' Introduces the scanning and preload worksheet: on Load, LoadData puts the stored RTF into the
''' designer's rich editor below the "Introduction:" label, then the title is set.
''' </summary>
Public Class VendorManagementChart2

  Public Sub New(ByRef toolInstance As ToolControl)
    MyBase.New(toolInstance)
    ' This call is required by the designer.
    InitializeComponent()
  End Sub

  Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    LoadData()
    Me.StepTitle = "Scanning and Preload"

  End Sub

  Public Overrides Sub LoadData()
    ' Uses its own lookup key, not the first chart step's, so the two steps show different text.
    Me.RichEditControl1.RtfText = Me.ToolInstance.DB.GetLookupValue(Common.Tools.VendorManagement, "vendor_management_chart_scanning_intro")
  End Sub

  Public Overrides Sub SaveData()
  End Sub

  Public Overrides Function ValidateData() As Boolean
    Return True
  End Function
End Class
