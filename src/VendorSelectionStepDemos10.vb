Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.PivotGrid
Imports DevExpress.XtraPivotGrid

Public Class VendorSelectionStepDemos10

    ''' <summary>
    ''' The topic key and title are shared by the Load handler, which registers them with the tool
    ''' instance, and by the help link click, which reopens the panel at the same topic.
    ''' </summary>
    Private helpTopic As String = "vendor_selection_demo_reference_scoring_results"
    Private helpTitle As String = "Vendor Reference Scoring Results"

#Region " Form Events "

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Sets the step title and help topic, then has LoadData build the pivot grid before
    ''' AutoConfigureTaggedControls runs with every option off.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StepTitle = "Step 3: Vendor Reference Scoring Results"
        Me.lblInstruction.Text = Me.lblInstruction.Text & " See Help for detailed instructions and guidance."

        Me.ToolInstance.HelpPanelAvailable = True
        Me.ToolInstance.SetHelpTopic(helpTopic, helpTitle)

        ' Load the tool data
        LoadData()

        Me.AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub


    ''' <summary>
    ''' Replaces the Score summary with the mean of the non-zero scores in the cell's drill-down
    ''' rows; Nothing and 0 count as no response. For scores 4, 0 and 5 the count is 2 and the total
    ''' 9, giving the text "4.5". If every score is 0 the value is 0. CustomValue is set again on
    ''' each pass, so the value left after the last row covers all rows.
    ''' </summary>
    Private Sub devPivotGrid_CustomSummary(ByVal sender As Object, ByVal e As DevExpress.XtraPivotGrid.PivotGridCustomSummaryEventArgs) Handles devPivotGrid.CustomSummary

        If e.FieldName = "Score" Then
            Dim numResponses As Integer, totalScore As Integer
            For Each rowView As PivotDrillDownDataRow In e.CreateDrillDownDataSource
                If rowView("Score") IsNot Nothing AndAlso rowView("Score") <> 0 Then
                    numResponses += 1
                    totalScore += rowView("Score")
                End If

                ' Calculate average of scores from all reference responses to a specific question
                If numResponses > 0 Then
                    e.CustomValue = Format((totalScore / numResponses), "#.#")
                Else
                    e.CustomValue = 0 'no responses, average = 0
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Score totals hold averages from CustomSummary, so their header text changes from, for
    ''' example, "Vendor A Total" to "Vendor A Average". Other fields keep their captions.
    ''' </summary>
    Private Sub devPivotGrid_FieldValueDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraPivotGrid.PivotFieldDisplayTextEventArgs) Handles devPivotGrid.FieldValueDisplayText
        If Not e.DataField Is Nothing Then
            If e.DataField.FieldName = "Score" And e.ValueType = DevExpress.XtraPivotGrid.PivotGridValueType.Total Then
                e.DisplayText = e.DisplayText.Replace("Total", "Average")
            End If
        End If
    End Sub

#End Region

#Region " Private Routines "

    'Show/hide the help link icon based on whether or not the help panel is visible.
    Private Sub ShowHideHelpLink(ByVal sender As Object, ByVal e As ToolControl.HelpPanelVisibilityChangedArgs) Handles Me.ToolInstanceHelpPanelVisibilityChanged
        ' The link shows only while the help panel is hidden, so it gives a way to reopen the
        ' panel.
        If Not e.HelpPanelVisible Then
            lblHelpLink.Visible = True
        Else
            lblHelpLink.Visible = False
        End If
    End Sub

    'Redisplay the help panel.
    Private Sub lblHelpLink_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblHelpLink.Click
        Me.ToolInstance.DisplayHelp(helpTopic, helpTitle)
    End Sub

#End Region


    ''' <summary>
    ''' Binds the score rows and builds the layout in code: category and question down the rows,
    ''' vendor then reference across the columns, and Score in the data area. The order of the Add
    ''' calls sets the field indexes.
    ''' </summary>
    Public Overrides Sub LoadData()
        devPivotGrid.DataSource = Me.ToolInstance.DB.GetVendorSelectionReferenceQuestionsScores

        ' The captions differ from the field names: QuestionCategory shows as "Evaluation
        ' Category" and EvaluationCategory as "Evaluation Questions".
        devPivotGrid.Fields.Add("QuestionCategory", DevExpress.XtraPivotGrid.PivotArea.RowArea)
        devPivotGrid.Fields("QuestionCategory").Caption = "Evaluation Category"
        devPivotGrid.Fields("QuestionCategory").Width = 200
        devPivotGrid.Fields("QuestionCategory").Appearance.Cell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap

        devPivotGrid.Fields.Add("EvaluationCategory", DevExpress.XtraPivotGrid.PivotArea.RowArea)
        devPivotGrid.Fields("EvaluationCategory").Caption = "Evaluation Questions"
        devPivotGrid.Fields("EvaluationCategory").Width = 400
        devPivotGrid.Fields("EvaluationCategory").Appearance.Cell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap

        devPivotGrid.Fields.Add("VendorName", DevExpress.XtraPivotGrid.PivotArea.ColumnArea)
        devPivotGrid.Fields("VendorName").BestFit()

        devPivotGrid.Fields.Add("ReferenceName", DevExpress.XtraPivotGrid.PivotArea.ColumnArea)
        devPivotGrid.Fields("ReferenceName").BestFit()

        ' Score is the fifth field added, which is why its summary type is set below through
        ' Fields(4). Adding or moving a field before it changes that index.
        devPivotGrid.Fields.Add("Score", DevExpress.XtraPivotGrid.PivotArea.DataArea)

        ' Per-vendor column totals and row grand totals appear as averages through CustomSummary.
        ' The grand total across all vendors is off.
        devPivotGrid.OptionsView.ShowColumnTotals = True
        devPivotGrid.OptionsView.ShowRowGrandTotals = True
        devPivotGrid.OptionsView.ShowColumnGrandTotals = False

        devPivotGrid.OptionsView.ShowFilterHeaders = False
        devPivotGrid.OptionsView.ShowDataHeaders = False
        devPivotGrid.OptionsView.ShowColumnHeaders = False

        devPivotGrid.OptionsView.ShowHorzLines = False
        devPivotGrid.OptionsView.ShowVertLines = False

        ' Totals still show when a vendor has only one reference, so every vendor gets an average
        ' column.
        devPivotGrid.OptionsView.ShowTotalsForSingleValues = True
        devPivotGrid.OptionsView.ShowGrandTotalsForSingleValues = True

        devPivotGrid.BestFitColumnArea()

        ' Change the data field type to custom calculation to provide numeric average of review scores
        devPivotGrid.Fields(4).SummaryType = PivotSummaryType.Custom
    End Sub

    ''' <summary>
    ''' The grid is read-only, so nothing is saved and validation always passes.
    ''' </summary>
    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function


    Public Sub Print()
        Common.PrintGrid(Me.devPivotGrid, Me.ToolInstance.DB, "Vendor Reference Scoring Results", False)
    End Sub

    Public Sub Export()
        Common.ExportGridToExcelFile(Me.devPivotGrid, "VendorReferenceScoringResults.xls")  'Pivot table
    End Sub

End Class
