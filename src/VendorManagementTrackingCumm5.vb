Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils

''' <summary>
''' Step control that shows the assessment grid for the stage picked in RadioGroup1, reloads it
''' whenever the stage changes, and writes edits back to the database each time row focus moves.
''' </summary>
Public Class VendorManagementTrackingCumm5
    Inherits ToolStepControl

    ''' <summary>
    ''' Shared by LoadData and SaveData. LoadData replaces the dataset and both commands on every
    ''' call, so SaveData always writes through commands built for the rows currently shown.
    ''' </summary>
    Private _dataAdapter As New OleDb.OleDbDataAdapter()
    Private _dataSet As New DataSet()

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This method is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' If no stage is stored yet, the radio group's current value is saved first. A stored "4" then
    ''' selects the second item, and any other value selects the first. When this changes the index,
    ''' SelectedIndexChanged fires and saves the stage and reloads the grid.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StepTitle = "EHR System and Care Management Assessment"
        ToolInstance.HelpPanelAvailable = False

        If ToolInstance.DB.GetResponse(Tools.VendorManagement, "vendor_management_post_live_plan_mu_type", 1) = "" Then
            ToolInstance.DB.SaveResponse(Tools.VendorManagement, "vendor_management_post_live_plan_mu_type", CStr(RadioGroup1.EditValue), 1)
        End If
        If ToolInstance.DB.GetResponse(Tools.VendorManagement, "vendor_management_post_live_plan_mu_type", 1) = "4" Then
            RadioGroup1.SelectedIndex = 1
        Else : RadioGroup1.SelectedIndex = 0
        End If

        AutoConfigureTaggedControls(False, False, False, False, False)

    End Sub

    ''' <summary>
    ''' Pending edits are flushed before anything else because the dataset is replaced further down,
    ''' which would drop unsaved changes. The assessment rows are created when missing so the select
    ''' has something to return.
    ''' </summary>
    Public Overrides Sub LoadData()
        If _dataSet.HasChanges() = True Then
            SaveData()
        End If

        If Not ToolInstance.DB.VendorManagementAssessmentExists() Then
            ToolInstance.DB.AddVendorManagementAssessment()
        End If

        GridView1.ViewCaption = " "
        _dataSet = New DataSet
        ' The stored stage value, "3" or "4" from the radio items, picks which question set the
        ' SQL returns.
        Dim userInput As String = ToolInstance.DB.GetResponse(Tools.VendorManagement, "vendor_management_post_live_plan_mu_type", 1)
        Dim vendorManagementSQL As String = ToolInstance.DB.GetVendorManagementAssessmentSQL(userInput)

        _dataAdapter.SelectCommand = New OleDb.OleDbCommand(vendorManagementSQL, ToolInstance.DB.DBData.Connection)

        ' OleDb binds "?" placeholders by position, so the parameters must be added in this exact
        ' order: Achieved, Note, then the ID. The Achieved size of 3 fits the "Yes" and "No"
        ' editor values.
        _dataAdapter.UpdateCommand = New OleDb.OleDbCommand("Update VM_PostGoLiveAssessment " _
                + "set [Achieved] = ?, " _
                + "[Note] = ? " _
                + "where PostGoLiveAssessmentID = ?", _
         ToolInstance.DB.DBData.Connection)
        _dataAdapter.UpdateCommand.Parameters.Add("@Achieved", OleDb.OleDbType.VarChar, 3, "Achieved")
        _dataAdapter.UpdateCommand.Parameters.Add("@Note",   OleDb.OleDbType.VarChar, 4096, "Note")

        ' The ID parameter reads the Original row version, so the where clause matches the key as
        ' it was loaded.
        Dim ageParam As OleDb.OleDbParameter = _dataAdapter.UpdateCommand.Parameters.Add( _
                  "@PostGoLiveAssessmentID", OleDb.OleDbType.Integer)
        ageParam.SourceColumn = "PostGoLiveAssessmentID"
        ageParam.SourceVersion = DataRowVersion.Original

        'data from the data adapter's select command
        _dataAdapter.Fill(_dataSet)

        'set the data source
        devGrid.DataSource = _dataSet.Tables(0)
        devGrid.RefreshDataSource()
        ' The view is grouped by QuestionCategory (GroupCount 1). Custom sort mode hands group
        ' ordering to GridView1_CustomColumnSort. ClearAndAddRange keeps that column as the single
        ' grouping column.
        GridView1.Columns("QuestionCategory").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        Dim cInfo As DevExpress.XtraGrid.Columns.GridColumnSortInfo() = {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridView1.Columns("QuestionCategory"), DevExpress.Data.ColumnSortOrder.Ascending)}
        GridView1.SortInfo.ClearAndAddRange(cInfo, 1)

        'set focus

        Try
            devGrid.Focus()
            GridView1.FocusedRowHandle = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#Region " Custom sorting"

    ''' <summary>
    ''' Categories are ordered by QuestionCategorySort read as Single, with null or empty counted as
    ''' 0. For example, sort values 2, 1.5 and empty give the order empty (0), 1.5, 2.
    ''' </summary>
    Private Sub GridView1_CustomColumnSort(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs) Handles GridView1.CustomColumnSort
        Dim row1 As DataRowView = TryCast(GridView1.DataSource, DataView)(e.ListSourceRowIndex1)
        Dim row2 As DataRowView = TryCast(GridView1.DataSource, DataView)(e.ListSourceRowIndex2)
        If e.Column.FieldName = "QuestionCategory" Then
            Dim value1 As Single = CType(IIf(IsDBNullOrNothingOrEmpty(row1("QuestionCategorySort")), 0, row1("QuestionCategorySort")), Single)
            Dim value2 As Single = CType(IIf(IsDBNullOrNothingOrEmpty(row2("QuestionCategorySort")), 0, row2("QuestionCategorySort")), Single)
            e.Handled = True
            e.Result = Comparer.Default.Compare(value1, value2)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' PostEditor and UpdateCurrentRow commit the open editor and the current row. If either one
    ''' fails, nothing is written. "And" evaluates both calls even when the first fails. The
    ''' table-count check covers calls made before the first LoadData. Errors are shown in a message
    ''' box and not rethrown.
    ''' </summary>
    Public Overrides Sub SaveData()
        Dim view As BaseView
        Dim recordsAffected As Integer
        Try
            view = devGrid.FocusedView
            If Not (view.PostEditor() And view.UpdateCurrentRow()) Then
                Exit Sub
            End If
            If _dataSet.Tables.Count > 0 Then
                ' Update sends the modified rows through UpdateCommand, matching each one by its
                ' original ID.
                recordsAffected = _dataAdapter.Update(_dataSet)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub Print()
        PrintGrid(Me.devGrid, ToolInstance.DB, "System Assessment and Care Management Assessment", False)
    End Sub

    ''' <summary>
    ''' Always reports valid.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function


    ''' <summary>
    ''' The order matters. The current stage's edits are saved first, then the new stage is stored,
    ''' because LoadData reads the stored stage to choose its SQL.
    ''' </summary>
    Private Sub RadioGroup1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioGroup1.SelectedIndexChanged
        Me.SaveData()

        ToolInstance.DB.SaveResponse(Tools.VendorManagement, "vendor_management_post_live_plan_mu_type", CStr(RadioGroup1.EditValue), 1)

        LoadData()
    End Sub

    ''' <summary>
    ''' Each focus move saves first. When focus lands on a negative handle, such as a group row,
    ''' focus is moved to a data row. On the first focus it goes to row 0. After a mouse click it
    ''' returns to the previous row. With the keyboard it steps one row in the direction of travel:
    ''' moving up from handle 5 gives 4. The result is clamped to the range 0 to DataRowCount-1.
    ''' Setting FocusedRowHandle raises this event again, which saves once more.
    ''' </summary>
    Private Sub gridView1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        SaveData()
        Dim rowHandle As Integer = -1

        If e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle OrElse e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then Return
        Dim view As GridView = CType(sender, GridView)
        If e.FocusedRowHandle < 0 Then
            If e.PrevFocusedRowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
                rowHandle = 0
            ElseIf Control.MouseButtons = System.Windows.Forms.MouseButtons.Left OrElse Control.MouseButtons = System.Windows.Forms.MouseButtons.Right Then
                rowHandle = e.PrevFocusedRowHandle
            Else
                Dim res1 = view.GetVisibleIndex(e.PrevFocusedRowHandle)
                Dim res2 = view.GetVisibleIndex(e.FocusedRowHandle)
                If res1 > res2 Then
                    rowHandle = e.PrevFocusedRowHandle - 1
                Else
                    rowHandle = e.PrevFocusedRowHandle + 1
                End If
                If rowHandle < 0 Then
                    rowHandle = 0
                End If
                If rowHandle >= view.DataRowCount Then
                    rowHandle = view.DataRowCount - 1
                End If
            End If

            If rowHandle < 0 Then
                view.FocusedRowHandle = 0
            Else
                view.FocusedRowHandle = rowHandle
            End If
        End If
    End Sub

    ''' <summary>
    ''' The footer cell is filled with the application back color, inset 1 px. The text is then
    ''' drawn inset 2 px more on each side. Handled stops the default painting.
    ''' </summary>
    Private Sub GridView1_CustomDrawGroup(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles GridView1.CustomDrawRowFooterCell
        Dim brush As Brush = e.Cache.GetSolidBrush(Common.ApplicationBackColor)
        Dim rect As Rectangle = e.Bounds
        rect.Inflate(-1, -1)
        e.Graphics.FillRectangle(brush, rect)
        rect.Inflate(-2, 0)
        Dim str As String = CType(e.Info, DevExpress.Utils.Drawing.FooterCellInfoArgs).DisplayText
        e.Appearance.DrawString(e.Cache, str, rect)
        e.Handled = True

    End Sub

    ''' <summary>
    ''' Only Note cells get a border. Handled stays false, so the grid still paints the cell
    ''' content.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        If e.Column.FieldName = "Note" Then
            Dim cellbounds = CType(e.Cell, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo).Bounds
            Dim c1 As New System.Drawing.SolidBrush(Common.FieldBorderColor)
            DrawCellBorders(e.Graphics, c1, cellbounds, 1)
            c1.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The whole cell is filled with the border brush, then the area inset by the thickness is
    ''' filled with the field background. With thickness 1, a 100x20 cell gets a 98x18 inner fill,
    ''' leaving a 1 px frame.
    ''' </summary>
    Private Sub DrawCellBorders(ByVal g As System.Drawing.Graphics, ByVal borderbrush As System.Drawing.Brush, ByVal cellbounds As System.Drawing.Rectangle, ByVal borderThickness As Integer)
        Dim r As System.Drawing.Rectangle = System.Drawing.Rectangle.Inflate(cellbounds, 0 - borderThickness, 0 - borderThickness)

        'get background color into a brush
        Dim backbrush As New System.Drawing.SolidBrush(Common.FieldBackgroundColor)

        'draw the background of the cell
        g.FillRectangle(borderbrush, cellbounds)

        'Draw it!
        g.FillRectangle(backbrush, r)
        backbrush.Dispose()
    End Sub

End Class
