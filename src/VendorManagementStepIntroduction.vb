Imports DevExpress.XtraEditors.Controls

''' <summary>
''' Opening step of the tool; it shows lookup-table RTF in the base class's rich edit and saves
''' nothing.
''' </summary>
Public Class VendorManagementStepIntroduction

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance, 1)
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The text is loaded first, then the accessible description is set to describe the photo
    ''' embedded in that RTF.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
        'Alt text for vendor management intro section
        Me.RichEditAccessibleDescription = "Within the text introducing this tool is a photograph showing someone typing on a laptop keyboard."
    End Sub

    Public Overrides Sub LoadData()
        ' Pulls the intro page's RTF by key and replaces the rich edit's content with it.
        Me.devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.VendorManagement, "vendor_management_intro_page")
    End Sub

    Public Overrides Sub SaveData()
        'unused
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
