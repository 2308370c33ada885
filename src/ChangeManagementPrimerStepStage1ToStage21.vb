''' <summary>
''' Displays page 1 of the Stage 1 to Stage 2 primer in the inherited devRichEditControl, and its
''' text comes wholly from the database at load time.
''' </summary>
Public Class ChangeManagementPrimerStepStage1ToStage21

    ''' <summary>
    ''' Initialize this tool step to page 1 of Stage 1 to Stage 2.
    ''' </summary>
    ''' <param name="toolInstance"></param>
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance, 1)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub ChangeManagementPrimerStepStage1ToStage21_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        ' The trailing page number in this key is the only thing that separates this class's
        ' content from its three siblings.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ChangeManagementPrimer, "change_management_primer_stage1tostage2_page_1")
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
