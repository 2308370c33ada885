Imports System.Windows.Forms.MessageBox
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPivotGrid


''' <summary>
''' This step presents the user with the vendor EHR evaluation scoring results.
''' </summary>
Public Class VendorSelectionStepDemos6
    Inherits ToolStepControl

#Region "Stored Info"

    ''' <summary>
    ''' The same topic and title are registered with the tool on load and passed again when the help
    ''' link is clicked, so both paths open one page.
    ''' </summary>
    Private helpTopic As String = "vendor_selection_demo_evaluation_scoring_results"
    Private helpTitle As String = "Vendor EHR Evaluation Scoring Results"

#End Region


#Region "Initialization"

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Build the step title and intro
        Me.StepTitle = "Step 3: Vendor EHR Evaluation Scoring Results"
        ' Appends to the instruction text set in the designer, so the label shows both sentences.
        lblInstruction.Text &= " See Help for detailed instructions and guidance."

        ' Set the help topic
        Me.ToolInstance.HelpPanelAvailable = True
        ' The help panel must be enabled and given a topic before the data loads and the tagged
        ' controls are auto-configured.
        Me.ToolInstance.SetHelpTopic(helpTopic, helpTitle)

        ' Load the step data
        LoadData()

        ' Call any functions designed to auto-configure the state of the tagged controls
        AutoConfigureTaggedControls(False, False, False, False, False)

    End Sub

#End Region

#Region "ToolStep Overrides"


    ''' <summary>
    ''' Builds the pivot layout in code each time it runs. Fields are added in a fixed order, which
    ''' gives them indexes 0 to 4 that a later step relies on.
    ''' </summary>
    Public Overrides Sub LoadData()

        devPivotGrid.DataSource = ToolInstance.DB.GetVendorSelectionScoringQuestionsScores()

      
        ' The two row fields nest, so each category expands into its questions. "QuestionCategory"
        ' is captioned as the category and "EvaluationCategory" as the questions, exactly as
        ' written here.
        devPivotGrid.Fields.Add("QuestionCategory", DevExpress.XtraPivotGrid.PivotArea.RowArea)
        devPivotGrid.Fields("QuestionCategory").Caption = "Evaluation Category"
        devPivotGrid.Fields("QuestionCategory").Width = 200

        devPivotGrid.Fields("QuestionCategory").Appearance.Cell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap


        devPivotGrid.Fields.Add("EvaluationCategory", DevExpress.XtraPivotGrid.PivotArea.RowArea)
        devPivotGrid.Fields("EvaluationCategory").Caption = "Evaluation Questions"
        devPivotGrid.Fields("EvaluationCategory").Width = 400

        devPivotGrid.Fields("EvaluationCategory").Appearance.Cell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap


        ' Vendor is the outer column and staff member the inner one, so every vendor gets a column
        ' for each staff member plus its own total column.
        devPivotGrid.Fields.Add("VendorName", DevExpress.XtraPivotGrid.PivotArea.ColumnArea)
        devPivotGrid.Fields("VendorName").BestFit()

        devPivotGrid.Fields.Add("StaffMemberName", DevExpress.XtraPivotGrid.PivotArea.ColumnArea)
        devPivotGrid.Fields("StaffMemberName").BestFit()


        devPivotGrid.Fields.Add("Score", DevExpress.XtraPivotGrid.PivotArea.DataArea)

        ' Per-vendor column totals and per-question row grand totals are shown, but there is no
        ' grand total across all vendors.
        devPivotGrid.OptionsView.ShowColumnTotals = True
        devPivotGrid.OptionsView.ShowRowGrandTotals = True
        devPivotGrid.OptionsView.ShowColumnGrandTotals = False
        devPivotGrid.OptionsView.ShowFilterHeaders = False
        devPivotGrid.OptionsView.ShowDataHeaders = False
        devPivotGrid.OptionsView.ShowColumnHeaders = False


        devPivotGrid.OptionsView.ShowHorzLines = False
        devPivotGrid.OptionsView.ShowVertLines = False
        ' Totals still appear when a vendor has only one staff member, so every vendor has an
        ' average column.
        devPivotGrid.OptionsView.ShowTotalsForSingleValues = True
        devPivotGrid.OptionsView.ShowGrandTotalsForSingleValues = True

        devPivotGrid.BestFitColumnArea()


        ' Index 4 is "Score" only because it was the fifth field added. The Custom summary sends
        ' every score cell and total through devPivotGrid_CustomSummary.
        devPivotGrid.Fields(4).SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Custom


    End Sub


    ''' <summary>
    ''' Nothing is saved because this step only displays results.
    ''' </summary>
    Public Overrides Sub SaveData()

    End Sub
    Public Overrides Function ValidateData() As Boolean
        'there are no required data entries so the data is always valid
        Return True
    End Function


    Public Sub Print()
        Common.PrintGrid(devPivotGrid, ToolInstance.DB, "Vendor EHR Evaluation Scoring Results", False)
    End Sub
    Public Sub Export()
        Common.ExportGridToExcelFile(devPivotGrid, "VendorEHREvaluationScoringResults.xls")
    End Sub


#End Region

#Region "devPivotGrid events"

    ''' <summary>
    ''' Averages only the nonzero scores in the rows behind a cell, so unscored entries do not pull
    ''' the mean down. For example, scores 4, 0 and 5 give a count of 2 and a sum of 9, which shows
    ''' as "4.5".
    ''' </summary>
    Private Sub devPivotGrid_CustomSummary(ByVal sender As Object, ByVal e As DevExpress.XtraPivotGrid.PivotGridCustomSummaryEventArgs) Handles devPivotGrid.CustomSummary
        If e.FieldName = "Score" Then
            Dim devPivotGridScoreCount As Integer
            Dim devPivotGridSum As Integer
            For Each drillDownDataRow As DevExpress.XtraPivotGrid.PivotDrillDownDataRow In e.CreateDrillDownDataSource()
                If ((Not drillDownDataRow.Item("Score") Is Nothing) AndAlso drillDownDataRow.Item("Score") <> 0) Then
                    devPivotGridScoreCount += 1
                    devPivotGridSum += drillDownDataRow.Item("Score")

                End If

                If devPivotGridScoreCount > 0 Then
                    ' This is assigned on every pass, so the value left after the last row is the
                    ' one that stands. The average is stored as text with one decimal place, while
                    ' the no-score case stores the number 0.
                    e.CustomValue = Format(devPivotGridSum / devPivotGridScoreCount, "#.#")
                Else
                    e.CustomValue = 0
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Total headers for the score field read "Average" because the custom summary produces means,
    ''' not sums.
    ''' </summary>
    Private Sub devPivotGrid_FieldValueDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraPivotGrid.PivotFieldDisplayTextEventArgs) Handles devPivotGrid.FieldValueDisplayText
        If e.DataField IsNot Nothing AndAlso (e.DataField.FieldName = "Score" And e.ValueType = PivotGridValueType.Total) Then
            e.DisplayText = e.DisplayText.Replace("Total", "Average")
        End If
    End Sub

#End Region

#Region "Help Panel"

    ''' <summary>
    ''' The help link is shown only while the help panel is hidden.
    ''' </summary>
    Private Sub ShowHideHelpLink(ByVal sender As Object, ByVal e As ToolControl.HelpPanelVisibilityChangedArgs) Handles Me.ToolInstanceHelpPanelVisibilityChanged
        If e.HelpPanelVisible = False Then
            Me.lblHelpLink.Visible = True
        Else
            Me.lblHelpLink.Visible = False
        End If
    End Sub

    Private Sub lblHelpLink_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHelpLink.Click
        ToolInstance.DisplayHelp(HelpTopic, Me.helpTitle)
    End Sub

#End Region


End Class
