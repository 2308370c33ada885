Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Sparkline
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid


''' <summary>
''' Step control for entering performance data for tracked measures. Load picks the tracking period
''' and the current fiscal year, and ConfigureDateUI shows either the year lookup or the date
''' picker. Any change of year, quarter or month goes through LoadGrid, which first saves pending
''' edits and then refills _dataSet. Edits reach the database only through SaveData and the
''' adapter's UpdateCommand. SaveData is called when the focused row changes, before charting, and
''' before each reload.
''' </summary>
Public Class ContinuousImprovementStepTrackPerformanceEntry
    Inherits ToolStepControl

#Region "Variables"
    Private _emptyEditor As RepositoryItemButtonEdit
    ''' <summary>
    ''' Kept for the life of the control, but LoadGrid replaces its Select and Update commands on
    ''' every reload. The update therefore always targets the rows of the latest load.
    ''' </summary>
    Private _dataAdapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter()
    ''' <summary>
    ''' Replaced by a new DataSet on each LoadGrid. Until the first load it has no tables, and
    ''' SaveData checks for that before calling the adapter.
    ''' </summary>
    Private _dataSet As DataSet = New DataSet()
    Private pageHelpTitle As String = "Track Performance Entry"
    ''' <summary>
    ''' Shared by every handler and changed in place through SetFiscalYear. Captions, sparklines,
    ''' provider checks and charts all read whichever year was selected last.
    ''' </summary>
    Private _selectedFiscalYear As FiscalYear
    ''' <summary>
    ''' Stays None until Load reads the stored setting. It is read again after the tracking-period
    ''' dialog closes with Yes.
    ''' </summary>
    Private _trackingPeriod As ContinuousImprovementCommon.TrackingPeriods = ContinuousImprovementCommon.TrackingPeriods.None
#End Region

    Public Sub New(toolInstance As ToolControl)
        MyBase.New(toolInstance)
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Order matters here. The tracking period and fiscal year must be set before ConfigureDateUI,
    ''' because that call may load the grid at once. The yes/no lookup data is loaded first so the
    ''' yes/no editor has values when the grid appears. Nothing runs in the designer.
    ''' </summary>
    Private Sub GoalSetting_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If Not Common.IsDesignMode() Then
            Common.ShowLoadingMessage(True)
            StepTitle = "Track Performance Entry"
            ToolInstance.HelpPanelAvailable = True
            ToolInstance.SetHelpTopic("help_track_performance", pageHelpTitle)
            LoadInstructions()
            _trackingPeriod = ContinuousImprovementCommon.GetTrackingPeriod(ToolInstance.DB)
            _selectedFiscalYear = New FiscalYear(Today.Date, ToolInstance.DB)
            CiDatePicker1.Width = 350
            LoadDropDowns()
            ConfigureDateUI()
            GridColumnGoal.Caption = "Annual" & vbNewLine & "Goal"
            GridColumnPracticeAverage.Caption = "Practice" & vbNewLine & "Average"
            ' Configures the sparkline view shared by every row of the Performance Trend column.
            ' Each trend is gray, with its highest point green, its lowest point red, and its
            ' first and last points dark gray.
            Dim incGoalSet As DevExpress.Sparkline.SparklineViewBase = RepositoryItemSparklineData.View
            With incGoalSet
                .HighlightEndPoint = True
                .HighlightMaxPoint = True
                .HighlightMinPoint = True
                .HighlightStartPoint = True
                incGoalSet.Color = Color.LightSlateGray
                incGoalSet.MaxPointColor = Color.Green
                incGoalSet.MinPointColor = Color.Red
                incGoalSet.StartPointColor = Color.DarkGray
                incGoalSet.EndPointColor = Color.DarkGray
            End With
            AutoConfigureTaggedControls(False, False, False, False, False)
            Common.ShowLoadingMessage(False)
        End If
    End Sub

    ''' <summary>
    ''' Switches between the two ways of picking a period. In Year mode the grid is loaded directly
    ''' only when the lookup already holds the fiscal start year. Otherwise setting EditValue raises
    ''' EditValueChanged, and that handler loads the grid. For quarter or month tracking the picker
    ''' is initialised with a callback that reports whether any measures are selected for a year,
    ''' and the grid is loaded here.
    ''' </summary>
    Private Sub ConfigureDateUI()
        If _trackingPeriod = ContinuousImprovementCommon.TrackingPeriods.Year Then
            CiDatePicker1.Visible = False
            devLabelYear.Visible = True
            devLookUpEditYear.Visible = True
            devLookUpEditYear.Properties.DataSource = ToolInstance.DB.GetYearValues(_selectedFiscalYear)
            If Object.Equals(devLookUpEditYear.EditValue, CObj(_selectedFiscalYear.StartYear)) Then
                LoadGrid()
            Else
                devLookUpEditYear.EditValue = _selectedFiscalYear.StartYear
            End If
        Else
            devLabelYear.Visible = False
            devLookUpEditYear.Visible = False
            CiDatePicker1.Visible = True


            ' The lambda lets the picker ask the database whether a given year has measures
            ' selected for tracking.
            CiDatePicker1.Init(ToolInstance.DB, _selectedFiscalYear, _trackingPeriod, Function(x) ToolInstance.DB.MeasuresSelectedForTrackPerformanceExist(x, 1))
            RemoveHandler CiDatePicker1.DateSelected, AddressOf DatePickerDateSelected
            AddHandler CiDatePicker1.DateSelected, AddressOf DatePickerDateSelected
            LoadGrid()
        End If

    End Sub

    Public Sub LoadDropDowns()
        RepositoryItemLookUpEditYesNo.DataSource = ToolInstance.DB.GetYesNoValues()
    End Sub

    Public Sub LoadInstructions()
        lblInstruction.Text = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_track_performance_entry_instruction")
    End Sub

    Public Overrides Sub LoadData()

    End Sub


    ''' <summary>
    ''' Writes grid edits back to CI_Performance. PostEditor moves the value from the open cell
    ''' editor into the row. UpdateCurrentRow then commits that row to the DataTable. If either
    ''' returns False, for example on a failed validation, nothing is written. The adapter only has
    ''' an UpdateCommand, and the grid forbids adding and deleting rows, so only modified
    ''' PracticeAverage values are sent. Exceptions are shown to the user and are not rethrown.
    ''' </summary>
    Public Overrides Sub SaveData()

        Try
            Dim currentView As DevExpress.XtraGrid.Views.Base.BaseView = devGrid.FocusedView


            If currentView.PostEditor() = False Then Exit Sub
            If currentView.UpdateCurrentRow() = False Then Exit Sub
            ' Before the first LoadGrid the DataSet has no tables, so this check turns an early
            ' call into a no-op.
            If _dataSet.Tables.Count > 0 Then _dataAdapter.Update(_dataSet)
        Catch eSave As Exception
            MsgBox(eSave.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Always reports valid. Bad cell input is instead caught by the PostEditor and
    ''' UpdateCurrentRow results in SaveData.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    Public Sub Print()
        Common.PrintGrid(devGrid, ToolInstance.DB, "Track Performance", False)
    End Sub

    Public Sub Export()
        Common.ExportGridToExcelFile(devGrid, "TrackPerformance.xls")
    End Sub

    ''' <summary>
    ''' Decides the editor used when cells are only being shown. Practice Average cells on rows
    ''' whose DataEntryType is "R" are drawn with the hyperlink editor, whose CustomDisplayText adds
    ''' the percent sign. All other rows keep the column's default editor.
    ''' </summary>
    Private Sub gridView1_CustomRowCellEdit(ByVal sender As Object, ByVal e As CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit
        Dim View As GridView = CType(sender, GridView)
        If e.Column.FieldName = "PracticeAverage" Then

            If Not Common.IsDBNullOrNothingOrEmpty(View.GetRowCellValue(e.RowHandle, "DataEntryType")) AndAlso View.GetRowCellValue(e.RowHandle, "DataEntryType") = "R" Then
                e.RepositoryItem = RepositoryItemHyperLinkEditGoal
            End If

        End If
    End Sub

    ''' <summary>
    ''' Saves before anything else, so leaving a row commits its edits to the database. The rest
    ''' keeps focus off non-data rows. Negative handles other than the invalid and auto-filter
    ''' handles belong to group rows. On the first focus, where the previous handle is
    ''' Integer.MinValue, focus goes to row 0. After a mouse click focus returns to the previous
    ''' row. With the keyboard it steps one data row past the previous row in the direction of
    ''' travel.
    ''' </summary>
    Private Sub gridView1_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged

        ' Save any pending data in the data set to the database
        SaveData()

        Dim newFocusedRowHandle As Integer = -1
        If e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle OrElse e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then Return
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.FocusedRowHandle >= 0 Then
        Else

            If e.PrevFocusedRowHandle = Integer.MinValue Then
                newFocusedRowHandle = 0
            ElseIf Control.MouseButtons = Windows.Forms.MouseButtons.Left OrElse Control.MouseButtons = Windows.Forms.MouseButtons.Right Then
                newFocusedRowHandle = e.PrevFocusedRowHandle
            Else

                ' Example: the previous row has handle 3 at visible index 5, and the keyboard
                ' lands on a group row at visible index 6. Since 5 < 6 the new handle is 4, which
                ' is then clamped to the range 0 to DataRowCount - 1.
                Dim prevInd As Integer = view.GetVisibleIndex(e.PrevFocusedRowHandle)
                Dim currInd As Integer = view.GetVisibleIndex(e.FocusedRowHandle)
                If prevInd > currInd Then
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

    ''' <summary>
    ''' Paints row footer cells as a flat block of the application background colour, inset by one
    ''' pixel. Setting Handled stops the grid from drawing its own footer over the fill.
    ''' </summary>
    Private Sub GridView1_CustomDrawgroup(sender As Object, e As FooterCellCustomDrawEventArgs) Handles GridView1.CustomDrawRowFooterCell
        Dim fillBrush As Brush
        fillBrush = e.Cache.GetSolidBrush(Common.ApplicationBackColor)
        Dim r As Rectangle = e.Bounds
        r.Inflate(-1, -1)
        e.Graphics.FillRectangle(fillBrush, r)
        r.Inflate(-2, 0)
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Handled is left unset, so after the border is painted the grid still draws the cell's own
    ''' content on top.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        ' Paint a border around the practice average cell regardless of the selected grid skin to make it 
        ' stand out from the other cells.
        If e.Column.FieldName = "PracticeAverage" Then
            Dim cellBounds As Object = CType(e.Cell, GridCellInfo).Bounds
            Dim backBrush As Brush = e.Cache.GetSolidBrush(Common.FieldBorderColor)
            DrawCellBorders(e.Graphics, backBrush, cellBounds, 1)
        End If

    End Sub


    ''' <summary>
    ''' Forces every inner element of each column header to be visible, recalculating the header
    ''' layout after each change. The grid's default header painting then draws them.
    ''' </summary>
    Private Sub gridView1_CustomDrawColumnHeader(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles GridView1.CustomDrawColumnHeader
        For Each el As DrawElementInfo In e.Info.InnerElements
            el.Visible = True
            e.Painter.CalcObjectBounds(e.Info)
        Next
    End Sub

    ''' <summary>
    ''' Alternates white and WhiteSmoke by row handle parity: even handles are white, odd ones
    ''' WhiteSmoke. The focused row's colour is applied last so it overrides the stripe.
    ''' </summary>
    Private Sub GridView1_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        If e.RowHandle Mod 2 = 0 Then
            e.Appearance.BackColor = System.Drawing.Color.White
        Else
            e.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        End If

        ' Highlight the row in edit mode
        If e.RowHandle = GridView1.FocusedRowHandle Then
            e.Appearance.BackColor = Common.GridFocusedRowBackgroundColor
        End If

    End Sub

    ''' <summary>
    ''' Used because LoadGrid sets custom sort mode on MeasureType and MeasureSubtype. Rows are
    ''' ordered by their numeric sort-value columns instead of by the text. For example, sort values
    ''' 2 and 10 put 2 first, while text comparison would not. A null or empty sort value counts as
    ''' 0, so such groups come first.
    ''' </summary>
    Private Sub GridView1_CustomColumnSort(sender As Object, e As CustomColumnSortEventArgs) Handles GridView1.CustomColumnSort
        Dim row1 As DataRowView = TryCast((CType(GridView1.DataSource, DataView))(e.ListSourceRowIndex1), DataRowView)
        Dim row2 As DataRowView = TryCast((CType(GridView1.DataSource, DataView))(e.ListSourceRowIndex2), DataRowView)
        Dim ms1, ms2 As Single
        Dim msst1, msst2 As Single
        If e.Column.FieldName = "MeasureType" Then
            ms1 = IIf(Common.IsDBNullOrNothingOrEmpty(row1("MeasureTypeSortValue")), 0, row1("MeasureTypeSortValue"))
            ms2 = IIf(Common.IsDBNullOrNothingOrEmpty(row2("MeasureTypeSortValue")), 0, row2("MeasureTypeSortValue"))
            e.Handled = True
            e.Result = Comparer.Default.Compare(ms1, ms2)
        ElseIf e.Column.FieldName = "MeasureSubtype" Then
            msst1 = IIf(Common.IsDBNullOrNothingOrEmpty(row1("MeasureSubtypeSortValue")), 0, row1("MeasureSubtypeSortValue"))
            msst2 = IIf(Common.IsDBNullOrNothingOrEmpty(row2("MeasureSubtypeSortValue")), 0, row2("MeasureSubtypeSortValue"))
            e.Handled = True
            e.Result = Comparer.Default.Compare(msst1, msst2)
        End If

    End Sub

    ''' <summary>
    ''' Only changes display text; stored values stay as they are. Goal shows a percent sign, or for
    ''' yes/no measures shows Yes for any non-empty value other than "0" and No otherwise. Practice
    ''' Average on provider or percentage measures shows "0%" when empty. DataEntryType "R" reads
    ''' Provider and anything else reads Practice. An NQF value of "N/A" shows blank.
    ''' </summary>
    Private Sub GridView1_CustomColumnDisplayText(sender As Object, e As CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        Dim View As GridView = CType(sender, GridView)
        Dim measureName As String
        Dim yesNoMeasure As Boolean

        Dim ProviderMeasure As Boolean = False


        measureName = GridView1.GetRowCellValue(e.RowHandle, "Measure")
        yesNoMeasure = ContinuousImprovementCommon.IsYesNoMeasure(GridView1, e.RowHandle)
        ProviderMeasure = ContinuousImprovementCommon.IsProviderMeasure(GridView1, e.RowHandle)

        If e.Column.FieldName = "Goal" Then
            If Not ContinuousImprovementCommon.IsYesNoMeasure(GridView1, e.RowHandle) Then
                ' Percentage
                If e.DisplayText <> "" Then e.DisplayText = e.Value & "%"
            Else
                ' Yes/No
                If Not Common.IsDBNullOrNothingOrEmpty(e.Value) AndAlso Not e.Value = "0" Then
                    e.DisplayText = "Yes"
                Else
                    e.DisplayText = "No"
                End If
            End If
        End If

        If e.Column.FieldName = "PracticeAverage" Then
            If ContinuousImprovementCommon.IsProviderMeasure(GridView1, e.RowHandle) Then
                ' Percentage
                If Not Common.IsDBNullOrNothingOrEmpty(e.Value) Then
                    e.DisplayText = e.Value & "%"
                Else
                    e.DisplayText = "0%"
                End If
            Else
                If ContinuousImprovementCommon.IsYesNoMeasure(GridView1, e.RowHandle) Then
                    ' Yes/No
                    If Not Common.IsDBNullOrNothingOrEmpty(e.Value) AndAlso Not e.Value = "0" Then
                        e.DisplayText = "Yes"
                    Else
                        e.DisplayText = "No"
                    End If
                Else
                    ' Practice count percentage
                    If Not Common.IsDBNullOrNothingOrEmpty(e.Value) Then
                        e.DisplayText = e.Value & "%"
                    Else
                        e.DisplayText = "0%"
                    End If
                End If
            End If
        End If


        If e.Column.FieldName = "DataEntryType" Then
            If Not Common.IsDBNullOrNothingOrEmpty(View.GetRowCellValue(e.RowHandle, "DataEntryType")) AndAlso View.GetRowCellValue(e.RowHandle, "DataEntryType") = "R" Then
                e.DisplayText = "Provider"
            Else
                e.DisplayText = "Practice"
            End If
        End If

        If e.Column.FieldName = "NQF" Then
            If Not Common.IsDBNullOrNothingOrEmpty(View.GetRowCellValue(e.RowHandle, "NQF")) AndAlso View.GetRowCellValue(e.RowHandle, "NQF") = "N/A" Then
                e.DisplayText = ""
            End If
        End If

    End Sub

    ''' <summary>
    ''' Chooses the editor used while a Practice Average cell is being edited.
    ''' RepositoryItemButtonEditGoal is one shared instance, so every branch that uses it must reset
    ''' ReadOnly, font, colour and the visibility of button 0. Otherwise settings from a provider
    ''' row would carry over to the next percentage row. Provider rows get a read-only, underlined
    ''' value with the Provider Data button. Yes/no rows get the Yes/No lookup. Other rows get a
    ''' plain editable box without that button.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEditForEditing(ByVal sender As Object, ByVal e As CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEditForEditing
        Dim View As GridView = CType(sender, GridView)
        If e.Column.FieldName = "PracticeAverage" Then
            Dim measureName As String
            Dim yesNoMeasure As Boolean
            Dim ProviderMeasure As Boolean

            measureName = GridView1.GetRowCellValue(e.RowHandle, "Measure")
            yesNoMeasure = ContinuousImprovementCommon.IsYesNoMeasure(GridView1, e.RowHandle)
            ProviderMeasure = ContinuousImprovementCommon.IsProviderMeasure(GridView1, e.RowHandle)

            If ProviderMeasure Then
                e.RepositoryItem = RepositoryItemButtonEditGoal
                e.RepositoryItem.ReadOnly = True
                e.RepositoryItem.Appearance.Font = New Font(e.RepositoryItem.Appearance.Font.FontFamily, e.RepositoryItem.Appearance.Font.Size, FontStyle.Underline, GraphicsUnit.Point)
                e.RepositoryItem.Appearance.ForeColor = Common.HighlightTextForeColor
                DirectCast(e.RepositoryItem, RepositoryItemButtonEdit).Buttons(0).Visible = True
            ElseIf yesNoMeasure Then
                e.RepositoryItem = RepositoryItemLookUpEditYesNo
            Else
                e.RepositoryItem = RepositoryItemButtonEditGoal
                e.RepositoryItem.ReadOnly = False
                e.RepositoryItem.Appearance.Font = New Font(e.RepositoryItem.Appearance.Font.FontFamily, e.RepositoryItem.Appearance.Font.Size, FontStyle.Regular, GraphicsUnit.Point)
                e.RepositoryItem.Appearance.ForeColor = Color.Black
                DirectCast(e.RepositoryItem, RepositoryItemButtonEdit).Buttons(0).Visible = False
            End If


        End If

    End Sub

    ''' <summary>
    ''' Fills the unbound Performance Trend column. The grid asks for the value per row, and each
    ''' request is a database call using the row's MeasureTemplateID, the current tracking period
    ''' and the selected fiscal year.
    ''' </summary>
    Private Sub GridView1_CustomUnboundColumnData(ByVal sender As Object, ByVal e As CustomColumnDataEventArgs) Handles GridView1.CustomUnboundColumnData
        If e.IsGetData And e.Column.FieldName = "SparklineData" Then
            Dim templateID As Integer = GridView1.GetListSourceRowCellValue(e.ListSourceRowIndex, "MeasureTemplateID")
            e.Value = ToolInstance.DB.GetCISparklineData(templateID, _trackingPeriod, _selectedFiscalYear, 1)
        End If
    End Sub


    ''' <summary>
    ''' Draws a border by filling the whole cell with the border brush and then filling a smaller
    ''' rectangle with the field background. This leaves a ring as wide as borderThickness. With a
    ''' 100x20 cell and thickness 1, the inner fill is 98x18, starting one pixel in.
    ''' </summary>
    Private Sub DrawCellBorders(g As Graphics, borderbrush As Brush, cellbounds As Rectangle, borderThickness As Integer)
        Dim innercellbounds As Rectangle = Rectangle.Inflate(cellbounds, -borderThickness, -borderThickness)
        g.FillRectangle(borderbrush, cellbounds)
        Using backBrush As Brush = New SolidBrush(Common.FieldBackgroundColor)
            g.FillRectangle(backBrush, innercellbounds)
        End Using
    End Sub

    Private Sub lblEHRChampion_Click(sender As System.Object, e As System.EventArgs) Handles lblHelpLink.Click
        ToolInstance.DisplayHelp("help_track_performance", pageHelpTitle)
    End Sub

    ''' <summary>
    ''' Button index 0 is Provider Data and index 1 is Chart, matching the order of the buttons
    ''' defined on this editor. Any exception raised in either path is shown in a message box.
    ''' </summary>
    Private Sub RepositoryItemButtonEdit1_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEditGoal.ButtonClick
        Try
            If e.Button.Index = 0 Then
                If Not Common.IsDBNullOrNothingOrEmpty(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "DataEntryType")) AndAlso GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "DataEntryType") = "R" Then

                    Dim performanceID As Integer = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "PerformanceID")
                    Dim measureTemplateID As Integer = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "MeasureTemplateID")
                    Dim measureName As String = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Measure")
                    Dim yesNoMeasure As Boolean = ContinuousImprovementCommon.IsYesNoMeasure(GridView1, GridView1.FocusedRowHandle)
                    ' Provider entry is only offered when the fiscal start year has active
                    ' providers. Otherwise the user is told why nothing opens.
                    If ToolInstance.DB.ActiveProvidersExists(_selectedFiscalYear.StartYear, 1) Then
                        Dim selectProviderForm As FormCIProviderDataEntry
                        Common.ShowLoadingMessage(True)
                        ' In Year mode the form gets quarter and month 0. In other modes it gets
                        ' the picker's year, quarter and month.
                        If _trackingPeriod = ContinuousImprovementCommon.TrackingPeriods.Year Then
                            selectProviderForm = New FormCIProviderDataEntry(ToolInstance.DB, performanceID, measureTemplateID, measureName, _trackingPeriod, _selectedFiscalYear.StartYear, yesNoMeasure, 0, 0)
                        Else
                            selectProviderForm = New FormCIProviderDataEntry(ToolInstance.DB, performanceID, measureTemplateID, measureName, _trackingPeriod, CiDatePicker1.Year, yesNoMeasure, CiDatePicker1.Quarter, CiDatePicker1.Month)
                        End If
                        Common.ShowLoadingMessage(False)
                        ' Only a Yes result copies the provider average into Practice Average. The
                        ' value is committed to the row here, and the database write happens at
                        ' the next SaveData, for example when the focused row changes.
                        If selectProviderForm.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                            GridView1.SetFocusedRowCellValue("PracticeAverage", selectProviderForm.ProviderAverage)
                            GridView1.PostEditor()
                            GridView1.UpdateCurrentRow()
                        End If
                        selectProviderForm.Dispose()
                    Else
                        Common.ShowMessage(Common.Tools.ContinuousImprovement, "No active providers are defined for the selected year to record performance data.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End If

                End If

            ElseIf e.Button.Index = 1 Then
                Common.ShowLoadingMessage(True)
                'Graph Practice Vs Provider Data
                SaveData()
                Dim cDat As New ChartData
                Dim sD As New ChartData.SeriesData
                Dim pcp As New CurrentPractice(ToolInstance.DB)


                ' set measure name based on blank or not blank pcp practice
                If Not pcp.Name = "" Then
                    cDat.Title = pcp.Name
                Else
                    cDat.Title = "Track Performance"
                End If

                ' set period type
                Select Case CInt(_trackingPeriod)
                    Case CInt(ContinuousImprovementCommon.TrackingPeriods.Month)
                        cDat.PeriodType = ChartData.PeriodTypes.Month
                    Case CInt(ContinuousImprovementCommon.TrackingPeriods.Quarter)
                        cDat.PeriodType = ChartData.PeriodTypes.Quarter
                    Case CInt(ContinuousImprovementCommon.TrackingPeriods.Year)
                        cDat.PeriodType = ChartData.PeriodTypes.Year
                End Select

                cDat.SubTitle = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Measure")
                cDat.ValueFormat = ChartData.ValueFormats.Percent


                'set the target goalline value
                Dim goal As Integer = 0
                ' The goal line is drawn only for a numeric goal, and negative goals become 0. For
                ' yes/no measures a goal of 1 becomes 100, so it sits on the same percent scale as
                ' the data.
                If Not Common.IsDBNullOrNothingOrEmpty(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Goal")) AndAlso IsNumeric(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Goal")) Then
                    goal = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Goal")
                    If goal < 0 Then goal = 0
                    If ContinuousImprovementCommon.IsYesNoMeasure(GridView1, GridView1.FocusedRowHandle) Then
                        If goal = 1 Then
                            goal = 100
                        End If
                    End If
                    cDat.GoalLineValue = goal
                End If


                ' Build Provider chart series
                If Not Common.IsDBNullOrNothingOrEmpty(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "DataEntryType")) AndAlso (GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "DataEntryType") = "R") Then    'has data entry type for measure
                    Dim pdt As DataTable = ToolInstance.DB.GetProvidersWhoHavePerformanceData(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "MeasureTemplateID"), _trackingPeriod, 1)
                    Dim provChart As ChartData.SeriesData

                    For Each prow As DataRow In pdt.Rows
                        provChart = New ChartData.SeriesData()
                        provChart.DataType = ChartData.DataTypes.Provider
                        provChart.Data = ToolInstance.DB.GetTrackPerformanceProviderChartData(prow("StaffID"), GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "MeasureTemplateID"), _trackingPeriod, 1)
                        If CBool(Not Common.IsDBNullOrNothingOrEmpty(prow("IsActive"))) AndAlso CBool(Not prow("IsActive")) Then
                            provChart.Name = prow("StaffName") & " (Inactive)"
                            provChart.LegendTitle = prow("StaffName") & " (Inactive)"
                        Else
                            provChart.Name = prow("StaffName")
                            provChart.LegendTitle = prow("StaffName")
                        End If
                        provChart.SeriesType = ChartData.SeriesTypes.Bar
                        cDat.ChartSeries.Add(provChart)
                    Next
                End If

                ' Build Practice chart series
                sD.SeriesType = ChartData.SeriesTypes.Bar
                sD.DataType = ChartData.DataTypes.Practice
                sD.Name = "Practice Avg."
                sD.LegendTitle = "Practice Avg."
                sD.Data = ToolInstance.DB.GetTrackPerformanceChartData(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "MeasureTemplateID"), _trackingPeriod, 1)
                cDat.ChartSeries.Add(sD)

                ' Leaves headroom above the goal line. A goal of 80 gives a y-axis top of 85, and
                ' a yes/no goal of 100 gives 105. With no positive goal the chart sets its own
                ' axis.
                If goal > 0 Then
                    cDat.ManualYAxisTopValue = goal + 5
                End If
                Dim dChart As New FormPopupChart(cDat, ToolInstance.DB, _selectedFiscalYear)
                Common.ShowLoadingMessage(False)
                dChart.ShowDialog()
                dChart.Dispose()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The inline Help link is shown only while the tool's help panel is hidden.
    ''' </summary>
    Private Sub ShowHideHelpLink(ByVal sender As Object, ByVal e As ToolControl.HelpPanelVisibilityChangedArgs) Handles MyBase.ToolInstanceHelpPanelVisibilityChanged
        If e.HelpPanelVisible = False Then
            lblHelpLink.Visible = True
        Else
            lblHelpLink.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Only warns when the newly chosen year has no measures selected for tracking. The change is
    ''' not cancelled, so EditValueChanged still runs and LoadGrid shows the empty-year caption.
    ''' </summary>
    Private Sub devLookUpEditYear_EditValueChanging(sender As System.Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles devLookUpEditYear.EditValueChanging
        If Not ToolInstance.DB.MeasuresSelectedForTrackPerformanceExist(e.NewValue, 1) Then
            Common.ShowMessage(Common.Tools.ContinuousImprovement, "No goals have been selected for tracking in the selected year." & vbCrLf & "Goals can be set on the Goal Setting - Data Entry page.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
    End Sub

    ''' <summary>
    ''' Moves the shared fiscal year to the chosen start year and reloads the grid. Setting
    ''' EditValue in code triggers this too.
    ''' </summary>
    Private Sub devLookUpEditYear_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devLookUpEditYear.EditValueChanged
        _selectedFiscalYear.SetFiscalYear(CInt(devLookUpEditYear.EditValue))
        LoadGrid()
    End Sub

    ''' <summary>
    ''' Only the picker's year is applied to the fiscal year here. LoadGrid reads the quarter and
    ''' month straight from the picker.
    ''' </summary>
    Private Sub DatePickerDateSelected(sender As Object, e As CIDatePicker.CIDatePickerEventArgs)
        _selectedFiscalYear.SetFiscalYear(CInt(CiDatePicker1.Year))
        LoadGrid()
    End Sub

    ''' <summary>
    ''' Reloads the grid for the current period. Pending edits are saved before _dataSet is
    ''' replaced, since they would be lost with the old DataSet otherwise. When no measures are
    ''' selected for the year, the grid is cleared and the view caption changes.
    ''' </summary>
    Private Sub LoadGrid()
        Common.ShowLoadingMessage(True)
        GridView1.PostEditor()
        If _dataSet.HasChanges Then

            SaveData()
        End If

        ' check if any strategies are selected
        Dim exists As Boolean = ToolInstance.DB.MeasuresSelectedForTrackPerformanceExist(_selectedFiscalYear.StartYear, 1)

        If exists Then
            Dim viewCaption As String = ""

            If _trackingPeriod = ContinuousImprovementCommon.TrackingPeriods.Year Then
                viewCaption = "Track Performance for " & _selectedFiscalYear.StartYear.ToString() & " (" & _selectedFiscalYear.StartDateAsAbbreviatedMonthYearString() & " to " & _selectedFiscalYear.EndDateAsAbbreviatedMonthYearString() & ")"
            ElseIf _trackingPeriod = ContinuousImprovementCommon.TrackingPeriods.Month Then
                ' Builds the first day of the picker's month and year and formats it with "MMMM"
                ' to get the month name; picker month 3 gives "March".
                viewCaption = "Track Performance for " & New Date(CInt(CiDatePicker1.Year), CInt(CiDatePicker1.Month), 1).ToString("MMMM") & " " & _selectedFiscalYear.StartYear.ToString()
            ElseIf _trackingPeriod = ContinuousImprovementCommon.TrackingPeriods.Quarter Then
                viewCaption = _selectedFiscalYear.StartYear.ToString & " Track Performance for Q" & CiDatePicker1.Quarter & " " & _selectedFiscalYear.StartYear.ToString
            End If

            devGrid.DefaultView.ViewCaption = viewCaption

            Dim sql As String = ""

            If _trackingPeriod = ContinuousImprovementCommon.TrackingPeriods.Year Then
                ' Year mode passes the lookup's value with quarter and month 0. Other modes pass
                ' the picker's year, quarter and month. The returned SQL becomes the adapter's
                ' SelectCommand.
                sql = ToolInstance.DB.InsertPerformanceDataAndGetSQL(_trackingPeriod, _selectedFiscalYear, devLookUpEditYear.EditValue, 0, 0, 1)
            Else
                sql = ToolInstance.DB.InsertPerformanceDataAndGetSQL(_trackingPeriod, _selectedFiscalYear, CiDatePicker1.Year, CiDatePicker1.Quarter, CiDatePicker1.Month, 1)
            End If

            _dataAdapter.SelectCommand = New OleDb.OleDbCommand(sql, ToolInstance.DB.DBData.Connection)
            Dim updateCommandText As New Text.StringBuilder
            ' OLE DB parameters are positional, so they must be added in the same order as the ?
            ' marks: PracticeAverage first, then PerformanceID.
            updateCommandText.Append("Update CI_Performance ")
            updateCommandText.Append(" set PracticeAverage = ? ")
            updateCommandText.Append(" where PerformanceID = ?")
            _dataAdapter.UpdateCommand = New OleDb.OleDbCommand(updateCommandText.ToString, ToolInstance.DB.DBData.Connection)
            _dataAdapter.UpdateCommand.Parameters.Add("@PracticeAverage", OleDb.OleDbType.Single, 8, "PracticeAverage")
            Dim workParam = _dataAdapter.UpdateCommand.Parameters.Add("@PerformanceID", OleDb.OleDbType.Integer)
            workParam.SourceColumn = "PerformanceID"
            ' Matching on the Original version means the WHERE clause uses the key as it was
            ' loaded from the database.
            workParam.SourceVersion = DataRowVersion.Original

            _dataSet = New DataSet()
            _dataAdapter.Fill(_dataSet)

            devGrid.DataSource = _dataSet.Tables(0)
            devGrid.RefreshDataSource()

            ' set measure type and measure subtype sorting
            GridView1.Columns("MeasureType").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
            GridView1.Columns("MeasureSubtype").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom

            ' Three sort columns: measure type, subtype and measure sort value. Passing 2 as the
            ' group count makes the first two into group levels, so rows are grouped by type then
            ' subtype and sorted within each group.
            Dim sortCols(2) As DevExpress.XtraGrid.Columns.GridColumnSortInfo
            sortCols(0) = New DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridView1.Columns("MeasureType"), DevExpress.Data.ColumnSortOrder.Ascending)
            sortCols(1) = New DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridView1.Columns("MeasureSubtype"), DevExpress.Data.ColumnSortOrder.Ascending)
            sortCols(2) = New DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridView1.Columns("MeasureSortValue"), DevExpress.Data.ColumnSortOrder.Ascending)

            GridView1.SortInfo.ClearAndAddRange(sortCols, 2)

            ' Moves focus to the first row. This raises FocusedRowChanged, which in turn calls
            ' SaveData on the freshly loaded data.
            Try
                devGrid.Focus()
                GridView1.FocusedRowHandle = 0
            Catch eGridFocus As Exception
                MsgBox(eGridFocus.Message)
            End Try

        Else
            devGrid.DefaultView.ViewCaption = "No goals have been selected for tracking in the selected year." & vbCrLf & "Goals can be set on the Goal Setting - Data Entry page."
            _dataSet = New DataSet()
            devGrid.DataSource = Nothing
        End If

        Common.ShowLoadingMessage(False)

    End Sub


    ''' <summary>
    ''' A null or empty value on a provider row displays as "0%" rather than blank, which matches
    ''' the column's display-text rule.
    ''' </summary>
    Private Sub RepositoryItemHyperLinkEditGoal_CustomDisplayText(sender As System.Object, e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs) Handles RepositoryItemHyperLinkEditGoal.CustomDisplayText
        If Not Common.IsDBNullOrNothingOrEmpty(e.Value) Then
            e.DisplayText = e.Value & "%"
        Else
            e.DisplayText = "0%"
        End If
    End Sub

    ''' <summary>
    ''' Only a Yes result re-reads the stored tracking period and rebuilds the date controls.
    ''' Rebuilding can switch between the year lookup and the picker and reloads the grid.
    ''' </summary>
    Private Sub devHyperLinkTrackingPeriod_OpenLink(sender As System.Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkTrackingPeriod.OpenLink
        Dim tp As New FormCITrackingPeriod(ToolInstance.DB)

        If tp.ShowDialog() = Windows.Forms.DialogResult.Yes Then
            _trackingPeriod = ContinuousImprovementCommon.GetTrackingPeriod(ToolInstance.DB)
            ConfigureDateUI()
        End If
        tp.Dispose()

    End Sub

End Class
