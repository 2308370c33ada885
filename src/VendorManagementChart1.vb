''' <summary>
''' Shows only fixed designer labels saying the scanning and preload worksheet may be skipped;
''' nothing is read, so LoadData is empty and the Load handler in effect just sets the title.
''' </summary>
Public Class VendorManagementChart1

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
  End Sub

  Public Overrides Sub SaveData()
  End Sub

  Public Overrides Function ValidateData() As Boolean
    Return True
  End Function
End Class
