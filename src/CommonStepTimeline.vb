Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet

''' <summary>
''' Hosts the timeline grid. The class-level adapter and dataset are the single path between the
''' database and the grid, the printout and the Gantt chart.
''' </summary>
Public Class CommonStepTimeline
    Inherits ToolStepControl
    ''' <summary>
    ''' Reused for the life of the control. LoadData replaces its select and update commands on
    ''' every reload, and SaveData pushes edits back through the same instance.
    ''' </summary>
    Private _dataAdapter As New OleDb.OleDbDataAdapter()
    ''' <summary>
    ''' Replaced with a new DataSet on each LoadData. The grid and the chart both read its first
    ''' table, so they always see the most recently filled data.
    ''' </summary>
    Private _dataSet As New DataSet()
    Private _saveFailed As Boolean = False

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Instructions and data are loaded before the grid is moved and resized, and the tagged
    ''' controls are configured last.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        'initialize page
        Me.StepTitle = "Implementation Timeline" 'setting step title to automatically disply text in left vertical page title area
        Me.HidePageTitleInToolBanner = True 'hide top horiztonal page title to avoid redundancy with left vertical area
        ToolInstance.HelpPanelAvailable = True
        ToolInstance.SetHelpTopic("help_timeline", "Implementation Timeline")
        LoadInstructions()
        LoadData()
        devGrid.Top = 130
        devGrid.Height = 375

        Me.AutoConfigureTaggedControls(False, True, False, False, False)

    End Sub
    Public Sub LoadInstructions()
        'instruction
        Me.lblInstruction.Text = ToolInstance.DB.GetLookupValue(Common.Tools.SharedNotToolSpecific, "timeline_instruction")
    End Sub

    ''' <summary>
    ''' Any pending edits are saved first, because the dataset is discarded and refilled below.
    ''' Skipping that save would silently drop unsaved date changes. If that save fails, nothing is
    ''' reloaded, so the unsaved dates stay.
    ''' </summary>
    Public Overrides Sub LoadData()

        'display form saving/loading message
        Common.ShowLoadingMessage(True)

        ' Data Adapter
        If _dataSet.HasChanges Then
            Me.SaveData()
            If _saveFailed Then
                Common.ShowLoadingMessage(False)
                Exit Sub
            End If
        End If
        Me.devGrid.DefaultView.ViewCaption = "Implementation Plan"

        'clean out the dataset
        _dataSet = New DataSet()

        'get sql to refresh grid data
        Dim strSQL As String = ToolInstance.DB.GetEHRImplementationTimelineSQL()

        'bind grid
        _dataAdapter.SelectCommand = New OleDb.OleDbCommand(strSQL, ToolInstance.DB.DBData.Connection)
        ' OLE DB matches "?" placeholders by position, not by name. The four date parameters and
        ' then TimelineID must therefore be added in exactly this order.
        _dataAdapter.UpdateCommand = New OleDb.OleDbCommand("Update EHRImplementationTimeline set PlannedStartDate = ?, PlannedEndDate = ?, ActualStartDate = ?, ActualEndDate = ?  where TimelineID = ?", ToolInstance.DB.DBData.Connection)
        _dataAdapter.UpdateCommand.Parameters.Add("@PlannedStartDate", OleDb.OleDbType.DBDate, 16, "PlannedStartDate")
        _dataAdapter.UpdateCommand.Parameters.Add("@PlannedEndDate", OleDb.OleDbType.DBDate, 16, "PlannedEndDate")
        _dataAdapter.UpdateCommand.Parameters.Add("@ActualStartDate", OleDb.OleDbType.DBDate, 16, "ActualStartDate")
        _dataAdapter.UpdateCommand.Parameters.Add("@ActualEndDate", OleDb.OleDbType.DBDate, 16, "ActualEndDate")
        ' Reads the row's original TimelineID, so the WHERE clause matches the row as it was
        ' loaded.
        Dim p As OleDb.OleDbParameter = _dataAdapter.UpdateCommand.Parameters.Add("@TimelineID", OleDb.OleDbType.Integer)
        p.SourceColumn = "TimelineID"
        p.SourceVersion = DataRowVersion.Original


        ' Fill creates Tables(0) from the select query. The grid binds to it and groups it on the
        ' Group column.
        _dataAdapter.Fill(_dataSet)
        devGrid.DataSource = _dataSet.Tables(0)
        devGrid.RefreshDataSource()
        
        Try
            devGrid.Focus()
            ' Moving focus raises FocusedRowChanged, which calls SaveData and redirects focus off
            ' any group row.
            Me.GridView1.FocusedRowHandle = 0

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        'close loading message
        Common.ShowLoadingMessage(False)

    End Sub

    ''' <summary>
    ''' Only an update command is configured. The grid forbids adding and deleting rows, so modified
    ''' rows are the ones written back. _saveFailed is left True if the editor or row cannot be
    ''' posted or the update fails.
    ''' </summary>
    Public Overrides Sub SaveData()
        _saveFailed = True
        Try
            Dim currentView As BaseView = devGrid.FocusedView
            ' VB's And evaluates both calls, so the editor value is posted and the row committed
            ' before the result is tested. If either call returns False, nothing is written.
            If Not (currentView.PostEditor() And currentView.UpdateCurrentRow()) Then Exit Sub
            _dataAdapter.Update(_dataSet)
            _saveFailed = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function


    ''' <summary>
    ''' Saves first so the printed grid reflects the committed dates; nothing is printed if the
    ''' save fails.
    ''' </summary>
    Public Sub Print()
        'commit changes
        SaveData()
        If _saveFailed Then Exit Sub

        Common.PrintGrid(Me.devGrid, "Implementation Timeline", ToolInstance.DB, Me.ParentForm)
    End Sub

    ''' <summary>
    ''' Saves first, then hands the same DataTable to the chart dialog. The chart therefore shows
    ''' the dates as they were just saved. If the save fails, no chart is shown.
    ''' </summary>
    Public Sub chart()
        SaveData()
        If _saveFailed Then Exit Sub
        Dim gantchart As New FormGantChart1(_dataSet.Tables(0), ToolInstance.DB)
        gantchart.ShowDialog()
        gantchart.Dispose()

    End Sub

    ''' <summary>
    ''' The inline Help link is visible only while the help panel is hidden, so only one help entry
    ''' point shows at a time.
    ''' </summary>
    Private Sub ShowHideHelpLink(ByVal sender As Object, ByVal e As ToolControl.HelpPanelVisibilityChangedArgs) Handles Me.ToolInstanceHelpPanelVisibilityChanged
        'read global variable which indicates whether tool claims help is avaialble
        'and display/hide "Help" link as appropriate
        If e.HelpPanelVisible = False Then
            Me.lblHelpLink.Visible = True
        Else
            Me.lblHelpLink.Visible = False
        End If
    End Sub

    Private Sub lblHelpLink_Click_1(sender As Object, e As EventArgs) Handles lblHelpLink.Click
        ToolInstance.DisplayHelp("help_timeline", "Implementation Timeline")
    End Sub

    ''' <summary>
    ''' Replaces default footer painting. The cell is inset 1 px and filled with the application
    ''' back color, then the text area is narrowed 2 px per side. Only the duration columns on
    ''' top-level rows get text, for example a DisplayText of 12 becomes "12 days"; other cells get
    ''' no text assigned.
    ''' </summary>
    Private Sub GridView1_CustomDrawgroup(sender As Object, e As FooterCellCustomDrawEventArgs) Handles GridView1.CustomDrawRowFooterCell
        Const minusValue = -1
        Dim brush As Brush
        brush = e.Cache.GetSolidBrush(Common.ApplicationBackColor)
        Dim text As String
        Dim r As Rectangle = e.Bounds
        r.Inflate(minusValue, minusValue)
        e.Graphics.FillRectangle(brush, r)
        r.Inflate(-2, 0)
        If e.Info.Column.FieldName = "PlannedDuration" OrElse e.Info.Column.FieldName = "ActualDuration" Then
            If GridView1.GetRowLevel(e.RowHandle) = 0 Then text = e.Info.DisplayText & " days"
        End If

        e.Appearance.DrawString(e.Cache, text, r)
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Every focus change saves first. If focus lands on a negative handle, which is a group row,
    ''' it is moved back onto a data row. The two named handle constants are ignored.
    ''' </summary>
    Private Sub gridView1_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        SaveData()
        Dim targetRowHandle As Integer = -1
        Const unassignedRowHandleValue = -2147483647
        Const newItemRowHandleValue = -999997
        If e.FocusedRowHandle = unassignedRowHandleValue OrElse e.FocusedRowHandle = newItemRowHandleValue Then Exit Sub
        Dim view As GridView = CType(sender, GridView)
        If e.FocusedRowHandle < 0 Then
            ' A previous handle of Int32.MinValue means nothing was focused before, so focus goes
            ' to the first data row.
            If e.PrevFocusedRowHandle = Int32.MinValue Then
                targetRowHandle = 0
            Else
                ' With a mouse click, focus returns to the previously focused row.
                If Control.MouseButtons = Windows.Forms.MouseButtons.Left OrElse Control.MouseButtons = Windows.Forms.MouseButtons.Right Then
                    targetRowHandle = e.PrevFocusedRowHandle
                Else
                    ' With the keyboard, focus steps one handle past the previous row in the
                    ' direction of travel. For example, moving down from handle 3 onto a group row
                    ' gives 4, and the result is clamped to 0 through DataRowCount - 1.
                    Dim targetVisibleIndex As Integer = view.GetVisibleIndex(e.PrevFocusedRowHandle)
                    Dim prevFocusedVisibleIndex As Integer = view.GetVisibleIndex(e.FocusedRowHandle)
                    If targetVisibleIndex > prevFocusedVisibleIndex Then
                        targetRowHandle = e.PrevFocusedRowHandle - 1
                    Else
                        targetRowHandle = e.PrevFocusedRowHandle + 1
                    End If
                    If targetRowHandle < 0 Then targetRowHandle = 0
                    If targetRowHandle >= view.DataRowCount Then targetRowHandle = view.DataRowCount - 1
                End If
            End If
            If targetRowHandle < 0 Then
                view.FocusedRowHandle = 0

            Else
                ' Setting the handle raises this event again, which saves again.
                view.FocusedRowHandle = targetRowHandle
            End If
        End If
    End Sub


    ''' <summary>
    ''' For the four editable date columns, a 1 px border is drawn behind the cell. e.Handled is
    ''' left unset so the grid still paints the cell contents over it.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        'draw borders around all date cells
        If e.Column.FieldName = "PlannedStartDate" OrElse _
                e.Column.FieldName = "PlannedEndDate" OrElse _
                    e.Column.FieldName = "ActualStartDate" OrElse _
                        e.Column.FieldName = "ActualEndDate" Then
            Const borderThickness As Integer = 1
            Dim CellBounds = CType(e.Cell, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo).Bounds
            Dim borderBrush As Brush = e.Cache.GetSolidBrush(Common.FieldBorderColor)
            Call DrawCellBorders(e.Graphics, borderBrush, CellBounds, borderThickness)
        End If

    End Sub

    ''' <summary>
    ''' Paints the whole bounds in the border color, then paints an inner rectangle shrunk by the
    ''' thickness on every side. For 100x20 bounds with thickness 1, the 98x18 interior covers all
    ''' but a 1 px ring.
    ''' </summary>
    Private Sub DrawCellBorders(ByVal g As Graphics, ByVal borderbrush As Brush, _
                              ByVal cellbounds As Rectangle, ByVal borderThickness As Integer)
        'draw border lines around cell with background color... 
        Dim backgroundBrush As Brush
        Dim borderRectangle As Rectangle = Rectangle.Inflate(cellbounds, -borderThickness, -borderThickness)

        'draw border line
        g.FillRectangle(borderbrush, cellbounds)

        'fill in rectangle with background color to make only border remain
        backgroundBrush = New SolidBrush(Common.FieldBackgroundColor)
        g.FillRectangle(backgroundBrush, borderRectangle)
        backgroundBrush.Dispose()

    End Sub


End Class
