Option Explicit On
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.IO
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraEditors.Controls
''' <summary>
''' Results step of the wizard: LoadData fills the grid from the results query, and the unbound
''' Score and Guidance columns are then computed per row from the hidden SectionTopicID column
''' through further DB lookups.
''' </summary>
Public Class PracticeReadinessStepResults

    Inherits ToolStepControl

    'Data is loaded into the data set and then the underlying tables are bound to the controls
    Private _dataAdapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Replaced with a fresh DataSet on every LoadData call, so a reload never adds a second table
    ''' and Tables(0) is always the current result set.
    ''' </summary>
    Private _dataSet As DataSet = New DataSet()

    ''' <summary>
    ''' The same topic and title are used when the step loads and when the Help link is clicked, so
    ''' both open the same help page.
    ''' </summary>
    Private helpTopic As String = "practice_readiness_results"
    Private helpTitle As String = "Results"

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)
        InitializeComponent()
    End Sub

    Private Sub Introduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Help is registered and the instruction text extended here; Load runs once per control
        ' instance, so the sentence is appended only once.
        Me.StepTitle = "Step 3 - Practice Results"
        'Common Code - PLEASE DO NOT UPDATE
        Me.HidePageTitleInToolBanner = True
        Me.lblInstruction.Text &= " See Help for detailed instructions and guidance."
        MyBase.ToolInstance.HelpPanelAvailable = True
        MyBase.ToolInstance.SetHelpTopic(helpTopic, helpTitle)
        '</Common Code>

        'LOAD DATA FROM DATABASE ON SCREEN
        Me.LoadData()

        'Control availibility of reset (delete) button based on data existence in database
        If Me.ToolInstance.DB.GetPracticeReadinessSurveyCount("") > 0 Then
            ' The reset button is enabled only when the survey count is above zero, so an empty
            ' survey cannot be erased and backed up.
            devButtonDelete.Enabled = True
        Else
            devButtonDelete.Enabled = False
        End If

        'Common Code - PLEASE DO NOT UPDATE
        Me.AutoConfigureTaggedControls(False, False, False, False, False)
        '</Common Code>

    End Sub

    Public Overrides Sub LoadData()
        Me.GridView1.ViewCaption = "Practice Readiness Practice Results"
        _dataSet = New DataSet

        ' The SelectCommand is rebuilt on each load against the shared connection from
        ' ToolInstance.DB; Fill opens that connection if it is closed and restores its state
        ' afterwards.
        Dim query As String = ToolInstance.DB.PracticeReadinessPracticeResultsSQL()
        _dataAdapter.SelectCommand = New OleDb.OleDbCommand(query, ToolInstance.DB.DBData.Connection)
        _dataAdapter.Fill(_dataSet)
        ' Binding Tables(0) brings in SectionTopicID, Section and Topic; FormattedScore and
        ' GuidanceAndLinks are unbound and get their values from
        ' gridView1_CustomUnboundColumnData.
        Me.devGrid.DataSource = _dataSet.Tables(0)
        Me.devGrid.RefreshDataSource()
        Try
            ' Focusing the grid and its first row is wrapped separately so that a focus failure is
            ' shown to the user without undoing the data load above.
            Me.devGrid.Focus()
            Me.GridView1.FocusedRowHandle = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    Private Function GetScoreLabel(Score As Single) As String
        ' Boundaries worked through: 1.9 gives "Ready", 2.0 and 3.0 both give "Almost Ready"
        ' because the range is inclusive, and 3.1 gives "Not Ready"; only a Single that matches no
        ' comparison, such as NaN, falls to the empty label.
        Select Case Score
            Case Is < 2
                Return "Ready"
            Case 2 To 3
                Return "Almost Ready"
            Case Is > 3
                Return "Not Ready"
            Case Else
                Return ""
        End Select
    End Function
    Private Sub gridView1_CustomUnboundColumnData(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridView1.CustomUnboundColumnData
        Try
            ' The score lookup runs on every call for every unbound column, before the column is
            ' checked; an empty string means no score, which leaves both the Score and Guidance
            ' cells blank.
            Dim PracSectionTopicScore As String = ToolInstance.DB.PracticeReadinessNonZeroAverageScorebySectionTopic(CInt(GridView1.GetListSourceRowCellValue(e.ListSourceRowIndex, "SectionTopicID")))
            If e.Column.FieldName = "FormattedScore" AndAlso e.IsGetData Then
                If PracSectionTopicScore <> "" Then
                    ' e.Value starts empty, so the cell becomes the score to one decimal, a line
                    ' break and its label; for example 2.46 shows "2.5" above "Almost Ready", and
                    ' the memo editor displays the two lines.
                    e.Value &= CSng(PracSectionTopicScore).ToString("0.0") & vbCrLf
                    e.Value &= Me.GetScoreLabel(CSng(PracSectionTopicScore))
                End If
            End If
            If e.Column.FieldName = "GuidanceAndLinks" AndAlso e.IsGetData Then
                If PracSectionTopicScore <> "" Then
                    ' The ID is read again here because Guidance and Links both need the integer
                    ' key, not the formatted score string.
                    Dim SectionTopicID As Integer = CInt(GridView1.GetListSourceRowCellValue(e.ListSourceRowIndex, "SectionTopicID"))
                    Dim Guidance As String = ToolInstance.DB.GetPracticeReadinessGuidanceText(SectionTopicID)
                    e.Value &= Guidance

                    ' Links are added only for scores of 2 or more, that is for "Almost Ready" and
                    ' "Not Ready" rows; "Ready" rows get the guidance text alone.
                    If CSng(PracSectionTopicScore) >= 2 Then
                        Dim Links As DataTable = ToolInstance.DB.GetPracticeReadinessLinks(SectionTopicID)
                        For Each row As DataRow In Links.Rows
                            ' Each link is added as an HTML anchor, which the RichTextEdit column
                            ' editor renders because its DocumentFormat is Html;
                            ' gridView1_ShownEditor makes those anchors clickable.
                            e.Value &= "<br><br><font face='Tachoma' size='1'>"
                            e.Value &= "<a href=" & row("LinkURL") & ">"
                            e.Value &= row("LinkTitle") & "</a></font>"
                        Next
                        e.Value &= "<br>"
                    End If

                End If
            End If
        Catch ex0 As Exception
            ' A failed lookup or conversion for one cell is reported in a message box and leaves
            ' that cell's value as it was built so far.
            MsgBox(ex0.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Alter the cell color to match color of section topic score associated with the displayed row
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GridView1_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        ' Only the Score column is coloured; its background comes from
        ' PracticeReadinessCommon.GetScoreColor for the same score used in the text, and rows with
        ' no score keep the default appearance.
        If e.Column.FieldName = "FormattedScore" Then
            Dim PracSectionTopicScore As String = ToolInstance.DB.PracticeReadinessNonZeroAverageScorebySectionTopic(CInt(GridView1.GetRowCellValue(e.RowHandle, "SectionTopicID")))
            If PracSectionTopicScore <> "" Then
                e.Appearance.BackColor = PracticeReadinessCommon.GetScoreColor(CSng(PracSectionTopicScore))
            End If
        End If
    End Sub
    Private Sub gridView1_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        SaveData()
        Dim newFocusedRowHandle As Integer = -1
        If e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle OrElse e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
            Exit Sub
        End If

        Dim view As GridView = CType(sender, GridView)

        If e.FocusedRowHandle < 0 Then
            If e.PrevFocusedRowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
                newFocusedRowHandle = 0
            ElseIf System.Windows.Forms.Control.MouseButtons = MouseButtons.Left OrElse System.Windows.Forms.Control.MouseButtons = MouseButtons.Right Then
                newFocusedRowHandle = e.PrevFocusedRowHandle
            Else
                Dim prevVisibleIndex As Integer = view.GetVisibleIndex(e.PrevFocusedRowHandle)
                Dim visibleIndex As Integer = view.GetVisibleIndex(e.FocusedRowHandle)
                If prevVisibleIndex > visibleIndex Then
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

    Private Sub GridView1_CustomDrawgroup(sender As Object, e As FooterCellCustomDrawEventArgs) Handles GridView1.CustomDrawRowFooterCell
        Dim sb As Brush = e.Cache.GetSolidBrush(Common.ApplicationBackColor)
        Dim r As Rectangle = e.Bounds
        r.Inflate(-1, -1)
        e.Graphics.FillRectangle(sb, r)
        r.Inflate(-2, 0)
        Dim Val As String = CType(e.Info, DevExpress.Utils.Drawing.FooterCellInfoArgs).DisplayText
        e.Appearance.DrawString(e.Cache, Val, r)
        e.Handled = True
    End Sub
    Private Sub GridView1_CustomDrawCell(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        If e.Column.FieldName = "fieldnamegoeshere" Then
            Dim cellbounds = CType(e.Cell, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo).Bounds
            Dim br As Brush = e.Cache.GetSolidBrush(Common.FieldBorderColor)
            DrawCellBorders(e.Graphics, br, cellbounds)
        End If
    End Sub

    Private Sub DrawCellBorders(g As Graphics, borderbrush As Brush, cellbounds As Rectangle, Optional borderThickness As Integer = 1)
        Dim Rect As Rectangle = Rectangle.Inflate(cellbounds, 0 - borderThickness, 0 - borderThickness)
        g.FillRectangle(borderbrush, cellbounds) 'used to draw border
        Dim br2 As System.Drawing.Brush = New SolidBrush(Common.FieldBackgroundColor)
        g.FillRectangle(br2, Rect) 'fill inside of border with field backcolor
        br2.Dispose()
    End Sub
    ''' <summary>
    ''' Validate data on this step.  If invalid, return false.  This will keep the user from moving to the previous step.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function
    'TOOLBAR METHODS - TOOLBAR METHODS ARE CALLED FROM SHELL DEPENDING ON USER CLICK ACTION
    Public Sub Print()
        ' Print and Export work from the grid itself, so they output the computed Score and
        ' Guidance columns as currently displayed.
        Common.PrintGrid(Me.devGrid, ToolInstance.DB, "Practice Readiness Practice Results", False)
    End Sub
    Public Sub Export()
        Common.ExportGridToExcelFile(Me.devGrid, "PracticeReadinessPracticeResults.xls")
    End Sub
    ''' <summary>
    ''' This sub is called when the visibility of the help panel changes.  It enables
    ''' logic to be created to show/hide help link depending on whether or not the help
    ''' panel is open.  If the help panel is already open, no sense in displaying the 
    ''' show help link.
    ''' </summary>
    Private Sub ShowHideHelpLink(ByVal sender As Object, ByVal e As ToolControl.HelpPanelVisibilityChangedArgs) Handles MyClass.ToolInstanceHelpPanelVisibilityChanged
        ' The inline Help link is shown only while the help panel is closed, since the panel
        ' already displays the same topic.
        If e.HelpPanelVisible = False Then
            Me.lblHelpLink.Visible = True
        Else
            Me.lblHelpLink.Visible = False
        End If
    End Sub
    Private Sub lblHelpLink_Click_1(sender As System.Object, e As System.EventArgs) Handles lblHelpLink.Click
        ToolInstance.DisplayHelp(helpTopic, helpTitle)
    End Sub
    Public Sub Chart()
        ' The loading message is turned off just before ShowDialog so it does not sit over the
        ' modal chart; the Finally block turns it off again if anything above throws first.
        Common.ShowLoadingMessage(True)
        Try
            Me.SaveData()

            Dim chartData As New ChartData
            Dim series As New ChartData.SeriesData
            Dim practice As New CurrentPractice(Me.ToolInstance.DB)
            ' The practice name is appended to the title only when one exists, so a practice with
            ' no name leaves the title as ChartData provides it.
            If practice.Name <> "" Then
                chartData.Title &= practice.Name
            End If
            chartData.ChartType = ChartData.ChartTypes.PracticeReadinessBarChart
            chartData.PeriodType = ChartData.PeriodTypes.None
            chartData.SubTitle = "Pratice Readiness Results"
            chartData.ValueFormat = ChartData.ValueFormats.None
            chartData.ManualYAxisTopValue = 5
            chartData.GoalLineValue = -1


            series.SeriesType = ChartData.SeriesTypes.Bar
            series.DataType = ChartData.DataTypes.Practice
            series.Name = "Score"
            series.LegendTitle = "Score"
            ' The bar series gets its data from its own DB query, not from the grid, so the chart
            ' does not follow the grid's find filter.
            series.Data = ToolInstance.DB.GetPracticeReadinessChartData()
            chartData.ChartSeries.Add(series)

            Using chartForm As New FormPopupChart(chartData, Me.ToolInstance.DB, New FiscalYear(Now, Me.ToolInstance.DB))

                Common.ShowLoadingMessage(False)
                chartForm.ShowDialog()
                chartForm.BringToFront()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Common.ShowLoadingMessage(False)
        End Try
    End Sub
    ''' <summary>
    ''' Perform tool reset based on user verification that they want to reset
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub devButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devButtonDelete.Click
        ' Nothing is erased unless the user answers Yes to the warning.
        If Common.ShowMessage(Common.Tools.SharedNotToolSpecific, "Erase all Practice Readiness survey data?" & vbCrLf & "A backup of this data will be made and exported to a spreadsheet.", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
            Try
                Common.ShowLoadingMessage(True)
                ' The literal has no extension, so GetFileNameWithoutExtension leaves it
                ' unchanged; the 14-digit timestamp makes each backup name unique to the second,
                ' and the names sort in time order.
                Dim BackupFileName As String = System.IO.Path.GetFileNameWithoutExtension("PracticeReadinessSurveyData") & "_" & Now.ToString("yyyyMMddHHmmss") & ".xls"
                Dim BackupFilePath As String = System.IO.Path.Combine(Common.UserDocumentsFolder(), BackupFileName)

                ' The export grid is never placed on a form, so it is given its own BindingContext
                ' so that binding works; PopulateColumns creates a column for each data field, and
                ' ForceInitialize finishes setup before ExportToXls writes the file.
                Using ExportGrid As New DevExpress.XtraGrid.GridControl
                    Dim ExportGridView As New DevExpress.XtraGrid.Views.Grid.GridView()
                    ExportGrid.ViewCollection.Add(ExportGridView)
                    ExportGrid.MainView = ExportGridView
                    ExportGrid.BindingContext = New BindingContext
                    ExportGrid.DataSource = ToolInstance.DB.GetSurveyDetailData
                    ExportGridView.PopulateColumns()
                    ExportGrid.ForceInitialize()
                    ExportGrid.ExportToXls(BackupFilePath)
                End Using 'backup survey results grid data

                ' The delete runs only after the backup file has been written; if the export
                ' throws, the Catch block is reached first and the survey data is left intact.
                ToolInstance.DB.DeleteAllPracticeReadinessSurveyData()

                ' Unbinding clears the results display at once, because the rows shown there are
                ' no longer backed by survey data.
                devGrid.DataSource = Nothing

                Common.ShowMessage(Common.Tools.SharedNotToolSpecific, "Survey data erased. A backup was made to " & vbCrLf & BackupFilePath, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                Common.ShowLoadingMessage(False)
            End Try
        End If
    End Sub

    Private Sub gridView1_ShownEditor(sender As System.Object, e As System.EventArgs) Handles GridView1.ShownEditor
        ' The grid's RichTextEdit hosts a RichEditControl as its first child, and the
        ' HyperlinkClick event is raised on that inner control, so the handler is attached there
        ' each time an editor is shown in the read-only Guidance column.
        Dim edit As DevExpress.XtraEditors.RichTextEdit = TryCast(TryCast(Me.GridView1, ColumnView).ActiveEditor, RichTextEdit)
        If edit IsNot Nothing Then
            Dim edit1 As RichEditControl = DirectCast(edit.Controls(0), RichEditControl)
            RemoveHandler edit1.HyperlinkClick, AddressOf richEditControl_HyperlinkClick
            AddHandler edit1.HyperlinkClick, AddressOf richEditControl_HyperlinkClick
        End If
    End Sub

    Private Sub richEditControl_HyperlinkClick(sender As System.Object, e As DevExpress.XtraRichEdit.HyperlinkClickEventArgs)
        Try
            ' Process.Start hands the link's URI to the shell, which opens it with the system's
            ' default handler, usually the web browser; any failure is shown in a message box.
            System.Diagnostics.Process.Start(e.Hyperlink.NavigateUri)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
