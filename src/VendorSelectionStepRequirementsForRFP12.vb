Public Class VendorSelectionStepRequirementsForRFP12

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance, 1.0F)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fills the editor when the control loads; unlike the first page, it leaves the step title
        ' as it was.
        Call LoadData()
    End Sub

    Public Overrides Sub LoadData()
        ' Works like the first page but reads the intro2 key, replacing all editor content.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Tools.VendorSelection, "vendor_selection_requirements_for_rfp_intro2")
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        ' Always passes.
        Return True
    End Function

    Public Sub Print()

    End Sub
End Class
