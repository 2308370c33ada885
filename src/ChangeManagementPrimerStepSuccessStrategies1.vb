Public Class ChangeManagementPrimerStepSuccessStrategies1
    Inherits ToolStepRichEditControl

    ''' <summary>
    ''' The base constructor gets toolInstance before InitializeComponent runs, and LoadData later
    ''' reads the database through ToolInstance.
    ''' </summary>
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Fills the editor each time the Load event fires, so the text comes from the lookup database.
    ''' </summary>
    Private Sub ChangeManagementPrimerStepSuccessStrategies1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        ' The lookup value is assigned as RTF, so the stored entry must hold RTF markup for its
        ' formatting to show.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ChangeManagementPrimer, "change_management_primer_success_strategies_page1")
    End Sub

    ''' <summary>
    ''' Left empty because the page is read-only.
    ''' </summary>
    Public Overrides Sub SaveData()
    End Sub

    Public Overrides Function ValidateData() As Boolean
        'Nothing to validate - return True
        Return True
    End Function
End Class
