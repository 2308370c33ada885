Public Class VendorSelectionStepEHRPlan11

    Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Fills the editor from the stored lookup, then names the step "Introduction".
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LoadData()
        Me.StepTitle = "Introduction"
    End Sub
    Public Overrides Sub LoadData()
        ' The lookup value is read as RTF, so its stored formatting shows as written.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.VendorSelection, "practice_rfp_EHR_Plan_intro1")
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    ''' <summary>
    ''' With nothing entered or saved here, the step never blocks the wizard.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
    Public Sub Print()

    End Sub

End Class
