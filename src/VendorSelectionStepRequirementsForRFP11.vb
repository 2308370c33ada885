Public Class VendorSelectionStepRequirementsForRFP11

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance, 1.0F)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Loads the intro text first, so the editor is filled whenever the control loads, then
        ' sets this step's title.
        Call LoadData()
        Me.StepTitle = "Step 2: Customize RFP"
    End Sub

    Public Overrides Sub LoadData()
        ' Replaces the whole editor content with the RTF stored under the intro1 key, so calling
        ' it again reloads the same text.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Tools.VendorSelection, "vendor_selection_requirements_for_rfp_intro1")
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    ''' <summary>
    ''' Always True: this page holds no input to check.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    Public Sub Print()

    End Sub
End Class
