Imports System.Windows.Forms
Imports DevExpress.Spreadsheet
''' <summary>
''' On load, sets the step title and fills the inherited rich-text editor with page content fetched
''' from the tool's lookup table; saving does nothing and validation always passes.
''' </summary>
Public Class ContinuousImprovementStepIncomeStatementComplete

    Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles Me.Load
        StepTitle = "Complete"
        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        ' Each call replaces the editor's whole content with the stored RTF under a fixed key.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_income_statement_complete_page")
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

End Class
