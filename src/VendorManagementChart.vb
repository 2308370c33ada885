''' <summary>
''' Fills the inherited rich editor with the chart's introduction from the lookup table when the
''' step loads, then titles the step; saving is a no-op and validation always passes.
''' </summary>
Public Class VendorManagementChart

  Public ajump As Integer

  Sub New(ByRef toolInstance As ToolControl)
    MyBase.New(toolInstance)

    ' This call is required by the designer.
    InitializeComponent()

  End Sub

  Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    LoadData()
    Me.StepTitle = "Introduction"

  End Sub

  ''' <summary>
  ''' Assigning RtfText replaces the whole document, so calling this again reloads the stored text
  ''' rather than appending to it.
  ''' </summary>
  Public Overrides Sub LoadData()

    '
    ' Load the introduction
    '
    Me.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue(Common.Tools.VendorManagement, "vendor_management_chart_intro")

  End Sub

  Public Overrides Sub SaveData()
  End Sub

  Public Overrides Function ValidateData() As Boolean
    Return True
  End Function

End Class
