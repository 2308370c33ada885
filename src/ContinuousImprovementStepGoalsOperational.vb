Public Class ContinuousImprovementStepGoalsOperational
    Inherits ToolStepControl

    ''' <summary>
    ''' Supplies both the database connection and the select SQL for the measures; SaveData closes
    ''' this same connection after writing.
    ''' </summary>
    Private _dbData As DBData = New DBData
    ''' <summary>
    ''' Built in LoadData and reused by SaveData, so LoadData must run before any save or the Update
    ''' call has no adapter.
    ''' </summary>
    Private _dataAdapter As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Holds the table the grid is bound to; edits made in the grid land in its rows and are what
    ''' SaveData writes back.
    ''' </summary>
    Private _dataSet As DataSet = New DataSet
    Private _citationFont As Font = New Font("Tahoma", 7.8, FontStyle.Underline, GraphicsUnit.Point)
    ''' <summary>
    ''' Shared by the help topic set on load and the help link click so both show the same title.
    ''' </summary>
    Private pageHelpTitle As String = "Help - Goals && Objectives Operational Measures"

    Public Sub New(ByVal toolInstance As ToolControl)

        ' This call is required by the designer.
        MyBase.New(toolInstance)
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' The order is instructions, then the unit lookup source, then the grid data, with the
    ''' tagged-control setup last, once the grid is bound.
    ''' </summary>
    Private Sub ToolStep_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StepTitle = "Operational"
        Me.ToolInstance.HelpPanelAvailable = True
        Me.ToolInstance.SetHelpTopic("CI_GoalsAndObjectives_Operational", pageHelpTitle)
        Me.LoadInstructions()
        Me.LoadDropDowns()
        Me.LoadData()
        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

    Public Sub LoadDropDowns()
        ' PostEditor in the EditValueChanged handler below pushes a picked unit into the row at
        ' once, so the row changes without leaving the cell.
        RepositoryItemLookUpEditUnitOfMeasure.DataSource = Me.ToolInstance.DB.GetCIGoalsObjectivesUnitsOfMeasure()
    End Sub

    Public Sub LoadInstructions()
        Me.lblInstruction.Text = Me.ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_goals_objectives_operational_instruction")
    End Sub

    Public Overrides Sub LoadData()
        Try
            ' The select returns only operational measures, along with their type and subtype
            ' columns.
            Dim selectSql As String = Me._dbData.GetMeasuresWithTypeAndSubtypeSQL(ContinuousImprovementCommon.MeasureType.Operational)

            ' OleDb binds parameters by position, so the four parameters added below must stay in
            ' the same order as the question marks.
            Dim updateSql As String = "UPDATE CI_MeasuresGoalsObjectives set Selected = ?, Practice = ?, Goal = ? where ID = ?"


            _dataAdapter = New OleDb.OleDbDataAdapter
            _dataAdapter.SelectCommand = New OleDb.OleDbCommand(selectSql.ToString, Me._dbData.Connection)
            _dataAdapter.UpdateCommand = New OleDb.OleDbCommand(updateSql.ToString, Me._dbData.Connection)
            _dataAdapter.UpdateCommand.Parameters.Add("@Selected", OleDb.OleDbType.Boolean, 1, "Selected")
            _dataAdapter.UpdateCommand.Parameters.Add("@Practice", OleDb.OleDbType.[Single], 8, "Practice")
            _dataAdapter.UpdateCommand.Parameters.Add("@Goal", OleDb.OleDbType.[Single], 8, "Goal")
            ' ID uses the Original row version, so the WHERE clause finds the record by the key it
            ' was loaded with, even if the ID cell were changed.
            Dim parameter As OleDb.OleDbParameter = _dataAdapter.UpdateCommand.Parameters.Add("@ID", OleDb.OleDbType.[Integer])
            parameter.SourceColumn = "ID"
            parameter.SourceVersion = DataRowVersion.Original
            _dataAdapter.Fill(Me._dataSet)

            devGrid.DataSource = _dataSet.Tables(0)
            GridView1.Columns("MeasureSubTypeDescription").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
            ' Two sort entries: index 0 is the subtype description and index 1 is the measure
            ' name.
            Dim myGridConditions(1) As DevExpress.XtraGrid.Columns.GridColumnSortInfo
            myGridConditions(1) = New DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridView1.Columns("Measure"), DevExpress.Data.ColumnSortOrder.Ascending)
            myGridConditions(0) = New DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridView1.Columns("MeasureSubTypeDescription"), DevExpress.Data.ColumnSortOrder.Ascending)

            ' The count of 1 turns the first entry into a group column, so rows are grouped by
            ' subtype description and sorted by measure name inside each group. The custom sort
            ' mode set above makes the group order come from CustomColumnSort.
            GridView1.SortInfo.ClearAndAddRange(myGridConditions, 1)
            Me.GridView1.CollapseAllGroups()
            ' After every group is collapsed, handle -1 (the first group row) is expanded again,
            ' so only the first group opens on load.
            Me.GridView1.SetRowExpanded(-1, True)
            Me.devGrid.Focus()
            Me.GridView1.FocusedRowHandle = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Public Overrides Sub SaveData()
        Try
            ' The open cell editor is closed first so that a value still being typed is posted
            ' into the row.
            devGrid.FocusedView.CloseEditor()  'post any pending edits
            ' Ending the edit on the binding commits the current row into the DataTable, so the
            ' adapter sees it as modified.
            devGrid.BindingContext(devGrid.DataSource, devGrid.DataMember).EndCurrentEdit()

            ' Update sends only rows whose state is Modified, each through the UPDATE command
            ' built in LoadData.
            Me._dataAdapter.Update(Me._dataSet)
            Me._dbData.Connection.Close()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Overrides Function ValidateData() As Boolean

        ' Every state of the grid is accepted; there are no checks to fail.
        Return True

    End Function

    Private Sub RepositoryItemLookUpEditUnitOfMeasure_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RepositoryItemLookUpEditUnitOfMeasure.EditValueChanged
        GridView1.PostEditor()
    End Sub


    Private Sub GridView1_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        ' A null unit leaves every cell with its default text.
        If Not IsDBNull(Me.GridView1.GetRowCellValue(e.RowHandle, "UnitOfMeasure")) Then
            Dim unit_of_measure As String = Me.GridView1.GetRowCellValue(e.RowHandle, "UnitOfMeasure")
            Select Case e.Column.Name
                ' Only the four numeric columns are reformatted; other units leave the default
                ' text. For example, 1234.4 with unit "$" shows as a currency with no decimals
                ' ("$1,234" under a US culture), and 12.5 with unit "%" shows as "12.5%". Gap is
                ' the unbound value Practice minus Average: 80 against 90 gives -10, which the
                ' designer's format condition paints red.
                Case "gridColumnPractice", "gridColumnAverage", "gridColumnGap", "GridColumnGoal"
                    If IsNumeric(Me.GridView1.GetRowCellValue(e.RowHandle, e.Column.FieldName)) Then
                        Dim value As Single = CType(Me.GridView1.GetRowCellValue(e.RowHandle, e.Column.FieldName), Single)
                        If unit_of_measure = "$" Then
                            e.DisplayText = String.Format("{0:c0}", value)
                        ElseIf unit_of_measure = "%" Then
                            e.DisplayText = value.ToString & "%"
                        End If
                    End If
            End Select
        End If
    End Sub

    Private Sub GridView1_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        ' Average cells that have a citation are drawn blue and underlined like a link, which
        ' matches the hand cursor and the click handler below.
        If e.Column.FieldName = "Average" Then
            If Not Common.IsDBNullOrNothingOrEmpty(Me.GridView1.GetRowCellValue(e.RowHandle, "Citation")) Then
                e.Appearance.ForeColor = Color.Blue
                e.Appearance.Font = _citationFont
            End If
        End If
    End Sub

    Private Sub gridView1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView1.MouseMove
        ' Get the view from which the mouse pointer leaves the grid control.
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        ' Find the grid column from which the mouse pointer leaves the column header.
        Dim hitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = View.CalcHitInfo(New Point(e.X, e.Y))

        ' A citation-free Average cell leaves the cursor as it is. Any other spot resets the
        ' cursor to the default.
        If hitInfo.InRowCell AndAlso hitInfo.Column.FieldName = "Average" Then
            If Not Common.IsDBNullOrNothingOrEmpty(Me.GridView1.GetRowCellValue(hitInfo.RowHandle, "Citation")) Then
                Me.Cursor = Cursors.Hand
            End If
        Else
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' This resets the cursor in case the pointer leaves the grid while it is over a citation cell.
    ''' </summary>
    Private Sub gridControl1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles devGrid.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub


    Private Sub GridView1_RowCellClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridView1.RowCellClick
        Try
            If e.Column.FieldName = "Average" Then
                If Not Common.IsDBNullOrNothingOrEmpty(Me.GridView1.GetRowCellValue(e.RowHandle, "Citation")) Then
                    ' The citation text opens in a scrollable box whose caption names the measure.
                    Common.ShowScrollableTextMessageBox("Continuous Improvement Tool", "Citations for " & Me.GridView1.GetRowCellValue(e.RowHandle, "Measure"), Me.GridView1.GetRowCellValue(e.RowHandle, "Citation"), FormScrollableTextMessageBox.Icons.InfoIcon)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub lblHelpLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHelpLink.Click
        Me.ToolInstance.DisplayHelp("CI_GoalsAndObjectives_Operational", pageHelpTitle)
    End Sub

    Private Sub ShowHideHelpLink(ByVal sender As Object, ByVal e As ToolControl.HelpPanelVisibilityChangedArgs) Handles Me.ToolInstanceHelpPanelVisibilityChanged
        ' The inline help link is shown only while the tool's help panel is hidden, so the two
        ' never appear together.
        If e.HelpPanelVisible = False Then
            Me.lblHelpLink.Visible = True
        Else
            Me.lblHelpLink.Visible = False
        End If
    End Sub

    Public Sub Print()
        Common.PrintGrid(devGrid, Me.ToolInstance.DB, "Goals and Objectives Operational", False)
    End Sub

    Public Sub Export()
        Common.ExportGridToExcelFile(devGrid, "GoalsAndObjectivesOperational.xls")
    End Sub

    Private Sub gridView1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        'code prevents a group row from being selected (e.g., when the mouse pointer was moved beyond the grid viewport abd scrolling occurred)
        Dim closestRowHandle As Int32 = -1
        ' The new-item and auto-filter rows also have negative handles, so they are left out here
        ' and keep focus.
        If e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle OrElse
            e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
        Else
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' The other negative handles are group rows. Focus is moved back onto a data row;
            ' setting it raises this event again with a non-negative handle, which changes
            ' nothing.
            If e.FocusedRowHandle < 0 Then
                ' Int32.MinValue means no row had focus before, so focus goes to the first row.
                If e.PrevFocusedRowHandle = Int32.MinValue Then
                    closestRowHandle = 0
                Else
                    ' A mouse press restores the previously focused row.
                    If (MouseButtons = Windows.Forms.MouseButtons.Left) OrElse (MouseButtons = Windows.Forms.MouseButtons.Right) Then
                        closestRowHandle = e.PrevFocusedRowHandle
                    Else
                        Dim oldVirtualRowHandle As Int32 = view.GetVisibleIndex(e.PrevFocusedRowHandle)
                        Dim focusedVirtualRowHandle As Int32 = view.GetVisibleIndex(e.FocusedRowHandle)
                        ' For keyboard or scroll moves, the next data row in the direction of
                        ' travel is chosen. For example, if the previous row is handle 3 at
                        ' visible index 5 and the group row is at visible index 6, the move is
                        ' downward and handle 4 gets focus. The result is clamped to the range 0
                        ' to DataRowCount - 1.
                        If oldVirtualRowHandle > focusedVirtualRowHandle Then
                            closestRowHandle = e.PrevFocusedRowHandle - 1
                        Else
                            closestRowHandle = e.PrevFocusedRowHandle + 1
                        End If
                        If closestRowHandle < 0 Then
                            closestRowHandle = 0
                        End If
                        If closestRowHandle >= view.DataRowCount Then
                            closestRowHandle = view.DataRowCount - 1
                        End If
                    End If
                End If
                If closestRowHandle < 0 Then
                    view.FocusedRowHandle = 0
                Else
                    view.FocusedRowHandle = closestRowHandle
                End If
            End If
        End If
    End Sub

    Private Sub GridView1_CustomColumnSort(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs) Handles GridView1.CustomColumnSort
        ' Groups are ordered by MeasureSubTypeSortValue instead of by description text, and a null
        ' value counts as 0. So a subtype with no value comes before one with 2.
        If e.Column.FieldName = "MeasureSubTypeDescription" Then
            Dim row1 As DataRowView, row2 As DataRowView
            ' The indexes refer to the bound source, so the rows are read from the DataView and
            ' not by grid row handle.
            row1 = TryCast((TryCast(GridView1.DataSource, DataView))(e.ListSourceRowIndex1), DataRowView)
            row2 = TryCast((TryCast(GridView1.DataSource, DataView))(e.ListSourceRowIndex2), DataRowView)
            Dim value1 As Single
            Dim value2 As Single

            If Common.IsDBNullOrNothingOrEmpty(row1("MeasureSubTypeSortValue")) Then
                value1 = 0
            Else
                value1 = row1("MeasureSubTypeSortValue")
            End If
            If Common.IsDBNullOrNothingOrEmpty(row2("MeasureSubTypeSortValue")) Then
                value2 = 0
            Else
                value2 = row2("MeasureSubTypeSortValue")
            End If
            ' Handled must be set, or the grid would ignore Result and sort by text.
            e.Handled = True
            e.Result = System.Collections.Comparer.Default.Compare(value1, value2)
        End If
    End Sub

End Class
