' When the step loads, it sets its title and fills the rich edit control with RTF text looked up
' from the database for the Continuous Improvement tool; saving writes nothing and validation
' always passes.
Imports DevExpress.XtraRichEdit.API.Native

Imports DevExpress.XtraEditors
Imports DevExpress.XtraSpreadsheet.Tabs
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraPrinting

Public Class ContinuousImprovementStepIncomeStatementIntroduction
    Inherits ToolStepRichEditControl

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.StepTitle = "Introduction"
        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        ' Assigning RtfText replaces the whole document, so each call discards whatever the
        ' control held before.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_income_statement_intro_page")
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    ' Validate Data
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
