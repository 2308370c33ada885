''' <summary>
''' Shows the current leadership survey's questions in a grid, with Section and Topic as group rows,
''' and lets the user rate each question on a 0–5 slider whose Score is written back to
''' PR_SurveyDetail. On load, the survey ID read from the database decides whether Add or Delete is
''' enabled and whether LoadData runs. LoadData builds the adapter's select and update commands and
''' refills _dataSet. SaveData later pushes edits through that same adapter, so nothing is saved
''' until LoadData has run once. Every focus change in the grid, and every Print, calls SaveData
''' first, so edits reach the database row by row.
''' </summary>
Public Class PracticeReadinessStepLeadershipSurvey
    Inherits ToolStepControl
    ''' <summary>
    ''' Its select and update commands are rebuilt on every LoadData; the update writes only Score,
    ''' keyed by SurveyDetailID.
    ''' </summary>
    Private _dataAdapter As New OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Replaced by a new DataSet on every LoadData; SaveData sends its pending changes through
    ''' _dataAdapter.
    ''' </summary>
    Private _dataSet As New DataSet
    ''' <summary>
    ''' Load treats any value above -1 from the database as an existing survey, so 0 counts as a
    ''' survey too.
    ''' </summary>
    Private _surveyID As Integer = 0

    ''' <summary>
    ''' The same topic and title go to the help panel at load and to the help link's click handler.
    ''' </summary>
    Private helpTopic As String = "practice_readiness_leadership_survey"
    Private helpTitle As String = "Leadership Survey"

#Region "ToolStepControl overrides and other methods"
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub Introduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.StepTitle = "Step 2 - Leadership Survey"
        HidePageTitleInToolBanner = True

        lblInstruction.Text &= " See Help for detailed instructions and guidance."

        MyBase.ToolInstance.HelpPanelAvailable = True
        MyBase.ToolInstance.SetHelpTopic(helpTopic, helpTitle)

        ' formats all tagged controls in accordance with their assigned control type -
        MyBase.AutoConfigureTaggedControls(False, False, True, False, False)

        ' get ID from header table and enable controls based on what we find
        _surveyID = MyBase.ToolInstance.DB.GetPracticeReadinessLeadershipSurveyID()

        ' With a survey present, only Delete is offered and the grid is filled; otherwise only Add
        ' is offered and the grid stays empty.
        If _surveyID > -1 Then
            devButtonAdd.Enabled = False
            devButtonDelete.Enabled = True
            LoadData()
        Else
            devButtonAdd.Enabled = True
            devButtonDelete.Enabled = False
        End If


    End Sub
    Public Overrides Sub LoadData()
        ' save first before loading data
        If _dataSet.HasChanges() Then
            ' Unsaved edits must be written before _dataSet is replaced below, or they would be
            ' lost.
            SaveData()
        End If
        Me.GridView1.ViewCaption = "Leadership Survey"
        _dataSet = New DataSet
        Dim sql As String

        ' Read the data

        ' Get the main data set
        sql = MyBase.ToolInstance.DB.PracticeReadinessSurveySelectSQL(_surveyID)
        ' The select SQL comes from the database helper for the current _surveyID.
        _dataAdapter.SelectCommand = MyBase.ToolInstance.DB.ConfigureSelectCommand(sql)
        ' make update command
        _dataAdapter.UpdateCommand = MyBase.ToolInstance.DB.ConfigureUpdateCommand("Update PR_SurveyDetail set [Score] = ? where SurveyDetailID = ?")
        ' OleDb binds parameters by position, not by name, so Score must be added before
        ' SurveyDetailID to match the order of the two ? placeholders.
        _dataAdapter.UpdateCommand.Parameters.Add("@Score", OleDb.OleDbType.Integer, 16, "Score")
        Dim surveyDetailIDParameter As OleDb.OleDbParameter
        surveyDetailIDParameter = _dataAdapter.UpdateCommand.Parameters.Add("@SurveyDetailID", OleDb.OleDbType.Integer)
        surveyDetailIDParameter.SourceColumn = "SurveyDetailID"
        ' Using the Original version keys the update on the ID the row had when it was loaded.
        surveyDetailIDParameter.SourceVersion = DataRowVersion.Original
        _dataAdapter.Fill(_dataSet)
        devGrid.DataSource = _dataSet.Tables(0)
        devGrid.RefreshDataSource()

        'make Section and Topic unsortable
        GridView1.Columns("Section").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        ' Custom sort mode sends every comparison on these columns to GridView1_CustomColumnSort,
        ' so order follows the hidden sort values rather than the text.
        GridView1.Columns("Topic").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom

        ' sort by Section and Topic columns
        Dim sortcols(1) As DevExpress.XtraGrid.Columns.GridColumnSortInfo
        sortcols(0) = New DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridView1.Columns("Section"), DevExpress.Data.ColumnSortOrder.Ascending)
        sortcols(1) = New DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridView1.Columns("Topic"), DevExpress.Data.ColumnSortOrder.Ascending)
        ' The group count of 2 groups the grid by Section and then Topic, which is why group rows
        ' take part in focus handling below.
        Me.GridView1.SortInfo.ClearAndAddRange(sortcols, 2)

        ' focus on first data row
        Try
            Me.devGrid.Focus()
            Me.GridView1.FocusedRowHandle = 0
            ' Section and Topic are not visible columns, so index 2 is Score (after Spacer and
            ' Question), which puts the slider in focus.
            Me.GridView1.FocusedColumn = GridView1.VisibleColumns(2)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Compares two rows by SectionSortValue or TopicSortValue as Single, with null or empty
    ''' treated as 0. For example, 1.5 against 2 gives -1, so the row with 1.5 comes first, and a
    ''' blank value ties with 0.
    ''' </summary>
    Private Sub GridView1_CustomColumnSort(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs) Handles GridView1.CustomColumnSort
        Dim dataRowView1 As DataRowView = TryCast(Me.GridView1.DataSource, DataView)(e.ListSourceRowIndex1)
        Dim dataRowView2 As DataRowView = TryCast(Me.GridView1.DataSource, DataView)(e.ListSourceRowIndex2)

        If e.Column.FieldName = "Section" Then
            Dim section1 As Single = IIf(IsDBNullOrNothingOrEmpty(dataRowView1("SectionSortValue")), 0, dataRowView1("SectionSortValue"))
            Dim section2 As Single = IIf(IsDBNullOrNothingOrEmpty(dataRowView2("SectionSortValue")), 0, dataRowView2("SectionSortValue"))
            e.Handled = True
            e.Result = System.Collections.Comparer.Default.Compare(section1, section2)
        ElseIf e.Column.FieldName = "Topic" Then
            Dim topic1 As Single = IIf(IsDBNullOrNothingOrEmpty(dataRowView1("TopicSortValue")), 0, dataRowView1("TopicSortValue"))
            Dim topic2 As Single = IIf(IsDBNullOrNothingOrEmpty(dataRowView2("TopicSortValue")), 0, dataRowView2("TopicSortValue"))
            e.Handled = True
            e.Result = System.Collections.Comparer.Default.Compare(topic1, topic2)
        End If
    End Sub

    Public Overrides Sub SaveData()
        Try
            Dim view As DevExpress.XtraGrid.Views.Base.BaseView
            view = Me.devGrid.FocusedView
            ' if post and update row both succeed then update database
            If Not (view.PostEditor() And view.UpdateCurrentRow()) Then
                Return
            Else
                ' Before the first LoadData the DataSet has no tables, so nothing is sent.
                If _dataSet.Tables.Count > 0 Then
                    _dataAdapter.Update(_dataSet)
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub devButtonNew_Click(sender As Object, e As EventArgs) Handles devButtonAdd.Click
        ' The database creates the survey and returns its ID, which LoadData then uses to select
        ' its rows.
        _surveyID = ToolInstance.DB.InsertPracticeReadinessLeadershipSurvey()
        LoadData()
        devButtonAdd.Enabled = False
        devButtonDelete.Enabled = True
    End Sub
    Private Sub devButtonDelete_Click(sender As Object, e As EventArgs) Handles devButtonDelete.Click
        ' No is the default button, so pressing Enter does not delete.
        If ShowMessage(Tools.PracticeReadiness, "Delete the leadership survey?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            _surveyID = MyBase.ToolInstance.DB.GetPracticeReadinessLeadershipSurveyID()
            MyBase.ToolInstance.DB.DeletePracticeReadinessSurvey(_surveyID)
            Me.GridView1.ViewCaption = " "
            ' Dropping pending edits means a later LoadData finds no changes and does not try to
            ' save rows of the deleted survey.
            _dataSet.RejectChanges()
            devGrid.DataSource = Nothing
            ShowMessage(Tools.PracticeReadiness, "Survey " & _surveyID.ToString & " has been deleted.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            devButtonAdd.Enabled = True
            devButtonDelete.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Saves on every focus move, then moves focus off group rows (negative handles) and onto a
    ''' data row. On first focus (previous handle Integer.MinValue) it goes to row 0. A left or
    ''' right click returns focus to the previous row. Keyboard movement steps one data row in the
    ''' direction of travel, clamped to 0..DataRowCount-1.
    ''' </summary>
    Private Sub gridView1_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        SaveData()  ' save DB
        ' following code prevents focus from going to group row by delta 1 every time a new group/subgroup row is selected.
        Const newItemRowHandle As Integer = -2147483647
        Const autoFilterRowHandle As Integer = -999997
        Dim newIndex As Integer = -1
        ' These two special row handles are left as they are.
        If e.FocusedRowHandle = newItemRowHandle OrElse e.FocusedRowHandle = autoFilterRowHandle Then
            Return
        End If
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.FocusedRowHandle < 0 Then
            If e.PrevFocusedRowHandle = Integer.MinValue Then
                newIndex = 0
            ElseIf Control.MouseButtons = System.Windows.Forms.MouseButtons.Left OrElse Control.MouseButtons = System.Windows.Forms.MouseButtons.Right Then
                newIndex = e.PrevFocusedRowHandle
            Else

                Dim prevVisibleIndex As Integer = view.GetVisibleIndex(e.PrevFocusedRowHandle)
                Dim visibleIndex As Integer = view.GetVisibleIndex(e.FocusedRowHandle)
                ' For example, with row 3 focused, pressing Up onto a group header above it gives
                ' a lower visible index, so focus moves to row 2.
                If prevVisibleIndex > visibleIndex Then
                    newIndex = e.PrevFocusedRowHandle - 1
                Else
                    newIndex = e.PrevFocusedRowHandle + 1
                End If

                If newIndex < 0 Then
                    newIndex = 0
                End If

                If newIndex >= view.DataRowCount Then
                    newIndex = view.DataRowCount - 1
                End If

            End If
            ' Reached with a negative value only when a click came from another negative handle;
            ' focus then falls back to row 0.
            If newIndex < 0 Then
                view.FocusedRowHandle = 0
            Else
                view.FocusedRowHandle = newIndex
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws row footer cells itself: fills the bounds inset by 1 pixel with ApplicationBackColor,
    ''' then draws the text 2 more pixels in from each side. Handled stops the default drawing.
    ''' </summary>
    Private Sub GridView1_CustomDrawgroup(sender As Object, e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles GridView1.CustomDrawRowFooterCell
        ' "fill" background of the footer cell
        Dim br As Brush = e.Cache.GetSolidBrush(ApplicationBackColor)
        Dim r = e.Bounds
        r.Inflate(-1, -1)
        e.Graphics.FillRectangle(br, r)

        r.Inflate(-2, 0) ' make area for display text smaller so text is not alongside and touching left and right sides

        Dim text As String = e.Info.DisplayText

        ' Draw the text.
        e.Appearance.DrawString(e.Cache, text, r)

        e.Handled = True 'custom drawn

    End Sub
    Private Sub GridView1_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        Dim cellbounds As Object
        Dim borderbrush As Brush

        If e.Column.FieldName = "fieldnamegoeshere" Then
            cellbounds = CType(e.Cell, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo).Bounds
            borderbrush = e.Cache.GetSolidBrush(FieldBorderColor)
            DrawCellBorders(e.Graphics, borderbrush, cellbounds, 1)

        End If
    End Sub
    ''' <summary>
    ''' Fills the whole cell with the border brush, then paints the inner rectangle with
    ''' FieldBackgroundColor, leaving a frame borderThickness wide. For example, a 100×20 cell with
    ''' thickness 1 gets a 98×18 interior.
    ''' </summary>
    Private Sub DrawCellBorders(ByVal g As System.Drawing.Graphics, ByVal borderbrush As System.Drawing.Brush, ByVal cellbounds As System.Drawing.Rectangle, ByVal borderThickness As Integer)

        Dim insideRect As System.Drawing.Rectangle
        insideRect = System.Drawing.Rectangle.Inflate(cellbounds, -borderThickness, -borderThickness)

        g.FillRectangle(borderbrush, cellbounds)
        Dim brush1 As Brush = New SolidBrush(FieldBackgroundColor)
        g.FillRectangle(brush1, insideRect)
        brush1.Dispose()

    End Sub
    Public Overrides Function ValidateData() As Boolean

        Return True ' No validation needed here
    End Function
    ''' <summary>
    ''' Saving first posts any open edit, so the printout shows it.
    ''' </summary>
    Public Sub Print()
        SaveData()
        Common.PrintGrid(Me.devGrid, MyBase.ToolInstance.DB, "Leadership Survey", False)
    End Sub

    Private Sub gridView1_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' While printing, Score is drawn with a plain text editor instead of the slider.
        If view.GridControl.IsPrinting AndAlso e.Column.FieldName = "Score" Then
            e.RepositoryItem = RepositoryItemTextEditPrintScore
        End If
    End Sub
    Public Sub Export()
        Common.ExportGridToExcelFile(Me.devGrid, "PracticeReadinessLeadershipSurvey.xls")
    End Sub
    ''' <summary>
    ''' The link is shown only while the help panel is hidden, so help is never offered twice.
    ''' </summary>
    Private Sub ShowHideHelpLink(sender As Object, e As ToolControl.HelpPanelVisibilityChangedArgs) Handles Me.ToolInstanceHelpPanelVisibilityChanged
        If e.HelpPanelVisible = False Then
            lblHelpLink.Visible = True
        Else
            lblHelpLink.Visible = False
        End If
    End Sub

    Private Sub lblHelpLink_Click_1(sender As Object, e As EventArgs) Handles lblHelpLink.Click
        ToolInstance.DisplayHelp(helpTopic, helpTitle)
    End Sub
#End Region


    ''' <summary>
    ''' Maps slider positions to the meaning of the trackbar labels: 1 "+ +" is Strongly Agree
    ''' through 5 "D/K". Any value outside 0–5 gives an empty string.
    ''' </summary>
    Private Function TranslateTrackBarValuesToText(ByVal TrackValue As Integer) As String
        Select Case TrackValue
            Case 0
                Return "Not answered"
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
        ' Reads the active editor's value, so a slider at 3 shows "Disagree".
        e.ShowArgs.ToolTip = String.Format("{0}", TranslateTrackBarValuesToText(CInt(Me.GridView1.ActiveEditor.EditValue)))
    End Sub

    Private Sub devHyperLinkPrint_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        e.Handled = True
        ' Previews a Word document of the survey form, not the grid.
        Common.PrintPreviewDocument("Leadership Organizational Readiness Survey.docx", DevExpress.XtraRichEdit.DocumentFormat.OpenXml)
    End Sub


End Class
