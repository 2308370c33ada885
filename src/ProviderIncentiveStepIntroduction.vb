Public Class ProviderIncentiveStepIntroduction
    Inherits ToolStepRichEditControl

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)
        InitializeComponent()

    End Sub

    Private Sub ProviderIncentiveStepIntroduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The text is loaded before the accessible description is set, and both are in place
        ' before the step is first shown.
        LoadData()


        'Accessible description
        Me.RichEditAccessibleDescription = "Within the text introducing this tool is a photograph showing a female doctor treating a patient."
    End Sub

    Public Overrides Sub LoadData()
        ' Default settings are applied before RtfText is assigned, so the text loads into a
        ' control that is already configured.
        Common.SetRichEditControlDefaultSettings(Me.devRichEditControl, 1.0F)

        Me.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue(Common.Tools.ProviderIncentive, "provider_incentive_intro_page")
    End Sub


    Public Overrides Sub SaveData()

    End Sub

    ''' <summary>
    ''' Nothing on this step can be edited, so it always passes validation.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

End Class
