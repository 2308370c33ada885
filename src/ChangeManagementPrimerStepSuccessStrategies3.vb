''' <summary>
''' Shows one page of guidance: when the control loads, LoadData copies this page's stored RTF from
''' the tool's lookup data into the inherited rich-edit control.
''' </summary>
Public Class ChangeManagementPrimerStepSuccessStrategies3
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub ChangeManagementPrimerStepSuccessStrategies3_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        ' The key string picks this page's entry within the primer's lookup data.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ChangeManagementPrimer, "change_management_primer_success_strategies_page3")
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True

    End Function
End Class
