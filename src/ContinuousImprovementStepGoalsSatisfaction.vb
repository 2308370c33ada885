Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Grid step that reads satisfaction measures through one OleDb adapter, lets the user edit
''' Practice, Goal and Selected, and writes those three columns back by ID. SaveData reuses the
''' adapter and data set that LoadData builds, so LoadData must run first.
''' </summary>
Public Class ContinuousImprovementStepGoalsSatisfaction

    ''' <summary>
    ''' Supplies the select SQL and the one connection shared by the select and update commands.
    ''' </summary>
    Private _dbData As New DBData
    ''' <summary>
    ''' Created in LoadData. SaveData calls Update on it, so SaveData depends on LoadData having
    ''' run.
    ''' </summary>
    Private _dataAdapter As OleDb.OleDbDataAdapter
    Private _dataSet As New DataSet
    Private _popupFont As New Font("Tahoma", 7.8!, FontStyle.Underline, GraphicsUnit.Point)
    ''' <summary>
    ''' The doubled ampersand shows as a single "&amp;" in text where "&amp;" marks a mnemonic.
    ''' SetHelpTopic and DisplayHelp both use this title, so the help panel and the help link show
    ''' the same caption.
    ''' </summary>
    Private pageHelpTitle As String = "Help - Goals && Objectives Satisfaction Measures"

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Order matters: the grid is filled and bound before AutoConfigureTaggedControls runs over the
    ''' tagged controls.
    ''' </summary>
    Private Sub ToolStep_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Story - 2137 Add "Step Title" description to EHR Tools “tabs” across the top of the form
        StepTitle = "Satisfaction"

        ToolInstance.HelpPanelAvailable = True
        ' The topic key must match the one in lblHelpLink_Click, or the panel and the link open
        ' different topics.
        ToolInstance.SetHelpTopic("CI_GoalsAndObjectives_Satisfaction", pageHelpTitle)

        'set up the step instruction label from the db
        LoadInstructions()

        'load grid with data
        LoadData()

        'load the screen's data-bound controls with data; this function takes into account
        'if the screen is loaded from a previously saved category
        AutoConfigureTaggedControls(False, False, False, False, False)

    End Sub

    Public Sub LoadInstructions() 'Story - 1869 Make these procedures public so I can call them from the base class
        lblInstruction.Text = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_goals_objectives_satisfaction_instruction")
    End Sub

    Public Overrides Sub LoadData()
        'create and execute the sql to populate the grid with data

        Try
            'load screen data here; this is the master data set; i.e. every selection that can 
            'be made in a tool instance needs to have a row in the db for each selection

            'create and execute the sql to populate the grid with data
            Dim strSql As String = _dbData.GetMeasuresWithTypeAndSubtypeSQL(ContinuousImprovementCommon.MeasureType.Satisfaction)

            'create and execute the SQL that will be used to update the grid
            Dim strUpdateSql As String = "UPDATE CI_MeasuresGoalsObjectives set Selected = ?, Practice = ?, Goal = ? where ID = ?"

            ' A new adapter is built on each call, replacing any earlier one and its commands.
            _dataAdapter = New OleDb.OleDbDataAdapter
            _dataAdapter.SelectCommand = New OleDb.OleDbCommand(strSql.ToString, _dbData.Connection)

            'create the update command
            _dataAdapter.UpdateCommand = New OleDb.OleDbCommand(strUpdateSql.ToString, _dbData.Connection)
            ' OleDb binds "?" placeholders by position, so the parameters must be added in the
            ' UPDATE's order: Selected, Practice, Goal, then ID.
            _dataAdapter.UpdateCommand.Parameters.Add("@Selected", OleDb.OleDbType.Boolean, 1, "Selected")
            _dataAdapter.UpdateCommand.Parameters.Add("@Practice", OleDb.OleDbType.[Single], 8, "Practice")
            _dataAdapter.UpdateCommand.Parameters.Add("@Goal", OleDb.OleDbType.[Single], 8, "Goal")

            Dim param = _dataAdapter.UpdateCommand.Parameters.Add("@ID", OleDb.OleDbType.Integer)
            param.SourceColumn = "ID"
            ' Original version makes the WHERE clause match the ID the row was loaded with, not
            ' any current value.
            param.SourceVersion = DataRowVersion.Original

            ' On the first call Fill creates the data set's first table, which is the only one the
            ' grid binds to.
            _dataAdapter.Fill(_dataSet)
            devGrid.DataSource = _dataSet.Tables(0)

            'revert back to the custom sort on the Measure Description field
            GridView1.Columns("MeasureSubTypeDescription").SortMode = ColumnSortMode.Custom
            ' Sort by subtype description, then by measure text. The subtype key uses the Custom
            ' mode set above, so GridView1_CustomColumnSort orders it by MeasureSubTypeSortValue
            ' rather than by text.
            Dim sortInfoArray As GridColumnSortInfo() = New GridColumnSortInfo() {New GridColumnSortInfo(GridView1.Columns("MeasureSubTypeDescription"), DevExpress.Data.ColumnSortOrder.Ascending), New GridColumnSortInfo(GridView1.Columns("Measure"), DevExpress.Data.ColumnSortOrder.Ascending)}
            ' The group count of 1 makes the first sort column a grouping column, so rows are
            ' grouped by subtype description. This replaces the designer's sort on SortValue.
            GridView1.SortInfo.ClearAndAddRange(sortInfoArray, 1)

            GridView1.CollapseAllGroups()
            ' Group row handles are negative and start at -1, so after collapsing everything only
            ' the first group is reopened.
            GridView1.SetRowExpanded(-1, True)

            'set the focus to the grid and set the focused row to 0 or the first row
            devGrid.Focus()
            ' Handle 0 is the first data row, not a group row.
            GridView1.FocusedRowHandle = 0


        Catch ex As Exception
            ' Load errors are shown and not rethrown, so the step still opens with whatever was
            ' bound.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Public Overrides Sub SaveData()
        'save the user input on this screen
        Try
            'this code will update any pending edits in the grid
            Dim view As DevExpress.XtraGrid.Views.Base.BaseView = devGrid.FocusedView
            ' Commits the active cell editor and the current row. If either fails, nothing is
            ' written.
            If Not (view.PostEditor And view.UpdateCurrentRow()) Then
                Return
            End If

            ' Only modified rows produce UPDATE statements. The adapter has no insert or delete
            ' command, which matches the grid forbidding added and deleted rows.
            _dataAdapter.Update(_dataSet)

            _dbData.Connection.Close()

        Catch ex As Exception

            ' Unlike LoadData, save failures go to the caller.
            Throw ex

        End Try
    End Sub


    ''' <summary>
    ''' No control is checked here, so the step always reports valid.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        'custom validation for the designer associated with the
        'controls with a TAG property value of "VALIDATE"

        Return True

    End Function

    Private Sub GridView1_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs)
        If e.Column.Name = "gridColumnGoalObjective" Then
            'get the row that was clicked
            Dim goal As String = GridView1.GetRowCellValue(e.RowHandle, "LookupCode")
            Dim hasPopup As Boolean = GridView1.GetRowCellValue(e.RowHandle, "HasPopup")

            If hasPopup Then
                'display form with checkbox lookups
                MessageBox.Show("Display popup form for goal: " & goal)
            End If
        End If
    End Sub

    Private Sub GridView1_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs)
        If e.Column.Name = "gridColumnGoalObjective" Then
            Dim hasPopup As Boolean = GridView1.GetRowCellValue(e.RowHandle, "HasPopup")

            If hasPopup Then
                'make the cell text look clickable
                e.Appearance.ForeColor = Color.Blue
                e.Appearance.Font = _popupFont
            End If
        End If

    End Sub

    Private Sub lblHelpLink_Click(sender As Object, e As System.EventArgs) Handles lblHelpLink.Click
        ToolInstance.DisplayHelp("CI_GoalsAndObjectives_Satisfaction", pageHelpTitle)
    End Sub

    ''' <summary>
    ''' The inline help link is shown only while the help panel is hidden, so only one help entry
    ''' point is visible at a time.
    ''' </summary>
    Private Sub ShowHideHelpLink(sender As Object, e As ToolControl.HelpPanelVisibilityChangedArgs) Handles Me.ToolInstanceHelpPanelVisibilityChanged
        If Not e.HelpPanelVisible Then
            lblHelpLink.Visible = True
        Else
            lblHelpLink.Visible = False
        End If
    End Sub

    Public Sub Print()
        Common.PrintGrid(devGrid, ToolInstance.DB, "Goals and Objectives Satisfaction", False)
    End Sub

    Public Sub Export()
        ' Always uses the same file name.
        Common.ExportGridToExcelFile(devGrid, "GoalsAndObjectivesSatisfaction.xls")
    End Sub

    Private Sub gridView1_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged

        '**************************
        '* FACADE
        '* (Comments, included as part of the Facade Pattern, apply for all FocusedRowChanged and GridView1_CustomColumnSort event functions.)
        '*
        '* Purpose:
        '* Called when the highlighted (focused) grid row is changed.
        '*
        '* Background:
        '* When a grouped row is collapsed and the focused row is a detail under that group, and the user 
        '* collapses the group (using the left-arrow key or "-" key) DevEx sometimes sets the focused 
        '* handle to something unexpected. ("Unexpected" by the user, not by the developers I'm sure).
        '* (If using the mouse to click the group to collapse it, the mouse's clicking of the details causes
        '* the focused row to change (to the detail under the mouse), so the bug doesn't manifest itself.)
        '* So, we need to keep track of the previous row and re-set that to focused. 
        '*

        Dim NewRowHandle As Integer = -1

        ' The new-item and auto-filter rows are left alone.
        If e.FocusedRowHandle = GridControl.NewItemRowHandle OrElse e.FocusedRowHandle = GridControl.AutoFilterRowHandle Then Exit Sub

        Dim View As GridView = CType(sender, GridView)
        ' A negative handle here means focus has landed on a group row.
        If e.FocusedRowHandle < 0 Then
            ' A MinValue previous handle means there was no earlier focus, so the first data row
            ' is chosen.
            If e.PrevFocusedRowHandle = Integer.MinValue Then
                NewRowHandle = 0
            Else
                ' With a mouse button down, focus returns to the row the user was on.
                If Control.MouseButtons = MouseButtons.Left OrElse Control.MouseButtons = MouseButtons.Right Then
                    NewRowHandle = e.PrevFocusedRowHandle
                Else
                    Dim prevIndex As Integer = View.GetVisibleIndex(e.PrevFocusedRowHandle)
                    Dim focusedIndex As Integer = View.GetVisibleIndex(e.FocusedRowHandle)

                    ' Keyboard move: the direction comes from visible positions. Example: previous
                    ' handle 5 at visible index 7 and a group row at index 6 give prevIndex >
                    ' focusedIndex, so the new handle is 4 (moving up).
                    If prevIndex > focusedIndex Then
                        NewRowHandle = e.PrevFocusedRowHandle - 1
                    Else
                        NewRowHandle = e.PrevFocusedRowHandle + 1
                    End If

                    If NewRowHandle < 0 Then NewRowHandle = 0
                    ' Clamps to 0 through DataRowCount-1. With no data rows this gives -1, which
                    ' the check below turns into 0.
                    If NewRowHandle >= View.DataRowCount Then NewRowHandle = View.DataRowCount - 1
                End If
            End If

            If NewRowHandle < 0 Then
                View.FocusedRowHandle = 0
                Return
            Else
                View.FocusedRowHandle = NewRowHandle
            End If
        End If
    End Sub

    Private Sub GridView1_CustomColumnSort(sender As Object, e As CustomColumnSortEventArgs) Handles GridView1.CustomColumnSort
        'CUSTOM EVENT HANDLER: 
        '*
        '* Purpose:
        '* If a column's SortMode is set to Custom, it fires the CustomColumnSort event; this is where we implement our
        '* customizations.

        'Get the two values
        If e.Column.FieldName = "MeasureSubTypeDescription" Then
            ' ListSourceRowIndex values index the bound DataView, so these are the underlying
            ' rows, not the grid's visible order.
            Dim rowView1 As DataRowView = TryCast(GridView1.DataSource, DataView)(e.ListSourceRowIndex1)
            Dim rowView2 As DataRowView = TryCast(GridView1.DataSource, DataView)(e.ListSourceRowIndex2)

            Dim value1 As Single
            Dim value2 As Single

            ' A null or empty sort value counts as 0.
            If Common.IsDBNullOrNothingOrEmpty(rowView1("MeasureSubTypeSortValue")) Then
                value1 = 0
            Else
                value1 = CType(rowView1("MeasureSubTypeSortValue"), Single)
            End If

            If Common.IsDBNullOrNothingOrEmpty(rowView2("MeasureSubTypeSortValue")) Then
                value2 = 0
            Else
                value2 = CType(rowView2("MeasureSubTypeSortValue"), Single)
            End If

            'Compare them
            e.Handled = True
            ' Handled = True makes the grid use this result instead of comparing description text.
            ' For example, values 2.5 and 1 give a positive result, so the second row sorts first.
            e.Result = Comparer.Default.Compare(value1, value2)

        End If
    End Sub

End Class
