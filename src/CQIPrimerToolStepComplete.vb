Public Class CQIPrimerToolStepComplete
    Inherits ToolStepRichEditControl

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance, 1.0F)
        Me.InitializeComponent()
    End Sub


    ''' <summary>
    ''' Content loads first, then completion is recorded in the tool's DB, so showing this page is
    ''' what marks the primer done.
    ''' </summary>
    Private Sub PracticeProfileStepComplete_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.LoadData()
        Common.MarkToolCompleted(Common.Tools.ContinuousQualityImprovementPrimer, Me.ToolInstance.DB)
    End Sub

    Public Overrides Sub LoadData()
        Common.SetRichEditControlDefaultSettings(Me.devRichEditControl, 1.0F)
        ' Default editor settings are applied before the text is set. The RTF comes from the DB
        ' lookup under this tool's ID and the cqi_primer_complete_page key.
        Me.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousQualityImprovementPrimer, "cqi_primer_complete_page")
    End Sub

    Public Overrides Sub SaveData()
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
