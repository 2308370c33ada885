Public Class CQIPrimerStepReferences

    ''' <summary>
    ''' The tool instance goes to the base class. LoadData reads ToolInstance.DB, so the database
    ''' must be usable once Load fires.
    ''' </summary>
    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private Sub CQIPrimerStepReferences_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    ''' <summary>
    ''' Settings are applied before RtfText is assigned. Each call replaces whatever the editor
    ''' holds with the stored text, discarding any edits.
    ''' </summary>
    Public Overrides Sub LoadData()
        ' WARNING: ONLY USE "Locked_RtfText" if the document MUST be locked to any changes from the user.
        Common.SetRichEditControlDefaultSettings(devRichEditControl, 1.0F)
        ' The lookup is keyed by the primer tool and a page name, and the three primer pages
        ' differ only in this key.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousQualityImprovementPrimer, "cqi_primer_references_page")
    End Sub

    Public Overrides Sub SaveData()
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
