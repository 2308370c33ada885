Imports DevExpress.XtraEditors.Controls

''' <summary>
''' Step showing the system-testing instructions from the lookup table; it keeps no data and always
''' passes validation.
''' </summary>
Public Class VendorManagementSystemTesting

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance, 1)
        InitializeComponent()
    End Sub
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
        ' The title is set after loading, and it reads "Introduction" even on this testing step.
        StepTitle = "Introduction"
    End Sub

    Public Overrides Sub LoadData()
        Me.devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.VendorManagement, "vendor_management_system_testing_page")
    End Sub

    Public Overrides Sub SaveData()
        'unused
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
