Imports System.Data.OleDb
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraPrinting
Imports System.ComponentModel


''' <summary>
''' Holds the revenue and expense entry step: the year lookup drives everything, its changing
''' handler makes sure rows exist for the chosen year, its changed handler refills the shared data
''' set and rebinds the grid, and SaveData writes edited amounts back through the shared adapter,
''' whose UpdateCommand changes only Amount, matched on IncomeStatementID.
''' </summary>
Public Class ContinuousImprovementStepIncomeStatementEntry
    Inherits ToolStepControl

    ''' <summary>
    ''' The base constructor gets the tool instance first, because Load later reads ToolInstance for
    ''' the database and the help settings.
    ''' </summary>
    Public Sub New(toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' One adapter serves every year; its Select and Update commands are replaced each time the
    ''' year changes, and SaveData pushes _dataSet through whichever commands were set last.
    ''' </summary>
    Private _dataAdapter As New OleDbDataAdapter
    ''' <summary>
    ''' Replaced by a new DataSet on each year change, after pending edits are saved; the grid binds
    ''' to its first table.
    ''' </summary>
    Private _dataSet As New DataSet

    ''' <summary>
    ''' Shared by Load's SetHelpTopic and the help link click, so both show the same heading.
    ''' </summary>
    Dim pageHelpTitle As String = "Revenue and Expenses Entry"

    ''' <summary>
    ''' Built in Load from today's date, then moved by SetFiscalYear whenever the lookup changes;
    ''' the grid caption and the chart popup read it.
    ''' </summary>
    Private _fiscalYear As FiscalYear

#Region "Component Events"

    ''' <summary>
    ''' Component initial setup
    ''' This sub executes only once on page load in the designer
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub IncomeStatement_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.StepTitle = "Revenue and Expenses Entry"

        Me.ToolInstance.HelpPanelAvailable = True
        Me.ToolInstance.SetHelpTopic("help_income_statement", pageHelpTitle)

        'Dont run design time code when in design mode
        If Common.IsDesignMode = False Then

            'Get current year - this value will be used in several random methods as a default value
            _fiscalYear = New FiscalYear(DateAndTime.Today.Date, Me.ToolInstance.DB)

            'Load any controls that draw from the database but dont change based on changes on the form
            LoadInstructions()
            ' Needs _fiscalYear already built, since it is passed to GetYearValues.
            LoadDropDowns()

            ' Setting the value raises EditValueChanging and then EditValueChanged, which create
            ' or load that year's rows; this is the only place the grid is first filled, because
            ' LoadData is empty.
            devLookUpEditYear.EditValue = _fiscalYear.StartYear

        End If

        'Auto load the common components like page title
        AutoConfigureTaggedControls(False, False, False, False, False)

    End Sub

    ''' <summary>
    ''' The designer binds the lookup with ValueMember "Value" and DisplayMember "Display", so the
    ''' list returned here must expose both fields.
    ''' </summary>
    Public Sub LoadDropDowns()
        devLookUpEditYear.Properties.DataSource = Me.ToolInstance.DB.GetYearValues(_fiscalYear)
    End Sub


    ''' <summary>
    ''' The instruction label text comes from a lookup key rather than from the designer text.
    ''' </summary>
    Public Sub LoadInstructions()
        'Instructions:
        lblInstruction.Text = Me.ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_income_statement_entry_instruction")
    End Sub

    ''' <summary>
    ''' Left empty; loading happens in the year lookup's EditValueChanged handler.
    ''' </summary>
    Public Overrides Sub LoadData()

    End Sub

    ''' <summary>
    ''' Called from row focus changes, year changes and the chart button, so it must tolerate being
    ''' called when nothing changed; the adapter then has no modified rows to write.
    ''' </summary>
    Public Overrides Sub SaveData()

        Try
            Dim view As BaseView = devGrid.FocusedView

            ' With And, both PostEditor and UpdateCurrentRow always run, and the write happens
            ' only if both return True.
            If view.PostEditor And view.UpdateCurrentRow Then
                ' Only an UpdateCommand is defined, and the grid forbids adding and deleting rows,
                ' so edited rows are the only changes there are to write.
                _dataAdapter.Update(_dataSet)
            End If

        Catch ex As Exception
            ' Errors are shown and swallowed, so callers such as the focus handler carry on as if
            ' the save had finished.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' No checks are made on entered amounts; every value the editor accepts is treated as valid.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean


        Return True

    End Function

    ''' <summary>
    ''' Printing goes through the shared grid print helper under the heading "Income Statement".
    ''' </summary>
    Public Sub Print()
        Common.PrintGrid(devGrid, Me.ToolInstance.DB, "Income Statement", False)
    End Sub

    ''' <summary>
    ''' The export file name is fixed here.
    ''' </summary>
    Public Sub Export()
        Common.ExportGridToExcelFile(devGrid, "IncomeStatement.xls")
    End Sub

    ''' <summary>
    ''' Empty; charts are opened from the Amount cell's second button instead.
    ''' </summary>
    Public Sub Chart()

    End Sub

#End Region


#Region "DevGrid Code"

    ''' <summary>
    ''' The grid sorts Flow and Type ascending on the raw stored values, so a three-character prefix
    ''' sets the group order while the text shown starts at the fourth character.
    ''' </summary>
    Private Sub GridView1_CustomColumnDisplayText(sender As Object, e As CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        ' Columns are matched by their designer Name, not by FieldName.
        If e.Column.Name = "gridColumnFlow" Then
            'The stored value adds a number at the beginning to force ordering   
            e.DisplayText = e.DisplayText.Substring(3)

        ElseIf e.Column.Name = "gridColumnType" Then
            e.DisplayText = e.DisplayText.Substring(3)
        End If

    End Sub

    ''' <summary>
    ''' Row movement event to determine which row to highlight after someone clicks on a row or finishes editing a row
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gridView1_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged

        'first make sure there are no editing record in the grid.  If there is, post it to the table and save changes
        SaveData()

        ' -1 means no target chosen yet; the final block maps any negative result to row 0.
        Dim NewFocusedRow As Integer = -1

        'focus seems to get lost when sorting... lets see what happens here
        If e.FocusedRowHandle = GridControl.NewItemRowHandle OrElse e.FocusedRowHandle = GridControl.AutoFilterRowHandle Then Exit Sub
        ' Negative handles are group rows, which hold no editable Amount, so focus is pushed back
        ' onto a data row.
        Dim View As GridView = CType(sender, GridView)

        If e.FocusedRowHandle < 0 Then
            ' No earlier focus, as on the first bind, so the first data row is taken.
            If e.PrevFocusedRowHandle = GridControl.InvalidRowHandle Then
                NewFocusedRow = 0
            Else
                ' A mouse click on a group row returns focus to the row that had it.
                If Control.MouseButtons = MouseButtons.Left OrElse Control.MouseButtons = MouseButtons.Right Then
                    'Click is a grid view group row
                    NewFocusedRow = e.PrevFocusedRowHandle
                Else
                    'Assume you are on the grid view and you are sorting by keyboard (up doesnt seem to be available in this section - but the code is here just incase
                    Dim PrevRow As Integer = View.GetVisibleIndex(e.PrevFocusedRowHandle)
                    ' Visible indices give the direction of travel; the row handle then steps one
                    ' past the previous row, e.g. previous handle 4 moving down gives 5.
                    Dim NewRow As Integer = View.GetVisibleIndex(e.FocusedRowHandle)
                    If PrevRow > NewRow Then
                        'Moving up
                        NewFocusedRow = e.PrevFocusedRowHandle - 1
                    Else
                        'moving down
                        NewFocusedRow = e.PrevFocusedRowHandle + 1
                    End If

                    ' Clamps the target to 0 through DataRowCount - 1, e.g. with 12 data rows a
                    ' computed 12 becomes 11.
                    If NewFocusedRow < 0 Then NewFocusedRow = 0
                    If NewFocusedRow >= View.DataRowCount Then NewFocusedRow = View.DataRowCount - 1

                End If
            End If
            ' Setting FocusedRowHandle raises this event again with a data row handle, which skips
            ' this block, so the handler does not loop; that second pass also calls SaveData.
            If NewFocusedRow < 0 Then
                View.FocusedRowHandle = 0
            Else
                View.FocusedRowHandle = NewFocusedRow
            End If

        End If

    End Sub


    ''' <summary>
    ''' Grid footer group row style render
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GridView1_CustomDrawgroup(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles GridView1.CustomDrawRowFooterCell
        ' Draws the group footer cells itself, so every footer cell gets the application back
        ' colour instead of the grid skin.
        Dim displayStr As String
        Dim footerBrush As Brush = e.Cache.GetSolidBrush(Common.ApplicationBackColor)
        Dim rect As Rectangle = e.Bounds
        ' The fill is inset one pixel, leaving the cell edge as a dividing line.
        rect.Inflate(-1, -1)
        e.Graphics.FillRectangle(footerBrush, rect)
        ' A further two pixels of horizontal padding keep the text off the edges.
        rect.Inflate(-2, 0)
        displayStr = e.Info.DisplayText
        ' GroupCount is 2, so level 0 is the Flow group and gets the overall total label, while
        ' the nested Type groups get "Subtotal: ".
        If e.Info.Column.FieldName = "Account" Then
            If GridView1.GetRowLevel(e.RowHandle) = 0 Then
                displayStr = "Revenue/Expense Total: "
            Else
                displayStr = "Subtotal: "
            End If
        End If
        e.Appearance.DrawString(e.Cache, displayStr, rect)
        ' Stops the grid from painting its own footer over this one.
        e.Handled = True
    End Sub

    'OnCustomDrawCell is raised before the GridView processes custom drawing. You can handle this event to paint a cell's background. 
    'First, draw any data, backgrounds etc. to Graphics context. Next, handle the CustomDrawCell event and processing the Graphics 
    'with your custom drawing code. Set the DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs.Handled property to true so that GridView will stop drawing this cell.
    Private Sub GridView1_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell

        ' Paints a framed background under Amount cells only; Handled stays False, so the grid
        ' still draws the value on top.
        If e.Column.FieldName = "Amount" Then
            Dim amountBounds = DirectCast(e.Cell, GridCellInfo).Bounds
            Dim borderBrush = e.Cache.GetSolidBrush(Common.FieldBorderColor)
            DrawCellBorders(e.Graphics, borderBrush, amountBounds, 1)
        End If

    End Sub


    ''' <summary>
    ''' Fills the whole cell with the border brush, then refills an inner rectangle with the field
    ''' colour, leaving a frame, e.g. a 100x20 cell with thickness 1 gets a 98x18 fill offset by
    ''' 1,1.
    ''' </summary>
    Private Sub DrawCellBorders(g As Graphics, borderbrush As Brush, cellbounds As Rectangle, borderThickness As Integer)
        'Deflate the dimensions by the border widths
        Dim fillAreaBounds As Rectangle = Rectangle.Inflate(cellbounds, 0 - borderThickness, 0 - borderThickness)
        'Fill the outer portion (border) with the specified brush (if any)
        g.FillRectangle(borderbrush, cellbounds)
        'Fill the inner portion with the background color
        Using background As Brush = New SolidBrush(Common.FieldBackgroundColor)
            g.FillRectangle(background, fillAreaBounds)
        End Using
    End Sub

#End Region

#Region "Custom Events"

    ''' <summary>
    ''' Opens the same help topic and title that Load registered.
    ''' </summary>
    Private Sub lblEHRChampion_Click(sender As Object, e As EventArgs) Handles lblHelpLink.Click
        Me.ToolInstance.DisplayHelp("help_income_statement", pageHelpTitle)
    End Sub


    ''' <summary>
    ''' Button 0 is the Help glyph in the designer; any other index is the Chart glyph.
    ''' </summary>
    Private Sub RepositoryItemButtonEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEditAmount.ButtonClick

        Try

            If e.Button.Index = 0 Then
                'Help balloon show

                Dim ttsep As New DevExpress.Utils.ToolTipControllerShowEventArgs

                ' The template ID keys both the help text and the chart data; the Account text
                ' becomes the tip title.
                Dim incomeTemplateID As Integer = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "IncomeStatementTemplateID")
                Dim title As String = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Account")
                Dim body As String = Me.ToolInstance.DB.GetIncomeStatementHelp(incomeTemplateID)
                Dim article As String = "(MGMA 2013)"

                ' With no stored help, a fallback message is shown and the source label is
                ' dropped.
                If body = "" Then
                    body = "No help found for this topic."
                    article = ""
                End If

                Common.ConfigureSuperToolTip(ToolTipController1, ttsep, title, body, article, Nothing)

                ToolTipController1.ShowHint(ttsep)


                'Chart Data Modal launch
            Else

                ' Saves first, so the chart, which reads from the database, includes the amount
                ' being edited.
                SaveData()

                ' Source selector passed to the chart query; the value 1 is labelled Practice.
                Dim whereToGetTheData As Integer = 1 'Practice

                Dim popupChartData As New ChartData
                Dim seriesData As New ChartData.SeriesData

                Dim Practice As New CurrentPractice(Me.ToolInstance.DB)
                ' An empty practice name falls back to a generic title.
                If Practice.Name <> "" Then
                    popupChartData.Title = Practice.Name
                Else
                    popupChartData.Title = "Revenue and Expenses"
                End If

                popupChartData.PeriodType = ChartData.PeriodTypes.Year
                popupChartData.SubTitle = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Account")
                popupChartData.ValueFormat = ChartData.ValueFormats.Dollar

                seriesData.SeriesType = ChartData.SeriesTypes.Bar
                seriesData.DataType = ChartData.DataTypes.Practice
                seriesData.Data = Me.ToolInstance.DB.GetIncomeStatementAccountChartData(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "IncomeStatementTemplateID"), whereToGetTheData)


                popupChartData.ChartSeries.Add(seriesData)

                ' Shown modally and given the current fiscal year, so the step waits until the
                ' chart closes.
                Dim objChart As New FormPopupChart(popupChartData, Me.ToolInstance.DB, _fiscalYear)

                objChart.ShowDialog()
                objChart.Dispose()

            End If

        Catch ex As Exception
            ' Any failure in building the tip or the chart is shown and swallowed.
            MessageBox.Show(ex.Message)
        End Try

    End Sub


#End Region

#Region "Help Panel"

    ''' <summary>
    ''' Handles what happens to the button on the step control when the table of contents is hidden or displayed
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>Show the help link if the table of contents is hidden, else hide it</remarks>
    Private Sub ShowHideHelpLink(sender As Object, e As ToolControl.HelpPanelVisibilityChangedArgs) Handles MyBase.ToolInstanceHelpPanelVisibilityChanged
        ' The link is shown only while the help panel is hidden, so help is always reachable from
        ' one place.
        If e.HelpPanelVisible = False Then
            Me.lblHelpLink.Visible = True
        Else
            Me.lblHelpLink.Visible = False
        End If
    End Sub


#End Region

#Region "To be sorted"

    ''' <summary>
    ''' Runs before the new year is committed: it saves pending edits, then makes sure rows exist
    ''' for the new year, cancelling the change if the user backs out.
    ''' </summary>
    Private Sub devLookUpEditYear_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles devLookUpEditYear.EditValueChanging

        'Dont let them change the year until any existing changes are saved
        Common.ShowLoadingMessage(True)

        'Post any changes first
        GridView1.PostEditor()

        ' Saves against the old year's adapter and data set before EditValueChanged replaces them.
        If _dataSet.HasChanges Then
            SaveData()
            ' Unsaved edits remain, so the year is kept and the data set is not replaced.
            If _dataSet.HasChanges Then
                e.Cancel = True
                Common.ShowLoadingMessage(False)
                Exit Sub
            End If
        End If

        If e.NewValue IsNot Nothing Then

            ' CInt on the selected value, which is assumed to be a year number.
            Dim YearToAdd As Integer = CInt(e.NewValue)

            ' The year already has rows, so nothing is created.
            If Me.ToolInstance.DB.IncomeStatementDataExists(YearToAdd, 1) = True Then
            Else

                'Check to see if there is any data for any year.  If no data for any year, then add year data as normal.  There should only be one fiscal year added

                If Not Me.ToolInstance.DB.IncomeStatementDataExists(0, 1) Then
                    'nope, no data - new data.  Just add it as normal
                    Me.ToolInstance.DB.AddIncomeStatement(YearToAdd, Nothing, 1)
                Else
                    ' now you want to see if you should give them the option to copy or add new if data doesnt exist

                    Dim copyForm As New FormCopyData(FormCopyData.DataType.IncomeStatement, YearToAdd, Me.ToolInstance.DB)
                    ' Asks whether to start the new year blank or copy another year.
                    Dim dg As DialogResult = copyForm.ShowDialog()
                    ' Any result other than Yes cancels, so the lookup keeps the previous year,
                    ' EditValueChanged does not run and no rows are created.
                    If dg = Windows.Forms.DialogResult.Yes Then
                        ' A RadioCopy value of 0 means a blank year, passed as Nothing for the
                        ' source year; otherwise the source year is read from the dialog's lookup.
                        If copyForm.RadioCopy.EditValue = 0 Then
                            ' there is no data
                            Me.ToolInstance.DB.AddIncomeStatement(YearToAdd, Nothing, 1)
                        Else
                            Dim val As Integer = CInt(copyForm.devLookUpEditCopyYear.EditValue)
                            Me.ToolInstance.DB.AddIncomeStatement(YearToAdd, val, 1)
                        End If
                    Else
                        'if type is cancel or No - just carry on
                        e.Cancel = True
                    End If
                    copyForm.Dispose()
                End If

            End If

        End If

        ' Reached on a cancel as well, so the loading message is closed once the dialog is
        ' dismissed.
        Common.ShowLoadingMessage(False)

    End Sub

    ''' <summary>
    ''' Rebuilds the grid for the year that EditValueChanging has just confirmed.
    ''' </summary>
    Private Sub devLookUpEditYear_EditValueChanged(sender As Object, e As EventArgs) Handles devLookUpEditYear.EditValueChanged
        Common.ShowLoadingMessage(True)

        ' Get new year click from top drop down

        If Not devLookUpEditYear.EditValue Is Nothing Then

            ' Saves pending edits before the data set holding them is replaced.
            If _dataSet.HasChanges Then
                SaveData()
            End If

            Dim fy As Integer = CInt(devLookUpEditYear.EditValue)
            ' Moves the shared fiscal year, which the caption below and later chart popups read.
            _fiscalYear.SetFiscalYear(fy)

            '        Get page header caption
            Dim gridTitle As String = _fiscalYear.StartYear.ToString & " Income Statement (" & _fiscalYear.StartDateAsMonthYearString & " to " & _fiscalYear.EndDateAsMonthYearString & ")"
            devGrid.DefaultView.ViewCaption = gridTitle

            ' A fresh data set, so rows from the previous year are not mixed in.
            _dataSet = New DataSet()

            Dim sSQL As String = Me.ToolInstance.DB.GetIncomeStatementDataSQL(devLookUpEditYear.EditValue, 1)

            ' Both commands use the shared database connection.
            _dataAdapter.SelectCommand = New OleDbCommand(sSQL, Me.ToolInstance.DB.DBData.Connection)

            Dim sqlString As String = "Update CI_IncomeStatement set Amount = ? where IncomeStatementID = ?"

            '        Set update command object values
            _dataAdapter.UpdateCommand = New OleDbCommand(sqlString, Me.ToolInstance.DB.DBData.Connection)

            ' OLE DB parameters are positional, so Amount must be added before the ID to match the
            ' two ? marks in the SQL.
            _dataAdapter.UpdateCommand.Parameters.Add("@Amount", OleDbType.Double, 8, "Amount")
            ' The ID is taken from the original row version, so the WHERE clause matches the row
            ' as it was loaded.
            Dim param3 As OleDbParameter = _dataAdapter.UpdateCommand.Parameters.Add("@IncomeStatementID", OleDbType.Integer)
            param3.SourceColumn = "IncomeStatementID"
            param3.SourceVersion = DataRowVersion.Original

            '        Fill the table with data
            _dataAdapter.Fill(_dataSet)

            '        Bind the data source to the dev grid  (grid view column bindinds are the column names in the table)
            devGrid.DataSource = _dataSet.Tables(0)

            '        Refresh the grid view
            devGrid.RefreshDataSource()

            '        Select the first row
            Try
                ' Setting handle 0 raises FocusedRowChanged, which also calls SaveData; a failure
                ' here is shown but does not stop the caption update below.
                devGrid.Focus()
                GridView1.FocusedRowHandle = 0
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            '        Set National average column value
            Dim nationalAverageYear As Integer = Me.ToolInstance.DB.IncomeStatementNationalAverageYearOrMostRecentYear(devLookUpEditYear.EditValue)
            Dim nationalAverageFTE As Single = Me.ToolInstance.DB.GetProviderFTECount(devLookUpEditYear.EditValue)
            ' The caption has two lines, e.g. an FTE count of 2.5 gives "Based on 2.5 FTE(s)" on
            ' the second line; the header wraps to fit it.
            SetNationalAverageColumnCaption(nationalAverageYear.ToString & " National Average" & vbCrLf & "Based on " & nationalAverageFTE.ToString & " FTE(s)")

        End If

        Common.ShowLoadingMessage(False)
    End Sub

    ''' <summary>
    ''' Kept as a separate method so the caption is set in one place only.
    ''' </summary>
    Private Sub SetNationalAverageColumnCaption(caption As String)
        gridColumnNationalAverage.Caption = caption
    End Sub

#End Region

End Class
