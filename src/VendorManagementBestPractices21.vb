Public Class VendorManagementBestPractices21

    Public Sub New(ByRef toolInstance As RendaVia.ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Wired through Handles MyBase.Load, so the handler name need not match this class. The
    ''' content is loaded before the title is set.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LoadData()

        Me.StepTitle = "System Build Roles and Responsibilities"
    End Sub

    Public Overrides Sub LoadData()
        ' Setting RtfText replaces the whole document with the RTF looked up by this key under the
        ' vendor management tool, so calling LoadData again reloads the text rather than appending
        ' to it.
        RichEditControl1.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.VendorManagement, "vendor_management_best_practices_roles_res_intro")
    End Sub

    Public Overrides Sub SaveData()
        ' There aren't any Save Changes to this Introduction.
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

End Class
