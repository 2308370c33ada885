Public Class CQIPrimerStepStrategyConsiderations2

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Load is the only trigger for LoadData shown here. Calling it again reloads the stored text
    ''' over the editor's current contents.
    ''' </summary>
    Private Sub PracticeProfileStepStrategyConsiderations2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        ' WARNING: ONLY USE "Locked_RtfText" if the document MUST be locked to any changes from the user.
        Common.SetRichEditControlDefaultSettings(devRichEditControl, 1.0F)
        ' The tool id and this key together select the text, so the key must match page two's
        ' entry in the primer's lookup values.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousQualityImprovementPrimer, "cqi_primer_strategy_considerations_page2")
    End Sub

    ''' <summary>
    ''' This method persists none of the edits made in the editor.
    ''' </summary>
    Public Overrides Sub SaveData()
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
