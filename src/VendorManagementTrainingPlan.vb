''' <summary>
''' Step showing the training-plan introduction from the lookup table; it keeps no data and always
''' passes validation.
''' </summary>
Public Class VendorManagementTrainingPlan

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance, 1)
        InitializeComponent()
    End Sub
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
        StepTitle = "Introduction"
    End Sub

    Public Overrides Sub LoadData()
        Me.devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.VendorManagement, VendorManagementCommon.lookup_training_plan_page)
    End Sub

    Public Overrides Sub SaveData()
        'unused
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
