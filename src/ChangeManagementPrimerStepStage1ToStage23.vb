Public Class ChangeManagementPrimerStepStage1ToStage23

    ''' <summary>
    ''' Initialize this tool step to page 3 of Stage 1 to Stage 2.
    ''' </summary>
    ''' <param name="toolInstance"></param>
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance, 1)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub ChangeManagementPrimerStepStage1ToStage23_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        ' Assigning RtfText replaces the whole document, so the stored lookup value must be RTF
        ' for its formatting to show.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ChangeManagementPrimer, "change_management_primer_stage1tostage2_page_3")
    End Sub

    ''' <summary>
    ''' Left empty because the page only displays stored text and keeps no user input to write back.
    ''' </summary>
    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
