''' <summary>
''' This step page shows the getstarted_page_1 RTF in the devRichEditControl it inherits from
''' ToolStepRichEditControl.
''' </summary>
Public Class ChangeManagementPrimerStepGetStarted
    Inherits ToolStepRichEditControl

    Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)


        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub ChangeManagementPrimerStepGetStarted_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' LoadData runs on Load, so the text is fetched only when the control loads.
        LoadData()
    End Sub


    Public Overrides Sub LoadData()

        ' Setting RtfText replaces all existing content with the stored RTF. This page reads only
        ' the page key, not lookup_getstarted_heading1.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ChangeManagementPrimer, ChangeManagementPrimerCommon.lookup_getstarted_page_1)

    End Sub

    Public Overrides Sub SaveData()
        Return
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

End Class
