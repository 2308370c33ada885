''' <summary>
''' Final step of the vendor-selection tool, showing stored rich text and marking the tool finished.
''' </summary>
Public Class VendorSelectionStepToolComplete
    Inherits ToolStepRichEditControl

    Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub PracticeProfileStepComplete_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadData()
        StepTitle = "Introduction"
        ' Completion is recorded whenever this step loads, using the same database as the lookup.
        Common.MarkToolCompleted(Common.Tools.VendorSelection, ToolInstance.DB)
    End Sub

    Public Overrides Sub LoadData()
        ' The stored lookup value is assigned as RTF, so it must hold RTF markup.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.VendorSelection, "vendor_selection_tool_complete_intro")
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    ''' <summary>
    ''' This step has no input to check, so validation always succeeds.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
