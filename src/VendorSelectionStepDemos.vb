Imports EHRToolkit

''' <summary>
''' Displays the page that introduces vendor demonstrations. On Load, LoadData fills the inherited
''' rich edit control with RTF from the lookup table, and then the step title is set.
''' </summary>
Public Class VendorSelectionStepDemos

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)
        InitializeComponent()
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
        ' This is assigned on every Load, so it replaces any title set before the control loads.
        StepTitle = "Introduction"
    End Sub

    Public Overrides Sub LoadData()
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.VendorSelection, "vendor_selection_demos_intro_page")
    End Sub

    Public Overrides Sub SaveData()
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
