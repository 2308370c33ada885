Public Class ChangeManagementPrimerStepStage1ToStage24

    ''' <summary>
    ''' Initialize this tool step to page 4 of Stage 1 to Stage 2.
    ''' </summary>
    ''' <param name="toolInstance"></param>
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance, 1)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Load triggers LoadData, so the page fills itself without the hosting tool calling it first.
    ''' </summary>
    Private Sub ChangeManagementPrimerStepStage1ToStage24_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ChangeManagementPrimer, "change_management_primer_stage1tostage2_page_4")
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    ''' <summary>
    ''' Always returns True, so this page never reports a problem, whatever the control holds.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
