Imports System.Windows.Forms

Public Class ProviderIncentiveStepToolComplete
    Inherits ToolStepRichEditControl

#Region "<<< EVENT HANDLERS >>>"

    ''' <summary>
    ''' Opening this page is what records completion: on Load it sets the banner title, fills the
    ''' editor from stored text, then calls MarkToolCompleted for the Provider Incentive tool.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        MyBase.StepTitle = "Tool Complete"
        MyBase.HidePageTitleInToolBanner = True
        LoadData()
        MarkToolCompleted(Tools.ProviderIncentive, ToolInstance.DB)

    End Sub

#End Region

#Region "<<< IStepFunctions >>>"

    Public Overrides Sub LoadData()
        ' The page text is read as RTF from the lookup entry "provider_incentive_tool_complete"
        ' under the Provider Incentive tool.
        Me.devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Tools.ProviderIncentive, "provider_incentive_tool_complete")
    End Sub

    ''' <summary>
    ''' The page only shows text, so there is nothing to save.
    ''' </summary>
    Public Overrides Sub SaveData()

    End Sub

    ''' <summary>
    ''' With no input on this page, it always passes validation.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

#End Region

#Region "<<< CONSTURCTORS >>>"

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

End Class
