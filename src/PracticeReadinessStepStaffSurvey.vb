Option Explicit On

Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit

Public Class PracticeReadinessStepStaffSurvey

    ''' <summary>
    ''' Reused across every LoadData call; the select and update commands are rebuilt each load so
    ''' they always follow the current _surveyID.
    ''' </summary>
    Private _dataAdapter As New OleDb.OleDbDataAdapter
    Private _dataSet As New DataSet
    ''' <summary>
    ''' Zero until a survey is added or chosen for edit or delete; LoadData passes it to the select
    ''' SQL, so it decides which survey's rows the grid shows.
    ''' </summary>
    Private _surveyID As Integer = 0
    Private _surveyPassword As String = ""
    Private helpTopic As String = "practice_readiness_staff_survey"
    Private helpTitle As String = "Staff Survey"

    ''' <summary>
    ''' Hands the tool instance to the base step control before the designer builds the controls.
    ''' </summary>
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.new(toolInstance)
        InitializeComponent()
    End Sub

    Private Sub Introduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Handles the form load event
        Me.StepTitle = "Step 1 - Staff Survey"
        ' The banner title is hidden here because the step shows its own title label in the
        ' scrollable area.
        Me.HidePageTitleInToolBanner = True
        lblInstruction.Text = lblInstruction.Text + " See Help for detailed instructions and guidance."

        'Setup the help
        Me.ToolInstance.HelpPanelAvailable = True
        ' Registers the help topic with the tool so the help panel and the help link both open the
        ' same page.
        Me.ToolInstance.SetHelpTopic(helpTopic, helpTitle)

        'Configure any tagged controls
        AutoConfigureTaggedControls(False, False, True, False, False)

        'Set advanced accessibility text
        SetAccessibilityInformationForTrackBarRepositoryItem(RepositoryItemTrackBar1)

        'enable/disable buttons for number of records in db
        If ToolInstance.DB.GetPracticeReadinessSurveyCount("S") > 0 Then
            ' Edit and Delete start disabled in the designer and are switched on only when at
            ' least one staff ("S") survey already exists.
            Me.devButtonEdit.Enabled = True
            Me.devButtonDelete.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The dataset is about to be replaced, so any pending score edits are written first; otherwise
    ''' they would be lost with the old DataSet.
    ''' </summary>
    Public Overrides Sub LoadData()
        'Check for edits and saves them
        If Me._dataSet.HasChanges() Then
            SaveData()
        End If
        Me.GridView1.ViewCaption = "Staff Survey"

        'clear the Data Set
        Me._dataSet = New DataSet

        ' The select SQL is built from _surveyID, so this must run after the add, edit or delete
        ' handlers have set it.
        Dim select_SQL As String = ToolInstance.DB.PracticeReadinessSurveySelectSQL(_surveyID)
        _dataAdapter.SelectCommand = New OleDb.OleDbCommand(select_SQL, ToolInstance.DB.DBData.Connection)

        'Setup the update command
        _dataAdapter.UpdateCommand = New OleDb.OleDbCommand("Update PR_SurveyDetail set [Score] = ? where SurveyDetailID = ?", ToolInstance.DB.DBData.Connection)
        ' OleDb binds "?" placeholders by position, not by name, so Score must be added before
        ' SurveyDetailID to match the order in the UPDATE text.
        _dataAdapter.UpdateCommand.Parameters.Add("@Score", OleDb.OleDbType.Integer, 16, "Score")
        Dim param2 As OleDb.OleDbParameter = _dataAdapter.UpdateCommand.Parameters.Add("@SurveyDetailID", OleDb.OleDbType.Integer)
        param2.SourceColumn = "SurveyDetailID"
        ' The key is read from the original row version, so the WHERE clause always targets the
        ' row as it was fetched.
        param2.SourceVersion = DataRowVersion.Original

        'execute the fill method of the dataadapter to populate the dataset
        _dataAdapter.Fill(_dataSet)

        'assign the datasource
        devGrid.DataSource = _dataSet.Tables(0)

        'bind the datasource
        devGrid.RefreshDataSource()

        ' Custom sort mode sends Section and Topic comparisons to GridView1_CustomColumnSort,
        ' which orders them by their sort-value columns instead of by text.
        GridView1.Columns("Section").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        GridView1.Columns("Topic").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom

        Dim _arrSI As DevExpress.XtraGrid.Columns.GridColumnSortInfo() =
            New DevExpress.XtraGrid.Columns.GridColumnSortInfo(1) {
            New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridView1.Columns("Section"), DevExpress.Data.ColumnSortOrder.Ascending),
            New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridView1.Columns("Topic"), DevExpress.Data.ColumnSortOrder.Ascending)
        }
        ' The second argument makes both sort entries grouping columns, so rows are grouped by
        ' section and then by topic within it.
        Me.GridView1.SortInfo.ClearAndAddRange(_arrSI, 2)

        Try
            'set focus atop devGrid for keyboard arrow and view caption sizing control
            devGrid.Focus()
            'set focus on the first row
            GridView1.FocusedRowHandle = 0
            ' Section and Topic become group columns and the ID columns are never visible, which
            ' leaves Spacer, Question and Score as visible indexes 0, 1 and 2.
            GridView1.FocusedColumn = GridView1.VisibleColumns(2)  'Focus first on score
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    'Sort by Sort Value not alphabetically by adding sort values in the sort columns
    Private Sub GridView1_CustomColumnSort(ByVal sender As Object, ByVal e As CustomColumnSortEventArgs) Handles GridView1.CustomColumnSort
        ' List-source indexes refer to the underlying DataView, so the hidden SectionSortValue and
        ' TopicSortValue fields can be read even though they are not shown.
        Dim row1 As DataRowView = TryCast(TryCast(GridView1.DataSource, DataView)(e.ListSourceRowIndex1), DataRowView)
        Dim row2 As DataRowView = TryCast(TryCast(GridView1.DataSource, DataView)(e.ListSourceRowIndex2), DataRowView)
        Dim sectionSort1 As Single
        Dim sectionSort2 As Single
        Dim topicSort1 As Single
        Dim topicSort2 As Single

        If e.Column.FieldName = "Section" Then
            ' A missing sort value counts as 0, so such sections come first; comparing as Single
            ' puts 2 before 10, where a text sort would put "10" first.
            sectionSort1 = CSng(IIf(IsDBNullOrNothingOrEmpty(row1("SectionSortValue")), 0, row1("SectionSortValue")))
            sectionSort2 = CSng(IIf(IsDBNullOrNothingOrEmpty(row2("SectionSortValue")), 0, row2("SectionSortValue")))

            e.Handled = True
            e.Result = System.Collections.Comparer.Default.Compare(sectionSort1, sectionSort2)

            'we have to check the value of the second column with this statement... otherwise the secondary sort will become flaky
        ElseIf e.Column.FieldName = "Topic" Then
            topicSort1 = CSng(IIf(IsDBNullOrNothingOrEmpty(row1("TopicSortValue")), 0, row1("TopicSortValue")))
            topicSort2 = CSng(IIf(IsDBNullOrNothingOrEmpty(row2("TopicSortValue")), 0, row2("TopicSortValue")))

            e.Handled = True
            e.Result = System.Collections.Comparer.Default.Compare(topicSort1, topicSort2)
        End If

    End Sub

    ''' <summary>
    ''' Called before every data swap, print and row change, so the dataset is pushed to
    ''' PR_SurveyDetail often rather than only once at the end.
    ''' </summary>
    Public Overrides Sub SaveData()
        Dim view As BaseView
        Dim rowCount As Integer

        Try

            ' If the active editor cannot post its value, nothing is sent to the database.
            view = devGrid.FocusedView
            'Force current grid to save any uncommitted data.
            If Not (view.PostEditor And view.UpdateCurrentRow()) Then Exit Sub

            'save data
            If _dataSet.Tables.Count > 0 Then rowCount = _dataAdapter.Update(_dataSet)


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub devButtonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devButtonAdd.Click
        Dim frmAddNewSurvey As New FormPRAddEditDeleteSurvey(FormPRAddEditDeleteSurvey.RecordModTypes.Add, ToolInstance.DB)
        If frmAddNewSurvey.ShowDialog = Windows.Forms.DialogResult.Yes Then
            ' Pending scores are saved while _surveyID still points at the previous survey, so
            ' they land on that survey and not on the new one.
            Me.SaveData()
            Me._surveyPassword = frmAddNewSurvey.Password
            ' The insert returns the new survey's ID; LoadData then shows its question rows with
            ' their stored scores.
            Me._surveyID = ToolInstance.DB.InsertPracticeReadinessStaffSurvey(Me._surveyPassword)
            Me.LoadData()
            Me.devButtonAdd.Enabled = True
            Me.devButtonEdit.Enabled = True
            Me.devButtonDelete.Enabled = True
        End If
        frmAddNewSurvey.Dispose()
    End Sub

    Private Sub devButtonEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devButtonEdit.Click
        Dim frmAddNewSurvey As New FormPRAddEditDeleteSurvey(FormPRAddEditDeleteSurvey.RecordModTypes.Edit, ToolInstance.DB)
        If frmAddNewSurvey.ShowDialog = Windows.Forms.DialogResult.Yes Then
            Me.SaveData()
            ' The dialog supplies the chosen survey's ID, and reloading swaps the grid over to
            ' that survey's rows.
            Me._surveyID = frmAddNewSurvey.SurveyID
            Me.LoadData()
            Me.devButtonAdd.Enabled = True
            Me.devButtonEdit.Enabled = True
            Me.devButtonDelete.Enabled = True
        End If
        frmAddNewSurvey.Dispose()
    End Sub

    Private Sub devButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devButtonDelete.Click
        Dim frmAddNewSurvey As New FormPRAddEditDeleteSurvey(FormPRAddEditDeleteSurvey.RecordModTypes.Delete, ToolInstance.DB)
        If frmAddNewSurvey.ShowDialog = Windows.Forms.DialogResult.Yes Then
            Me.SaveData()
            Me._surveyID = frmAddNewSurvey.SurveyID
            Me.ToolInstance.DB.DeletePracticeReadinessSurvey(Me._surveyID)
            Me.GridView1.ViewCaption = " "
            ' Pending row changes are dropped before the grid is unbound, so no later SaveData
            ' tries to write rows of the deleted survey.
            Me._dataSet.RejectChanges()  ' Do this otherwise delete will fail
            devGrid.DataSource = Nothing
            ShowMessage(Common.Tools.PracticeReadiness, "Survey " + Me._surveyID.ToString + " has been deleted.", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        End If
        frmAddNewSurvey.Dispose()
        ' This check runs whether or not the dialog was confirmed.
        Me.devButtonAdd.Enabled = True
        If ToolInstance.DB.GetPracticeReadinessSurveyCount("S") > 0 Then
            Me.devButtonEdit.Enabled = True
            Me.devButtonDelete.Enabled = True
        Else
            Me.devButtonEdit.Enabled = False
            Me.devButtonDelete.Enabled = False
        End If
    End Sub

    Private Sub gridView1_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        ' Every focus move first commits the previous row's score, so a moved slider is saved as
        ' soon as the user leaves that row.
        SaveData()
        Dim rowToFocus As Integer = -1

        If e.FocusedRowHandle = -2147483647 OrElse
            e.FocusedRowHandle = -999997 Then

            ' These two handles end the handler at once, without any focus correction.
            Return
        End If

        Dim view As GridView = DirectCast(sender, GridView)
        ' Negative handles, such as group rows, are not left focused; focus is moved to a data row
        ' so the slider stays reachable by keyboard.
        If Not (e.FocusedRowHandle >= 0) Then

            If e.PrevFocusedRowHandle = Integer.MinValue Then
                rowToFocus = 0
            Else
                ' A mouse click onto a group row puts focus back on the row that was focused
                ' before.
                If Control.MouseButtons = MouseButtons.Left OrElse Control.MouseButtons = MouseButtons.Right Then
                    rowToFocus = e.PrevFocusedRowHandle
                Else

                    Dim prevRowVisibleIndex As Integer = view.GetVisibleIndex(e.PrevFocusedRowHandle)
                    Dim rowVisibleIndex As Integer = view.GetVisibleIndex(e.FocusedRowHandle)

                    If prevRowVisibleIndex > rowVisibleIndex Then
                        ' With the keyboard, moving up onto a group header (previous visible index
                        ' 5, new index 4) sends focus to the previous handle minus 1; moving down
                        ' sends it to the previous handle plus 1, and the result is then clamped
                        ' to the valid data-row range.
                        rowToFocus = e.PrevFocusedRowHandle - 1
                    Else
                        rowToFocus = e.PrevFocusedRowHandle + 1
                    End If

                    If rowToFocus < 0 Then
                        rowToFocus = 0
                    End If

                    If rowToFocus >= view.DataRowCount Then
                        rowToFocus = view.DataRowCount - 1
                    End If
                End If

            End If

            If rowToFocus < 0 Then
                view.FocusedRowHandle = 0
            Else
                view.FocusedRowHandle = rowToFocus
            End If
        End If

    End Sub

    Private Sub GridView1_CustomDrawgroup(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles GridView1.CustomDrawRowFooterCell
        ' Each footer cell is filled with the application back color, inset by 1 pixel so the
        ' cell's edge stays visible.
        Dim backBrush As Brush = e.Cache.GetSolidBrush(ApplicationBackColor)

        Dim r As Rectangle = e.Bounds
        r.Inflate(-1, -1)
        e.Graphics.FillRectangle(backBrush, r)

        ' The text is then drawn 2 more pixels in from each side so it does not touch the fill
        ' edge.
        r.Inflate(-2, 0)
        Dim str As String = e.Info.DisplayText
        e.Appearance.DrawString(e.Cache, str, r)
        e.Handled = True

    End Sub

    Private Sub GridView1_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        If e.Column.FieldName = "fieldnamegoeshere" Then
            Dim cellBounds = CType(e.Cell, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo).Bounds
            Dim CellBorderColor As Brush = e.Cache.GetSolidBrush(FieldBorderColor)

            DrawCellBorders(e.Graphics, CellBorderColor, cellBounds, 1)
        End If
    End Sub

    ''' <summary>
    ''' Fills the whole cell with the border brush and then the inner rectangle with the background,
    ''' leaving a ring borderThickness wide; with thickness 1, a 100x20 cell gets a 98x18 interior.
    ''' </summary>
    Private Sub DrawCellBorders(g As Graphics, borderbrush As Brush, cellbounds As Rectangle, borderThickness As Integer)
        Dim insideCellbounds As Rectangle = Rectangle.Inflate(cellbounds, 0 - borderThickness, 0 - borderThickness)
        Dim backbrush As Brush

        g.FillRectangle(borderbrush, cellbounds)
        backbrush = New SolidBrush(FieldBackgroundColor)
        g.FillRectangle(backbrush, insideCellbounds)
        backbrush.Dispose()
    End Sub


    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    Public Sub Print()
        ' The score being edited is saved first so the printout matches what is stored.
        Me.SaveData()
        PrintGrid(devGrid, ToolInstance.DB, "Staff Survey", False)
    End Sub

    Private Sub gridView1_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit
        ' Display the score as plain text instead of the track bar when printing.
        Dim view As GridView = CType(sender, GridView)

        ' Only while the grid is printing is the Score cell drawn with the plain text editor, so
        ' the printout shows the number rather than a slider.
        If view.GridControl.IsPrinting AndAlso e.Column.FieldName = "Score" Then
            e.RepositoryItem = Me.RepositoryItemTextEditPrintScore
        End If
    End Sub

    Public Sub Export()
        ExportGridToExcelFile(Me.devGrid, "PracticeReadinessStaffSurvey.xls")
    End Sub

#Region "Help user controls"
    Private Sub ShowHideHelpLink(ByVal sender As Object, ByVal e As ToolControl.HelpPanelVisibilityChangedArgs) Handles Me.ToolInstanceHelpPanelVisibilityChanged
        If e.HelpPanelVisible = False Then
            Me.lblHelpLink.Visible = True
        Else
            Me.lblHelpLink.Visible = False
        End If
    End Sub

    Private Sub lblHelpLink_Click_1(sender As Object, e As EventArgs) Handles lblHelpLink.Click
        Me.ToolInstance.DisplayHelp(helpTopic, helpTitle)
    End Sub
#End Region

#Region "Accessibility text functions"
    ''' <summary>
    ''' These values follow the track bar tick labels set in the designer: 1 "+ +" through 4 "- -",
    ''' 5 "D/K", and 0 for a blank label.
    ''' </summary>
    Private Function TranslateTrackBarValuesToText(ByVal TrackValue As Integer) As String
        Select Case TrackValue
            Case 0
                Return "Not Answered"
            Case 1
                Return "Strongly Agree"
            Case 2
                Return "Agree"
            Case 3
                Return "Disagree"
            Case 4
                Return "Strongly Disagree"
            Case 5
                Return "Don't Know or Not Applicable"
            Case Else
                Return ""
        End Select
    End Function

    Private Sub TrackBarControl1_BeforeShowValueToolTip(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TrackBarValueToolTipEventArgs) Handles RepositoryItemTrackBar1.BeforeShowValueToolTip
        ' The tooltip reads the open slider editor's current value, so dragging to 3 shows
        ' "Disagree" for screen readers and sighted users alike.
        e.ShowArgs.ToolTip = String.Format("{0}", TranslateTrackBarValuesToText(CInt(GridView1.ActiveEditor.EditValue)))
    End Sub
#End Region

    Private Sub devHyperLinkPrint_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        e.Handled = True
        ' Prints the blank paper survey document rather than the grid, so it needs no survey to be
        ' loaded.
        PrintPreviewDocument("Staff Organizational Readiness Survey.docx", DocumentFormat.OpenXml)
    End Sub
End Class
