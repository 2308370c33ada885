Imports DevExpress.XtraEditors.Controls

''' <summary>
''' Closing step; it shows its text in the devRichEditControl that the ToolStepRichEditControl base
''' builds from the tool instance and 1.
''' </summary>
Public Class VendorManagementStepCompleteSelection

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance, 1)
        InitializeComponent()
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        ' Overwrites the rich edit's content with the RTF stored under the tool-complete lookup
        ' key.
        Me.devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.VendorManagement, "vendor_management_toolcomplete_page")
    End Sub

    Public Overrides Sub SaveData()
        'unused
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
