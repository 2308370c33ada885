''' <summary>
''' The opening step page shows the intro_page1 RTF in the rich edit control it inherits from
''' ToolStepRichEditControl.
''' </summary>
Public Class ChangeManagementPrimerStepIntro
    Inherits ToolStepRichEditControl

    Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)


        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub ChangeManagementPrimerStepIntro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The stored text is fetched when the Load event fires.
        LoadData()
    End Sub


    Public Overrides Sub LoadData()

        ' The stored value replaces all of RtfText, so it must be RTF. The lookup_intro_heading1
        ' key is not read here.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ChangeManagementPrimer, ChangeManagementPrimerCommon.lookup_intro_page1)

    End Sub

    Public Overrides Sub SaveData()
        Return
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
