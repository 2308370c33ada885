Public Class VendorManagementBestPractices10
    Inherits ToolStepRichEditControl

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance, 1)

        ' This call is required by the Control Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The text is fetched when the control loads rather than in the constructor, so the editor
    ''' built by InitializeComponent already exists.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StepTitle = "Introduction"
        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        ' Assigning RtfText replaces the editor's whole content with the formatted text stored
        ' under this key for the vendor management tool.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.VendorManagement, "vendor_management_best_practices_intro")
    End Sub

    ''' <summary>
    ''' Left empty because the step only displays text.
    ''' </summary>
    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
