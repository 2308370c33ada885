Imports Common = RendaVia.Common
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data

''' <summary>
''' Shows the clinical disease and condition measures in a grid so staff can enter the practice rate
''' and goal and tick measures, then writes those three fields back to the database. On load, the
''' control sets the default stage, which filters the grid through devRadioMUStage_EditValueChanged.
''' LoadData then fills _dataSet through _dataAdapter and groups the rows by subtype, which
''' CustomColumnSort orders by MeasureSubTypeSortValue. SaveData reuses the same adapter, so it only
''' works after LoadData has succeeded. CustomDrawCell uses IsMatchingCondition to mark measures
''' whose category contains one of the three disease types read when the control is created.
''' </summary>
Public Class ContinuousImprovementStepGoalsClinicalDisease : Inherits ToolStepControl

    ''' <summary>
    ''' Supplies the select SQL and the one connection that both the select and update commands
    ''' share; SaveData closes that connection after writing.
    ''' </summary>
    Private _dbData As New DBData
    ''' <summary>
    ''' Created in LoadData and reused by SaveData, so it is Nothing until LoadData has run.
    ''' </summary>
    Private _dataAdapter As OleDbDataAdapter
    Private _dataSet As New DataSet
    Private pageHelpTitle As String = "Help - Goals && Objectives CQM Disease and Condition Measures"
    ''' <summary>
    ''' These initializers run once, right after MyBase.New, so later changes to the top conditions
    ''' are not picked up until a new instance is created.
    ''' </summary>
    Private topDisease1 As String = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "disease_condition_first", 1)
    Private topDisease2 As String = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "disease_condition_second", 1)
    Private topDisease3 As String = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "disease_condition_third", 1)
    ''' <summary>
    ''' An empty disease type means "no condition"; IsMatchingCondition skips empty types.
    ''' </summary>
    Private _diseaseType1 As String = ToolInstance.DB.GetDiseaseType(topDisease1)
    Private _diseaseType2 As String = ToolInstance.DB.GetDiseaseType(topDisease2)
    Private _diseaseType3 As String = ToolInstance.DB.GetDiseaseType(topDisease3)

    Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub ToolStep_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StepTitle = "Clinical Quality Measures - Diseases and Conditions"
        ToolInstance.HelpPanelAvailable = True
        ToolInstance.SetHelpTopic("CI_GoalsAndObjectives_CQM_DiseasesAndConditions", pageHelpTitle)
        LoadInstructions()
        ' Setting the index fires devRadioMUStage_EditValueChanged before LoadData, so the stage
        ' filter is already on the view when the data is bound.
        devRadioMUStage.SelectedIndex = ContinuousImprovementCommon.GetDefaultStage()
        LoadData()
        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

    Public Sub LoadInstructions()
        Me.lblInstruction.Text = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_goals_objectives_clinicaldiseases_instruction")
    End Sub

    Public Overrides Sub LoadData()
        Try
            Dim query As String = _dbData.GetMeasuresWithTypeAndSubtypeSQL(ContinuousImprovementCommon.MeasureType.ClinicalQualityMeasureDisease, Nothing)

            ' OleDb matches "?" placeholders by position, so the parameters below must be added in
            ' this exact order: Selected, Practice, Goal, ID.
            Dim updateQuery As String = "UPDATE CI_MeasuresGoalsObjectives set Selected = ?, Practice = ?, Goal = ? where ID = ?"

            _dataAdapter = New OleDbDataAdapter()
            _dataAdapter.SelectCommand = New OleDbCommand(query.ToString, _dbData.Connection)
            _dataAdapter.UpdateCommand = New OleDbCommand(updateQuery.ToString, _dbData.Connection)
            _dataAdapter.UpdateCommand.Parameters.Add("@Selected", OleDbType.Boolean, 1, "Selected")
            _dataAdapter.UpdateCommand.Parameters.Add("@Practice", OleDbType.Single, 8, "Practice")
            _dataAdapter.UpdateCommand.Parameters.Add("@Goal", OleDbType.Single, 8, "Goal")

            Dim param As OleDbParameter = _dataAdapter.UpdateCommand.Parameters.Add("@ID", OleDbType.Integer)
            param.SourceColumn = "ID"
            ' The key is taken from the row as it was loaded, so the WHERE clause still finds the
            ' record whatever the current value in the row is.
            param.SourceVersion = DataRowVersion.Original

            ' Only an UpdateCommand is set; the grid forbids adding and deleting rows, so only
            ' modified rows reach the adapter.
            _dataAdapter.Fill(_dataSet)

            devGrid.DataSource = _dataSet.Tables(0)
            ' Custom mode routes this column's sorting through GridView1_CustomColumnSort, which
            ' orders groups by their numeric sort value instead of their text.
            GridView1.Columns("MeasureSubTypeDescription").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom

            Dim sortInfoColumn(1) As GridColumnSortInfo
            sortInfoColumn(0) = New GridColumnSortInfo(Me.GridView1.Columns("MeasureSubTypeDescription"), DevExpress.Data.ColumnSortOrder.Ascending)
            sortInfoColumn(1) = New GridColumnSortInfo(Me.GridView1.Columns("Measure"), DevExpress.Data.ColumnSortOrder.Ascending)

            ' A group count of 1 makes the first entry a grouping column, so rows are grouped by
            ' subtype and sorted by Measure inside each group.
            GridView1.SortInfo.ClearAndAddRange(sortInfoColumn, 1)

            GridView1.CollapseAllGroups()
            ' Group rows have negative handles, and -1 is the first group, so only that group is
            ' left open after collapsing all the others.
            GridView1.SetRowExpanded(-1, True)

            devGrid.Focus()
            GridView1.FocusedRowHandle = 0

        Catch ex As Exception
            ' On failure the grid stays without data, and a later SaveData depends on how far the
            ' adapter setup got.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try


    End Sub

    Public Overrides Sub SaveData()
        Try
            Dim view As DevExpress.XtraGrid.Views.Base.BaseView
            view = Me.devGrid.FocusedView
            'this value will become true if the above calls succeed, false if the above fail (validation rules and routines failed)
            Dim canUpdate As Boolean = (view.PostEditor And view.UpdateCurrentRow)
            If canUpdate = False Then Exit Sub

            'Insert the changes into the table.
            _dataAdapter.Update(_dataSet)
            _dbData.Connection.Close()

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' No separate checks are made here; SaveData relies on the grid posting and validating the
    ''' current row.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    Private Sub devRadioMUStage_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles devRadioMUStage.EditValueChanged

        ' EditValue holds the item values 1 and 2 from the radio items; any other value keeps
        ' whatever filter is already active.
        Select Case devRadioMUStage.EditValue
            Case 1
                ' Stage is compared as text, and it is filtered from the data source even though
                ' it has no grid column.
                GridView1.ActiveFilterString = "[Stage] = '1'"
            Case 2
                GridView1.ActiveFilterString = "[Stage] = '2'"
            Case Else 'any other value is ignored
        End Select

    End Sub

    Private Function MatchingConditionSQLSegment() As String
        'builds SQL program for a case statement that checks to see if the measure's condition category matches any of the facility's diseases

        Dim strSQL As String

        'if all condition categories are blank then no need to check
        If _diseaseType1 = "" And _diseaseType2 = "" And _diseaseType3 = "" Then
            strSQL = ""
        Else
            strSQL = ", iif("

            If _diseaseType1 <> "" Then
                strSQL &= "(ConditionCategory like '%" & _diseaseType1.Replace("'", "''") & "')"
            End If

            If _diseaseType2 <> "" Then
                If _diseaseType1 <> "" Then 'add or
                    strSQL &= " or "
                End If
                strSQL &= "(ConditionCategory like '%" & _diseaseType2.Replace("'", "''") & "')"

            End If

            If _diseaseType3 <> "" Then
                If _diseaseType1 <> "" Or _diseaseType2 <> "" Then 'add or
                    strSQL &= " or "
                End If
                strSQL &= "(ConditionCategory like '%" & _diseaseType3.Replace("'", "''") & "')"

            End If

            strSQL &= ",0,1) as MatchingCriteriaSortValue "

        End If
        Return strSQL
    End Function

    ''' <summary>
    ''' Matching uses case-sensitive substring search: condition "Type 2 Diabetes" matches a type of
    ''' "Diabetes", but "diabetes" does not. Empty types are skipped because every string contains
    ''' the empty string.
    ''' </summary>
    Private Function IsMatchingCondition(condition As String) As Boolean
        Dim b As Boolean = False
        If _diseaseType1 <> "" AndAlso condition.Contains(_diseaseType1) Then b = True
        If _diseaseType2 <> "" AndAlso condition.Contains(_diseaseType2) Then b = True
        If _diseaseType3 <> "" AndAlso condition.Contains(_diseaseType3) Then b = True
        Return b
    End Function

    ''' <summary>
    ''' Runs for every painted cell but changes only the Measure cell, and only on the screen; the
    ''' stored Measure value is left as it is.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell

        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        ' Rows with a null category are never marked.
        If Not IsDBNull(View.GetRowCellValue(e.RowHandle, "ConditionCategory")) Then
            Dim condition As String = View.GetRowCellDisplayText(e.RowHandle, "ConditionCategory")
            If IsMatchingCondition(condition) Then
                If e.Column.FieldName = "Measure" Then
                    ' The check stops the prefix from being added twice when DisplayText already
                    ' starts with "!".
                    If Not e.DisplayText.StartsWith("!") Then
                        e.DisplayText = "! " + e.DisplayText
                    End If
                    e.Appearance.ForeColor = Color.Blue
                End If
            End If
        End If

    End Sub


    Private Sub lblHelpLink_Click(sender As System.Object, e As EventArgs) Handles lblHelpLink.Click
        ToolInstance.DisplayHelp("CI_GoalsAndObjectives_CQM_DiseasesAndConditions", pageHelpTitle)
    End Sub

    ''' <summary>
    ''' The inline help link shows only while the help panel is hidden, so there is one way into
    ''' help at a time.
    ''' </summary>
    Private Sub ShowHideHelpLink(sender As Object, e As ToolControl.HelpPanelVisibilityChangedArgs) Handles MyBase.ToolInstanceHelpPanelVisibilityChanged
        If e.HelpPanelVisible = False Then
            lblHelpLink.Visible = True
        Else
            lblHelpLink.Visible = False
        End If
    End Sub

    Public Sub Print()
        Common.PrintGrid(Me.devGrid, ToolInstance.DB, "Goals and Objectives Clinical Diseases", False)
    End Sub

    Public Sub Export()
        Common.ExportGridToExcelFile(Me.devGrid, "GoalsAndObjectivesClinicalDisease.xls")
    End Sub

    ''' <summary>
    ''' Keeps focus off group rows (negative handles). Setting FocusedRowHandle below raises this
    ''' event again with a data-row handle, and that call changes nothing.
    ''' </summary>
    Private Sub gridView1_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged

        ' http://www.devexpress.com/Support/Center/Example/Details/E1364
        Dim newFocusedRowHandle As Integer = -1
        If e.FocusedRowHandle = DevExpress.Data.CurrencyDataController.InvalidRow OrElse e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle Then Return
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.FocusedRowHandle < 0 Then
            ' Integer.MinValue means there was no earlier focus, so the first data row is used.
            If e.PrevFocusedRowHandle = Integer.MinValue Then
                newFocusedRowHandle = 0
            ElseIf MouseButtons = MouseButtons.Left OrElse MouseButtons = MouseButtons.Right Then
                ' A mouse click on a group row puts focus back on the row that had it before.
                newFocusedRowHandle = e.PrevFocusedRowHandle
            Else
                Dim prevFocusedVisibleIndex As Integer = view.GetVisibleIndex(e.PrevFocusedRowHandle)
                Dim focusedVisibleindex As Integer = view.GetVisibleIndex(e.FocusedRowHandle)
                ' For keyboard moves, the focus steps past the group row in the direction of
                ' travel. For example, if handle 4 is at visible index 7 and Down lands on a group
                ' at index 8, focus goes to 5. The result is then limited to the range 0 to
                ' DataRowCount-1.
                If prevFocusedVisibleIndex > focusedVisibleindex Then
                    newFocusedRowHandle = e.PrevFocusedRowHandle - 1
                Else
                    newFocusedRowHandle = e.PrevFocusedRowHandle + 1
                End If
                If newFocusedRowHandle < 0 Then
                    newFocusedRowHandle = 0
                End If
                If newFocusedRowHandle >= view.DataRowCount Then
                    newFocusedRowHandle = view.DataRowCount - 1
                End If
            End If
            If newFocusedRowHandle < 0 Then
                view.FocusedRowHandle = 0
            Else
                view.FocusedRowHandle = newFocusedRowHandle
            End If
        End If


    End Sub

    Private Sub GridView1_CustomColumnSort(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs) Handles GridView1.CustomColumnSort

        If e.Column.FieldName = "MeasureSubTypeDescription" Then
            ' Binding a DataTable makes the view's DataSource its DataView, and ListSourceRowIndex
            ' is a position in that view, so the row's hidden sort value can be read even though
            ' it has no visible column.
            Dim row1 As DataRowView = TryCast(GridView1.DataSource, DataView)(e.ListSourceRowIndex1)
            Dim row2 As DataRowView = TryCast(GridView1.DataSource, DataView)(e.ListSourceRowIndex2)

            Dim value1, value2 As Single
            ' Null or empty sort values count as 0, so those groups sort before any group with a
            ' positive value.
            If Common.IsDBNullOrNothingOrEmpty(row1("MeasureSubTypeSortValue")) Then value1 = 0 Else value1 = CSng(row1("MeasureSubTypeSortValue"))
            If Common.IsDBNullOrNothingOrEmpty(row2("MeasureSubTypeSortValue")) Then value2 = 0 Else value2 = CSng(row2("MeasureSubTypeSortValue"))

            e.Handled = True
            ' For example, values 2.5 and 1 give a positive result, which puts row1's group after
            ' row2's. Other columns are left unhandled and use the grid's normal sort.
            e.Result = Comparer.Default.Compare(value1, value2)
        End If

    End Sub



End Class
