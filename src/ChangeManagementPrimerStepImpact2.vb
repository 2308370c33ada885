''' <summary>
''' The second impact page shows the impact_page2 RTF in the rich edit control it inherits from
''' ToolStepRichEditControl.
''' </summary>
Public Class ChangeManagementPrimerStepImpact2
    Inherits ToolStepRichEditControl

    Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)


        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub ChangeManagementPrimerStepStepImpact2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The handler name doubles "Step", but Handles MyBase.Load is what binds it, so it still
        ' runs on Load.
        LoadData()
    End Sub


    Public Overrides Sub LoadData()

        ' This replaces all of RtfText with the stored impact_page2 value, which must therefore be
        ' RTF.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ChangeManagementPrimer, ChangeManagementPrimerCommon.lookup_impact_page2)

    End Sub

    Public Overrides Sub SaveData()
        Return
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

End Class
