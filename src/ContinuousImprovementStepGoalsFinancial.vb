Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Data.OleDb


''' <summary>
''' Shows the financial goals and objectives measures in an editable grid and writes each row's
''' Selected, Practice and Goal values back to the database. When the step loads, it sets its title
''' and help topic, fills the instruction label and the unit-of-measure dropdown, and then runs
''' LoadData. LoadData fills a shared DataSet through an OleDb adapter, and SaveData later reuses
''' that adapter's update command, so LoadData must run before SaveData. Grid handlers format
''' numbers by their unit, order the subtype groups by a sort value, and show averages that carry a
''' citation as links that open the citation text. Print and Export pass the grid to shared helpers.
''' </summary>
Public Class ContinuousImprovementStepGoalsFinancial
    Inherits ToolStepControl

    ''' <summary>
    ''' Supplies the select SQL and the connection that both adapter commands use; SaveData closes
    ''' this connection after updating.
    ''' </summary>
    Dim _dbData As New DBData
    ''' <summary>
    ''' Created in LoadData and reused by SaveData, so it stays Nothing until LoadData has run.
    ''' </summary>
    Dim _dataAdapter As OleDbDataAdapter
    ''' <summary>
    ''' Fill adds its table here, and the grid binds to Tables(0).
    ''' </summary>
    Dim _dataSet As New DataSet

    ''' <summary>
    ''' SetHelpTopic at load and DisplayHelp on the help link both use this title, so both show the
    ''' same heading.
    ''' </summary>
    Dim pageHelpTitle As String = "Help - Goals && Objectives Financial Measures"

    ''' <summary>
    ''' The owning tool goes to the base ToolStepControl before the designer controls are built.
    ''' </summary>
    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)
        'member constructor
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' The five False arguments to AutoConfigureTaggedControls turn off the hospital-info options,
    ''' as the comment below notes.
    ''' </summary>
    Private Sub ToolStep_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Perform any initialization

        ' We need to set the Title text for the tool step that will appear in the tree. A generic name may be used.
        StepTitle = "Financial"
        ToolInstance.HelpPanelAvailable = True 'define: set to false if no content for help panel
        ' This topic key matches the one in lblHelpLink_Click, so the panel and the link open the
        ' same help.
        ToolInstance.SetHelpTopic("CI_GoalsAndObjectives_Financial", pageHelpTitle)

        'call other members, such as: LoadInstructions, LoadData, and LoadDropDowns
        LoadInstructions()
        LoadDropDowns()
        LoadData()

        'do not accept args related to hospital info
        AutoConfigureTaggedControls(False, False, False, False, False)

    End Sub

    Public Sub LoadInstructions()
        ' The label has AllowHtmlString set, so the stored lookup text may carry HTML formatting.
        lblInstruction.Text = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_goals_objectives_financial_instruction") 'get this one from Look up table
    End Sub

    ''' <summary>
    ''' ValueMember and DisplayMember are both UnitOfMeasure, so the chosen value is the unit text
    ''' itself.
    ''' </summary>
    Public Sub LoadDropDowns()
        ' Load all non-search form dropdowns here
        RepositoryItemLookUpEditUnitOfMeasure.DataSource = ToolInstance.DB.GetCIGoalsObjectivesUnitsOfMeasure
    End Sub

    ''' <summary>
    ''' Builds the adapter, fills the DataSet, binds the grid, then sets up grouping and the first
    ''' focus. An overload takes the place of the base LoadData.
    ''' </summary>
    Public Overrides Sub LoadData()
        Try
            Dim ciMeasuresSQL As String
            ' We need to create data adapters with the proper select and insert/update commands.
            ' We also need to pass a datatable to these adapters. In this case, we will create one datatable with some or all of the columns in the table.
            ciMeasuresSQL = _dbData.GetMeasuresWithTypeAndSubtypeSQL(ContinuousImprovementCommon.MeasureType.Financial)

            ' OleDb binds "?" placeholders by position, not by name, so the parameters below must
            ' be added in this order.
            Dim cmdUpdate As String = "UPDATE CI_MeasuresGoalsObjectives set Selected = ?, Practice = ?, Goal = ? where ID = ?"

            _dataAdapter = New OleDbDataAdapter
            _dataAdapter.SelectCommand = New OleDbCommand(ciMeasuresSQL.ToString, _dbData.Connection)

            ' Remember that the question marks need to be in the proper order in these statements.
            _dataAdapter.UpdateCommand = New OleDbCommand(cmdUpdate.ToString, _dbData.Connection)
            ' Each value parameter reads the same-named column of the row being written.
            _dataAdapter.UpdateCommand.Parameters.Add("@Selected", OleDb.OleDbType.Boolean, 1, "Selected")
            _dataAdapter.UpdateCommand.Parameters.Add("@Practice", OleDb.OleDbType.Single, 8, "Practice")
            _dataAdapter.UpdateCommand.Parameters.Add("@Goal", OleDb.OleDbType.Single, 8, "Goal")
            ' ID takes the row's Original version, so the WHERE clause matches the stored key even
            ' if the grid changed the ID.
            Dim idParameter As OleDbParameter = _dataAdapter.UpdateCommand.Parameters.Add("@ID", OleDb.OleDbType.Integer)
            idParameter.SourceColumn = "ID"
            idParameter.SourceVersion = DataRowVersion.Original

            ' Fill opens the connection if it is closed and closes it again afterwards.
            _dataAdapter.Fill(_dataSet)

            ' To display more data here we wil need a (UNION) to duplicate the row based on the number of states
            devGrid.DataSource = _dataSet.Tables(0)
            ' Custom mode hands this column's comparisons to GridView1_CustomColumnSort, which
            ' orders by MeasureSubTypeSortValue instead of the description text.
            GridView1.Columns("MeasureSubTypeDescription").SortMode = ColumnSortMode.Custom
            ' The trailing 1 makes the first entry a group column, so rows group by subtype and
            ' sort by Measure text inside each group.
            GridView1.SortInfo.ClearAndAddRange(New GridColumnSortInfo() {New GridColumnSortInfo(GridView1.Columns("MeasureSubTypeDescription"), ColumnSortOrder.Ascending), New GridColumnSortInfo(GridView1.Columns("Measure"), ColumnSortOrder.Ascending)}, 1)

            ' Group rows have negative handles starting at -1, so this collapses every group and
            ' then reopens only the first one.
            GridView1.CollapseAllGroups()
            GridView1.SetRowExpanded(-1, True)
            devGrid.Focus()
            GridView1.FocusedRowHandle = 0

        Catch ex As Exception
            ' Errors are shown and not rethrown, so the step stays open with whatever the grid
            ' holds.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Public Overrides Sub SaveData()
        Try

            ' PostEditor commits the open cell editor, and UpdateCurrentRow ends the row edit; if
            ' either fails, nothing is saved.
            Dim focusedView As GridView = devGrid.FocusedView
            If focusedView.PostEditor() = False OrElse focusedView.UpdateCurrentRow() = False Then
                Return
            Else
                ' Update issues the UPDATE command once for each modified row; unchanged rows send
                ' nothing.
                _dataAdapter.Update(_dataSet)
                _dbData.Connection.Close()
            End If
        Catch db As OleDbException
            ' Database errors pass to the caller; this method shows no message of its own.
            Throw db
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Always returns True, so this step never blocks on validation.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function


#Region "Grid Code"
    Private ReadOnly _citationFont As Font = New Font("Tahoma", 7.8, FontStyle.Underline)

    ''' <summary>
    ''' An Average cell is styled as a link only when its row has a Citation; this matches the hand
    ''' cursor and the click handler below.
    ''' </summary>
    Private Sub GridView1_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        If e.Column.FieldName = "Average" Then
            If Not Common.IsDBNullOrNothingOrEmpty(GridView1.GetRowCellValue(e.RowHandle, "Citation")) Then
                e.Appearance.ForeColor = Color.Blue
                e.Appearance.Font = _citationFont
            End If
        End If
    End Sub

    ''' <summary>
    ''' Posting on every change commits the chosen unit to the row at once, instead of waiting for
    ''' the editor to close.
    ''' </summary>
    Private Sub RepositoryItemLookUpEditUnitOfMeasure_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemLookUpEditUnitOfMeasure.EditValueChanged
        GridView1.PostEditor()
    End Sub


    ''' <summary>
    ''' Rows with a DBNull unit keep the default text. For example, with "$", 1234.6 shows as
    ''' currency with no decimals, like $1,235 in a US culture, and with "%", 12.5 shows as 12.5%.
    ''' </summary>
    Private Sub GridView1_CustomColumnDisplayText(ByVal sender As Object, ByVal e As CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        If Not IsDBNull(GridView1.GetRowCellValue(e.RowHandle, "UnitOfMeasure")) Then
            Dim uom As String = GridView1.GetRowCellValue(e.RowHandle, "UnitOfMeasure")
            Dim cellVal As Single
            Select Case e.Column.Name
                ' Columns are matched by Name, not FieldName, so renaming a column drops its
                ' formatting.
                Case "gridColumnPractice", "gridColumnAverage", "gridColumnGap", "GridColumnGoal"
                    If IsNumeric(GridView1.GetRowCellValue(e.RowHandle, e.Column.FieldName)) Then
                        ' Gap is the unbound integer Practice minus Average. For example, 40 - 55
                        ' gives -15, which the designer's format condition shows in red because it
                        ' is less than 0.
                        cellVal = GridView1.GetRowCellValue(e.RowHandle, e.Column.FieldName)
                        If uom = "$" Then
                            e.DisplayText = String.Format("{0:c0}", cellVal)
                        ElseIf uom = "%" Then
                            e.DisplayText = cellVal.ToString & "%"
                        End If
                    End If

            End Select
        End If
    End Sub
    ''' <summary>
    ''' The hand cursor appears only over Average cells that have a citation; outside Average cells
    ''' the cursor resets to the default.
    ''' </summary>
    Private Sub gridView1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles GridView1.MouseMove
        Dim view As GridView = TryCast(sender, GridView)
        Dim pt As New Point(e.X, e.Y)
        Dim info As GridHitInfo = view.CalcHitInfo(pt)
        If info.InRowCell AndAlso info.Column.FieldName = "Average" Then
            If Not Common.IsDBNullOrNothingOrEmpty(GridView1.GetRowCellValue(info.RowHandle, "Citation")) Then
                Cursor = Cursors.Hand
            Else
                Cursor = Cursors.Default
            End If
        Else
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Resets the cursor because MouseMove stops firing once the pointer leaves the grid.
    ''' </summary>
    Private Sub gridControl1_MouseLeave(sender As Object, e As System.EventArgs) Handles devGrid.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub GridView1_RowCellClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridView1.RowCellClick

        Try

            If e.Column.FieldName = "Average" Then
                If Not Common.IsDBNullOrNothingOrEmpty(GridView1.GetRowCellValue(e.RowHandle, "Citation")) Then
                    ' The dialog title names the row's Measure, and its body is the Citation text.
                    Common.ShowScrollableTextMessageBox("Continuous Improvement Tool", "Citations for " & GridView1.GetRowCellValue(e.RowHandle, "Measure"), GridView1.GetRowCellValue(e.RowHandle, "Citation"), FormScrollableTextMessageBox.Icons.InfoIcon)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

#End Region


#Region "Help "

    Private Sub lblHelpLink_Click(sender As System.Object, e As System.EventArgs) Handles lblHelpLink.Click
        ' Shows the same topic that was set in ToolStep_Load.
        ToolInstance.DisplayHelp("CI_GoalsAndObjectives_Financial", pageHelpTitle)
    End Sub

    Private Sub ShowHideHelpLink(sender As System.Object, e As ToolControl.HelpPanelVisibilityChangedArgs) Handles MyBase.ToolInstanceHelpPanelVisibilityChanged
        'this is to toggle showing and hiding the "help link" since the actual help text is displayed in the help panel.

        If Not e.HelpPanelVisible Then
            ' The link shows only while the help panel is hidden, so help is always reachable one
            ' way or the other.
            lblHelpLink.Visible = True

        Else
            lblHelpLink.Visible = False

        End If
    End Sub

#End Region
    ' Used to handle print and export tasks of a specific step control
    Public Sub Print()
        ' Hands the grid and the tool's database to the shared print helper, with this step's
        ' title.
        Common.PrintGrid(devGrid, ToolInstance.DB, "Goals and Objectives Financial", False)
    End Sub
    Public Sub Export()
        ' The export file name is fixed, so every export of this step gets the same name.
        Common.ExportGridToExcelFile(devGrid, "GoalsAndObjectivesFinancial.xls")
    End Sub

    ''' <summary>
    ''' A negative focused handle, which includes group rows, is replaced by a data row handle. For
    ''' example, if the previous handle was 5 at visible index 7 and focus moves up to a group row
    ''' at index 6, focus goes to handle 4.
    ''' </summary>
    Private Sub gridView1_FocusedRowChanged(sender As System.Object, e As FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        '' When focusedRowHandle is equal to GridControl.InvalidRowHandle, 
        '' you must set the FocusedRowHandle to a defined value.
        Dim rowHandle As Integer = -1
        If e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle OrElse e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
            Exit Sub
        End If

        Dim view As GridView = CType(sender, GridView)

        If (e.FocusedRowHandle < 0) Then
            ' The view is in the Filter Row editing mode.
            If (e.PrevFocusedRowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle) Then
                ' Focus the first row if the view hasn't been previously focused.
                rowHandle = 0
            ElseIf (Control.MouseButtons = Windows.Forms.MouseButtons.Left OrElse Control.MouseButtons = Windows.Forms.MouseButtons.Right) Then
                ' Focus the previous row if a mouse button has been clicked.
                rowHandle = e.PrevFocusedRowHandle
            Else
                ' Focus the next row if a row has been deleted.
                Dim prevRowIndex As Integer = view.GetVisibleIndex(e.PrevFocusedRowHandle)
                Dim rowIndex As Integer = view.GetVisibleIndex(e.FocusedRowHandle)
                If prevRowIndex > rowIndex Then
                    rowHandle = e.PrevFocusedRowHandle - 1
                Else
                    rowHandle = e.PrevFocusedRowHandle + 1
                End If
                ' Keeps the computed handle between 0 and DataRowCount - 1.
                If rowHandle < 0 Then
                    rowHandle = 0
                End If
                If rowHandle >= view.DataRowCount Then
                    rowHandle = view.DataRowCount - 1
                End If
            End If

            ' With no data rows, the clamp above leaves -1, so focus falls back to handle 0.
            If rowHandle < 0 Then
                view.FocusedRowHandle = 0
            Else
                view.FocusedRowHandle = rowHandle
            End If
        End If
    End Sub

    Private Sub GridView1_CustomColumnSort(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs) Handles GridView1.CustomColumnSort
        ' This is to handle sorting the measure Subtype
        If e.Column.FieldName = "MeasureSubTypeDescription" Then
            ' Relies on the view exposing its bound table as a DataView; the list-source indexes
            ' point into that view.
            Dim value1 As DataRowView = TryCast(TryCast(GridView1.DataSource, DataView)(e.ListSourceRowIndex1), DataRowView)
            Dim value2 As DataRowView = TryCast(TryCast(GridView1.DataSource, DataView)(e.ListSourceRowIndex2), DataRowView)

            ' An empty sort value counts as 0. For example, subtypes with values 2 and empty
            ' compare as 2 and 0, so the empty one sorts first.
            Dim intValue1 As Single
            If Common.IsDBNullOrNothingOrEmpty(value1("MeasureSubTypeSortValue")) Then
                intValue1 = 0
            Else
                intValue1 = CSng(value1("MeasureSubTypeSortValue"))
            End If

            Dim intValue2 As Single
            If Common.IsDBNullOrNothingOrEmpty(value2("MeasureSubTypeSortValue")) Then
                intValue2 = 0
            Else
                intValue2 = CSng(value2("MeasureSubTypeSortValue"))
            End If

            ' Setting Handled makes the grid use Result instead of its own comparison of the
            ' description text.
            e.Handled = True
            e.Result = Comparer.Default.Compare(intValue1, intValue2)
        End If
    End Sub
End Class
