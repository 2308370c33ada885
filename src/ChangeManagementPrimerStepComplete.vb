''' <summary>
''' The final step page shows the complete_page RTF in the devRichEditControl it inherits from
''' ToolStepRichEditControl.
''' </summary>
Public Class ChangeManagementPrimerStepComplete
    Inherits ToolStepRichEditControl

    Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)


        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub ChangeManagementPrimerStepComplete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The stored text is fetched when the Load event fires.
        LoadData()
    End Sub


    Public Overrides Sub LoadData()

        ' Assigning RtfText replaces the whole document, so the stored value must be RTF. The
        ' heading key is not read here.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ChangeManagementPrimer, ChangeManagementPrimerCommon.lookup_complete_page)

    End Sub

    Public Overrides Sub SaveData()
        Return
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

End Class
