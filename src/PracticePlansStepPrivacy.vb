Public Class PracticePlansStepPrivacy


    Public Sub New(ByRef toolInstance As ToolControl)

        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ' On form load
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        ' Fetches the privacy and security page text for the Practice Transformation Plan tool and
        ' shows it as formatted RTF, replacing whatever the editor held.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.PracticeTransformationPlan, "practice_plan_privacy_security_page")
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        ' Returning True lets the wizard move on without checks.
        Return True
    End Function

End Class
