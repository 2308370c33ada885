Public Class CQIPrimerStepStrategyConsiderations1

    ''' <summary>
    ''' The tool instance goes to the base class. LoadData relies on ToolInstance.DB being usable
    ''' once Load fires.
    ''' </summary>
    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private Sub PracticeProfileStepStrategyConsiderations_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        ' WARNING: ONLY USE "Locked_RtfText" if the document MUST be locked to any changes from the user.
        Common.SetRichEditControlDefaultSettings(devRichEditControl, 1.0F)
        ' This key alone separates this page's content from the other primer pages.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousQualityImprovementPrimer, "cqi_primer_strategy_considerations_page1")
    End Sub

    Public Overrides Sub SaveData()
    End Sub

    ''' <summary>
    ''' The result depends on no state of the control or its text.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
