''' <summary>
''' Displays the page that introduces site visits. On Load, LoadData fills the inherited rich edit
''' control with RTF from the lookup table, and then the step title is set.
''' </summary>
Public Class VendorSelectionStepSiteVisits

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)
        InitializeComponent()
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
        StepTitle = "Introduction"
    End Sub

    Public Overrides Sub LoadData()
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.VendorSelection, VendorSelectionCommon.lookup_site_visits_intro)
    End Sub

    Public Overrides Sub SaveData()
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
