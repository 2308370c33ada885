Public Class ChangeManagementPrimerStepStage1ToStage22

    ''' <summary>
    ''' Initialize this tool step to page 2 of Stage 1 to Stage 2.
    ''' </summary>
    ''' <param name="toolInstance"></param>
    Public Sub New(ByRef toolInstance As ToolControl)
        ' The second argument is 1 here as on every primer page, so the lookup key in LoadData
        ' sets which page is shown, not this value.
        MyBase.New(toolInstance, 1)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Load fires once, when the control is first shown, so the text is read from the database
    ''' then; calling LoadData again replaces it with the stored value at that moment.
    ''' </summary>
    Private Sub ChangeManagementPrimerStepStage1ToStage22_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ChangeManagementPrimer, "change_management_primer_stage1tostage2_page_2")
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
