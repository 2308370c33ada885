Imports System.Drawing
Imports System.IO
Imports sd = System.Drawing
Imports nt = System.Data
Imports System.Data.OleDb
Imports d = RendaVia.DBData
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports dx = DevExpress.Utils
Imports DevExpress.Utils
Imports System.ComponentModel
''' <summary>
''' A tool step that binds the clinical-prevention measures to a grid grouped by subtype. It filters
''' the rows by the selected program stage, marks the measures that match the practice's top three
''' conditions, and writes Selected, Practice and Goal back to the database through one shared data
''' adapter.
''' </summary>
Public Class ContinuousImprovementStepGoalsClinicalPrevention
    Inherits RendaVia.ToolStepControl

#Region "Private member declarations"
    Private _dbData As New DBData
    ''' <summary>
    ''' Built in LoadData and reused by SaveData, so SaveData assumes LoadData has already run and
    ''' filled the adapter's commands.
    ''' </summary>
    Private _dataAdapter As OleDbDataAdapter
    ''' <summary>
    ''' Its first table is the grid's data source, so edits made in the grid land in this table, and
    ''' Update later saves them.
    ''' </summary>
    Private _dataSet As New DataSet
    Private topDisease1 As String
    Private topDisease2 As String
    Private topDisease3 As String
    ''' <summary>
    ''' The condition types looked up from the three top diseases. They drive the blue "!" marking
    ''' of matching measures, and an empty string means that slot is ignored.
    ''' </summary>
    Private _diseaseType1 As String
    Private _diseaseType2 As String
    Private _diseaseType3 As String
    Private _popupFont As New Font("Tahoma", 7.8F, FontStyle.Underline, GraphicsUnit.Point)
    ' A string used to identify the help topic (in the xml help file) for the
    ' help page displayed for this step.  Typically this string will equal the name of the topic page ("page" attribute
    ' for this topic in the index section of the .xml file.
    Private pageHelpTitle As String = "Help - Goals && Objectives CQM Prevention Measures"

#End Region

#Region "Constructor and initialization code"

    ''' <summary>
    ''' The shared responses and their disease types are read before InitializeComponent, so they
    ''' are ready before any grid cell is drawn.
    ''' </summary>
    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.new(toolInstance)

        topDisease1 = Me.ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "disease_condition_first", 1)
        topDisease2 = Me.ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "disease_condition_second", 1)
        topDisease3 = Me.ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "disease_condition_third", 1)
        _diseaseType1 = Me.ToolInstance.DB.GetDiseaseType(topDisease1)
        _diseaseType2 = Me.ToolInstance.DB.GetDiseaseType(topDisease2)
        _diseaseType3 = Me.ToolInstance.DB.GetDiseaseType(topDisease3)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
#End Region

#Region "Initialization of individual controls"
    Private Sub ToolStep_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' This property needs to be set to provide the title for the Step Selection Menu 
        StepTitle = "Clinical Quality Measures - Prevention"

        ToolInstance.HelpPanelAvailable = True
        ToolInstance.SetHelpTopic("CI_GoalsAndObjectives_CQM_Prevention", pageHelpTitle)
        LoadInstructions()
        ' Setting the radio index raises EditValueChanged, which sets the stage filter string on
        ' the view before LoadData binds the data.
        devRadioMUStage.SelectedIndex = ContinuousImprovementCommon.GetDefaultStage()

        LoadData()

        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub
    Public Sub LoadInstructions()
        lblInstruction.Text = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_goals_objectives_clinicalpreventive_instruction")
    End Sub

#End Region

#Region "Data loading, saving, and validation"

    ''' <summary>
    ''' Builds the select and update commands, fills the data set, binds the grid, groups it by
    ''' subtype and focuses the first row. Any failure is shown in a message box instead of being
    ''' rethrown.
    ''' </summary>
    Public Overrides Sub LoadData()

        Dim sql As String
        Dim sqlUpdate As String
        Dim param As OleDbParameter
        Try

            sql = _dbData.GetMeasuresWithTypeAndSubtypeSQL(ContinuousImprovementCommon.MeasureType.ClinicalQualityMeasurePrevention, Nothing)
            ' OleDb parameters are matched by position, not by name, so the Add calls below must
            ' keep the same order as the four ? placeholders.
            sqlUpdate = "UPDATE CI_MeasuresGoalsObjectives set Selected = ?, Practice = ?, Goal = ? where ID = ?"

            _dataAdapter = New OleDbDataAdapter()
            _dataAdapter.SelectCommand = New OleDbCommand(sql.ToString(), _dbData.Connection)
            _dataAdapter.UpdateCommand = New OleDbCommand(sqlUpdate.ToString(), _dbData.Connection)
            _dataAdapter.UpdateCommand.Parameters.Add("@Selected", OleDbType.Boolean, 1, "Selected")
            _dataAdapter.UpdateCommand.Parameters.Add("@Practice", OleDbType.[Single], 8, "Practice")
            _dataAdapter.UpdateCommand.Parameters.Add("@Goal", OleDbType.Single, 8, "Goal")
            ' The ID is taken from the row's original version, so the WHERE clause still finds the
            ' stored row even if the ID cell has been edited.
            param = _dataAdapter.UpdateCommand.Parameters.Add("@ID", OleDbType.Integer)
            param.SourceColumn = "ID"
            param.SourceVersion = DataRowVersion.Original

            _dataAdapter.Fill(_dataSet)
            Me.devGrid.DataSource = _dataSet.Tables(0)
            ' Custom sort mode sends comparisons on this column to GridView1_CustomColumnSort, so
            ' groups are ordered by MeasureSubTypeSortValue and not by their text.
            GridView1.Columns("MeasureSubTypeDescription").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
            Dim columnSortInfo = New _
            DevExpress.XtraGrid.Columns.GridColumnSortInfo() _
            { _
              New DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridView1.Columns("MeasureSubTypeDescription"), _
              DevExpress.Data.ColumnSortOrder.Ascending), _
              New DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridView1.Columns("Measure"), _
              DevExpress.Data.ColumnSortOrder.Ascending)}

            ' A group count of 1 makes the first entry, the subtype description, the grouping
            ' column, with rows inside each group sorted by Measure.
            GridView1.SortInfo.ClearAndAddRange(columnSortInfo, 1)
            GridView1.CollapseAllGroups()
            ' Group rows have negative handles, so after everything is collapsed, handle -1
            ' reopens only the first group.
            GridView1.SetRowExpanded(-1, True)
            devGrid.Focus()
            GridView1.FocusedRowHandle = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                  MessageBoxDefaultButton.Button1)
        End Try

    End Sub
    ''' <summary>
    ''' Saves only when the active editor's value is posted and the current row is committed. If
    ''' either step fails, it returns without writing anything, and database errors are rethrown to
    ''' the caller.
    ''' </summary>
    Public Overrides Sub SaveData()

        Try
            Dim view As GridView = CType(devGrid.FocusedView, GridView)
            If view.PostEditor AndAlso view.UpdateCurrentRow Then
                _dataAdapter.Update(_dataSet)
                ' The connection is closed only on the saving path. The early return leaves its
                ' state unchanged.
                _dbData.Connection.Close()
            Else
                Return
            End If
        Catch ex As Exception
            Throw (ex)
        End Try

    End Sub

    Public Overrides Function ValidateData() As Boolean

        ' There are no checks here, so navigation away from this step is never blocked by
        ' validation.
        Return True

    End Function

#End Region

#Region "Control event handlers"

    Private Sub GridView1_RowCellClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs)
        If e.Column.Name = "gridColumnGoalObjective" Then
            Dim lookupCode As String = CType(GridView1.GetRowCellValue(e.RowHandle, "LookupCode"), String)
            Dim hasPopup As Boolean = CType(GridView1.GetRowCellValue(e.RowHandle, "HasPopup"), Boolean)
            If hasPopup Then
                MessageBox.Show("Display popup form for goal: " & lookupCode)
            End If
        End If
    End Sub
    Private Sub GridView1_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs)
        If e.Column.Name = "gridColumnGoalObjective" Then
            Dim hasPopup As Boolean = CType(GridView1.GetRowCellValue(e.RowHandle, "HasPopup"), Boolean)
            If hasPopup Then
                e.Appearance.ForeColor = Color.Blue
                e.Appearance.Font = _popupFont
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' EditValue holds the Short value of the chosen item, 1 or 2. Any other value leaves the
    ''' current filter unchanged.
    ''' </summary>
    Private Sub devRadioMUStage_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles devRadioMUStage.EditValueChanged
        Dim stage As Object = devRadioMUStage.EditValue
        ' The Stage field is compared as text, so the filter uses the quoted values '1' and '2'.
        If stage = 1 Then
            GridView1.ActiveFilterString = "[Stage] = '1'"

        ElseIf stage = 2 Then
            GridView1.ActiveFilterString = "[Stage] = '2'"

        End If
    End Sub

    ''' <summary>
    ''' Builds an extra select column that is 0 when ConditionCategory ends with any non-empty
    ''' disease type and 1 otherwise. For the single type Diabetes it gives ",
    ''' iif((ConditionCategory like '%Diabetes'),0,1) as MatchingCriteriaSortValue ". Single quotes
    ''' are doubled before insertion, and it returns an empty string when all three types are empty.
    ''' </summary>
    Private Function MatchingConditionSQLSegment() As String
        If _diseaseType1 = "" And _diseaseType2 = "" And _diseaseType3 = "" Then
            Return ""
        End If
        Dim sql As String = ", iif("
        If _diseaseType1 <> "" Then
            sql &= "(ConditionCategory like '%" & Replace(_diseaseType1, "'", "''") & "')"
        End If
        If _diseaseType2 <> "" Then
            If _diseaseType1 <> "" Then
                sql &= " or "
            End If
            sql &= "(ConditionCategory like '%" & Replace(_diseaseType2, "'", "''") & "')"
        End If
        If _diseaseType3 <> "" Then
            If _diseaseType1 <> "" Or _diseaseType2 <> "" Then
                sql &= " or "
            End If
            sql &= "(ConditionCategory like '%" & Replace(_diseaseType3, "'", "''") & "')"
        End If
        ' Matching rows get 0, so in an ascending sort they come before the rows that do not
        ' match.
        sql &= ",0,1) as MatchingCriteriaSortValue "
        Return sql
    End Function

    ''' <summary>
    ''' Returns True when the condition text contains any non-empty disease type, using an ordinal,
    ''' case-sensitive substring check.
    ''' </summary>
    Private Function IsMatchingCondition(ByVal condition As String) As Boolean
        Dim isMatch As Boolean = False
        ' Empty types are skipped because Contains("") is always True, and without this check
        ' every row would count as a match.
        If _diseaseType1 <> "" Then
            If condition.Contains(_diseaseType1) Then
                isMatch = True
            End If
        End If
        If _diseaseType2 <> "" Then
            If condition.Contains(_diseaseType2) Then
                isMatch = True
            End If
        End If
        If _diseaseType3 <> "" Then
            If condition.Contains(_diseaseType3) Then
                isMatch = True
            End If
        End If
        Return isMatch
    End Function

    ''' <summary>
    ''' Only the Measure cell of a row with a non-null, matching ConditionCategory is changed. It
    ''' gets a leading "! " and blue text.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        Dim view As GridView = CType(sender, GridView)
        If Not IsDBNull(view.GetRowCellValue(e.RowHandle, "ConditionCategory")) Then
            Dim condition As String = view.GetRowCellDisplayText(e.RowHandle, "ConditionCategory")
            If IsMatchingCondition(condition) Then
                If e.Column.FieldName = "Measure" Then
                    ' This guard keeps a second mark from being added when the text already begins
                    ' with "!".
                    If Not e.DisplayText.StartsWith("!") Then
                        e.DisplayText = "! " & e.DisplayText
                    End If
                    e.Appearance.ForeColor = Color.Blue
                End If
            End If
        End If
    End Sub

    Private Sub lblHelpLink_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblHelpLink.Click
        ToolInstance.DisplayHelp("CI_GoalsAndObjectives_CQM_Prevention", pageHelpTitle)
    End Sub

    ''' <summary>
    ''' The inline help link is visible only while the tool's help panel is hidden, so the two never
    ''' show at once.
    ''' </summary>
    Private Sub ShowHideHelpLink(ByVal sender As Object, ByVal e As ToolControl.HelpPanelVisibilityChangedArgs) Handles Me.ToolInstanceHelpPanelVisibilityChanged
        If e.HelpPanelVisible = False Then
            lblHelpLink.Visible = True
        Else
            lblHelpLink.Visible = False
        End If
    End Sub
    Public Sub Print()
        Common.PrintGrid(devGrid, ToolInstance.DB, "Goals and Objectives Clinical Prevention", False)

    End Sub
    Public Sub Export()

        ' The export always proposes the same fixed file name.
        Common.ExportGridToExcelFile(devGrid, "GoalsAndObjectivesClinicalPrevention.xls")
    End Sub

    ''' <summary>
    ''' Sorts by MeasureSubTypeSortValue only for the subtype description column. Other columns fall
    ''' through to the default sort because e.Handled stays False.
    ''' </summary>
    Private Sub GridView1_CustomColumnSort(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs) Handles GridView1.CustomColumnSort

        If e.Column.FieldName = "MeasureSubTypeDescription" Then

            Dim sourceView As DataView = TryCast(GridView1.DataSource, DataView)
            Dim row1 As DataRowView = sourceView(e.ListSourceRowIndex1)
            Dim row2 As DataRowView = sourceView(e.ListSourceRowIndex2)
            Dim value1 As Single
            Dim value2 As Single
            ' Null or empty sort values count as 0. For example, 2.5 compared with an empty value
            ' becomes 2.5 against 0, the result is 1, and the empty row sorts first.
            If (Common.IsDBNullOrNothingOrEmpty(row1("MeasureSubTypeSortValue"))) Then
                value1 = 0
            Else
                value1 = row1("MeasureSubTypeSortValue")
            End If
            If (Common.IsDBNullOrNothingOrEmpty(row2("MeasureSubTypeSortValue"))) Then
                value2 = 0
            Else
                value2 = row2("MeasureSubTypeSortValue")
            End If
            e.Handled = True
            e.Result = Comparer.Default.Compare(value1, value2)
        End If

    End Sub

    ''' <summary>
    ''' Keeps focus off group rows, which have negative handles, by moving it to a nearby data row.
    ''' </summary>
    Private Sub gridView1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        ' getting index of next row that will be focused after current row deleting
        Dim newFocusedRowHandle As Integer = -1

        ' These two handles are ignored, and focus is left where the grid put it.
        If e.FocusedRowHandle = -2147483647 Or e.FocusedRowHandle = -999997 Then
            Return
        End If
        Dim view As GridView = CType(sender, GridView)
        ' A negative handle means focus landed on a group row. Non-negative data-row handles pass
        ' through untouched.
        If e.FocusedRowHandle < 0 Then
            If e.PrevFocusedRowHandle = Integer.MinValue Then
                newFocusedRowHandle = 0
            Else
                ' If a mouse button is held, focus goes back to the previously focused row.
                If Control.MouseButtons = MouseButtons.Left OrElse Control.MouseButtons = MouseButtons.Right Then
                    ' when Clear Sorting operation is used
                    newFocusedRowHandle = e.PrevFocusedRowHandle
                Else
                    ' Visible indexes show the direction of the move. Moving up from handle 3
                    ' gives 2, and moving down gives 4.
                    Dim prevRowIndex As Integer = view.GetVisibleIndex(e.PrevFocusedRowHandle)
                    Dim curRowIndex As Integer = view.GetVisibleIndex(e.FocusedRowHandle)
                    If prevRowIndex > curRowIndex Then
                        newFocusedRowHandle = e.PrevFocusedRowHandle - 1
                    Else
                        newFocusedRowHandle = e.PrevFocusedRowHandle + 1
                    End If
                    ' The result is clamped to the range 0 to DataRowCount - 1. When there are no
                    ' rows this gives -1, which the next check turns into 0.
                    If newFocusedRowHandle < 0 Then
                        newFocusedRowHandle = 0
                    End If
                    If newFocusedRowHandle >= view.DataRowCount Then
                        newFocusedRowHandle = view.DataRowCount - 1
                    End If
                End If
            End If
            If newFocusedRowHandle < 0 Then
                view.FocusedRowHandle = 0
            Else
                view.FocusedRowHandle = newFocusedRowHandle
            End If
        End If
    End Sub

End Class
