''' <summary>
''' The third impact page shows the impact_page3 RTF in the rich edit control it inherits from
''' ToolStepRichEditControl.
''' </summary>
Public Class ChangeManagementPrimerStepImpact3
    Inherits ToolStepRichEditControl

    Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)


        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub ChangeManagementPrimerStepImpact3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The stored text is fetched when the Load event fires.
        LoadData()
    End Sub


    Public Overrides Sub LoadData()

        ' The stored value becomes the whole RtfText, so it must be RTF. Only the page key is
        ' looked up, not the heading.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ChangeManagementPrimer, ChangeManagementPrimerCommon.lookup_impact_page3)

    End Sub

    Public Overrides Sub SaveData()
        Return
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

End Class
