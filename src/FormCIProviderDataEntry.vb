Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Data
Imports System.Text
Imports System.ComponentModel

''' <summary>
''' Shows one measure's per-provider results in an editable grid and writes the edited numerator,
''' denominator and percentage back to CI_PerformanceProvider. On load, the form hides either the
''' yes/no column or the numerator/denominator columns, fills a DataSet through an OLE DB adapter
''' and binds its first table to the grid. Cell edits recompute the row's AverageValue percentage,
''' and the grid footer averages that column into the practice average. For yes/no measures, the
''' unbound GoalAchieved column reads and writes NumeratorValue, and the denominator is forced to 1,
''' so the same percentage path applies. SaveData pushes the DataSet through the adapter's update
''' command, and callers read ProviderAverage after the dialog closes.
''' </summary>
Public Class FormCIProviderDataEntry

    ''' <summary>
    ''' Built in the Load handler and reused by SaveData, so SaveData only works after the form has
    ''' loaded.
    ''' </summary>
    Dim _dataAdapter As New OleDb.OleDbDataAdapter
    Dim _dataSet As New DataSet
    Dim _db As DB = Nothing '...data dictionary
    Dim _performanceID As Integer = 0
    Dim _measureTemplateID As Integer = 0
    Dim _measure As String = ""
    Dim _trackingPeriod As ContinuousImprovementCommon.TrackingPeriods = ContinuousImprovementCommon.TrackingPeriods.None
    Dim _isYesNoMeasure As Boolean = False
    Dim _year As Integer = 0
    Dim _quarter As Integer = 0
    Dim _month As Integer = 0

    ''' <summary>
    ''' Reads the footer Average summary of AverageValue; because the view ignores nulls in
    ''' summaries, rows with no percentage are left out, e.g. 78, 50 and blank give 64.
    ''' </summary>
    Public ReadOnly Property ProviderAverage As Single
        'Returns '0' if nothing has been entered yet
        Get
            If Common.IsDBNullOrNothingOrEmpty(Me.GridView1.Columns("AverageValue").SummaryItem.SummaryValue) Then
                Return 0
            Else
                Return CSng(Me.GridView1.Columns("AverageValue").SummaryItem.SummaryValue)
            End If
        End Get
    End Property


    ''' <summary>
    ''' Quarter and Month default to 0 when the caller omits them.
    ''' </summary>
    Public Sub New(ByVal DB As DB, ByVal PerformanceID As Integer, ByVal MeasureTemplateID As Integer,
                  ByVal Measure As String, ByVal TrackingPeriod As ContinuousImprovementCommon.TrackingPeriods,
                   ByVal Year As Integer, ByVal IsYesNoMeasure As Boolean,
                   Optional ByVal Quarter As Integer = 0, Optional ByVal Month As Integer = 0)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        '...init db operations
        _db = DB
        _performanceID = PerformanceID
        _measureTemplateID = MeasureTemplateID
        _measure = Measure
        _trackingPeriod = TrackingPeriod
        _year = Year
        _isYesNoMeasure = IsYesNoMeasure
        _quarter = Quarter
        _month = Month

    End Sub

    Sub FormCopyData_load() Handles MyBase.Load
        Common.ShowLoadingMessage(True)

        ' Appearance is applied before the data is bound, so the grid first paints with the final
        ' settings.
        SetGridAppearance()
        '...set grid header to match the measure sel#
        Me.devGrid.DefaultView.ViewCaption = _measure

        '...set the value for the ye/no measures and configure the grid
        If _isYesNoMeasure Then
            ' Gives the GoalAchieved lookup its rows; the editor maps its Value column to the cell
            ' and shows Display.
            Me.RepositoryItemLookUpEditYesNo.DataSource = _db.GetYesNoValues
            Me.GridView1.Columns("GoalAchieved").Visible = True
            Me.GridView1.Columns("NumeratorValue").Visible = False
            Me.GridView1.Columns("DenominatorValue").Visible = False
        Else
            Me.GridView1.Columns("GoalAchieved").Visible = False
            Me.GridView1.Columns("NumeratorValue").Visible = True
            Me.GridView1.Columns("DenominatorValue").Visible = True
        End If

        '...init the data adapter 
        Dim sql As String = ""
        ' The SQL returned here becomes the select command, and its result must include every
        ' column the grid and the update command name.
        sql = _db.InsertPerformanceProviderDataAndGetSQL(_performanceID, _year)
        _dataAdapter.SelectCommand = New OleDb.OleDbCommand(sql, _db.DBData.Connection)

        'create the update command for the data adapter
        Dim cmdUpdate As New StringBuilder
        ' OLE DB uses positional ? markers, so the parameters below must be added in exactly this
        ' order.
        cmdUpdate.Append("Update CI_PerformanceProvider SET ")
        cmdUpdate.Append(" NumeratorValue = ?,  ")
        cmdUpdate.Append(" DenominatorValue = ?, ")
        cmdUpdate.Append(" AverageValue = ? ")
        cmdUpdate.Append(" where PerformanceProviderID = ?")
        _dataAdapter.UpdateCommand = New OleDb.OleDbCommand(cmdUpdate.ToString, _db.DBData.Connection)
        '...define the fields to be updated
        _dataAdapter.UpdateCommand.Parameters.Add("@NumeratorValue", OleDb.OleDbType.Single, 8, "NumeratorValue")
        _dataAdapter.UpdateCommand.Parameters.Add("@DenominatorValue", OleDb.OleDbType.Single, 8, "DenominatorValue")
        ' Only these three columns are written; GoalAchieved is unbound and reaches the database
        ' only through NumeratorValue.
        _dataAdapter.UpdateCommand.Parameters.Add("@AverageValue", OleDb.OleDbType.Single, 8, "AverageValue")

        '...define the field in the criteria
        Dim atrParam As OleDb.OleDbParameter = _dataAdapter.UpdateCommand.Parameters.Add("@PerformanceProviderID", OleDb.OleDbType.Integer)
        atrParam.SourceColumn = "PerformanceProviderID"
        ' Matches the row by the key value as loaded, not any edited value.
        atrParam.SourceVersion = DataRowVersion.Original

        '...init the dataset
        _dataSet = New DataSet
        ' Fill creates the table read as Tables(0) below, using the select command's result shape.
        _dataAdapter.Fill(_dataSet)

        '...set the data source
        Me.devGrid.DataSource = _dataSet.Tables(0)
        Me.devGrid.RefreshDataSource()

        '...set focus to the first row in the grid
        Try
            Me.devGrid.Focus()
            ' Handle 0 is the first visible row; focusing it also raises FocusedRowChanged, which
            ' seeds the yes/no denominator there.
            Me.GridView1.FocusedRowHandle = 0

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Common.ShowLoadingMessage(False)
    End Sub

    Public Function SaveData() As Boolean
        '...save any changes
        Try
            Dim gridView As BaseView = Me.devGrid.FocusedView

            ' And does not short-circuit, so UpdateCurrentRow runs even when PostEditor returns
            ' False, but Update runs only when both succeed.
            If gridView.PostEditor() And gridView.UpdateCurrentRow() Then
                _dataAdapter.Update(_dataSet)
                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return False
    End Function


    Private Sub devButtonYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devButtonSave.Click
        ' A failed save keeps the dialog open, so Yes means the rows were saved and the caller can
        ' then read ProviderAverage.
        If Not SaveData() Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devButtonCancel.Click
        ' Overrides the designer's Cancel result, so Escape or Cancel both report No.
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

    Private Sub GridView1_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        '...calculate the average
        If (e.Column.FieldName = "NumeratorValue" Or e.Column.FieldName = "DenominatorValue") Then
            Dim numerator As Integer = 0
            Dim denominator As Integer = 0

            '...only calculate if numerator and denominator contain values
            If (Not Common.IsDBNullOrNothingOrEmpty(GridView1.GetRowCellValue(Me.GridView1.FocusedRowHandle, "NumeratorValue")) _
                AndAlso Not Common.IsDBNullOrNothingOrEmpty(GridView1.GetRowCellValue(Me.GridView1.FocusedRowHandle, "DenominatorValue"))) Then

                ' CInt rounds fractional spin values to even, so 2.5 becomes 2 before the
                ' division.
                numerator = CInt(GridView1.GetRowCellValue(Me.GridView1.FocusedRowHandle, "NumeratorValue"))
                denominator = CInt(GridView1.GetRowCellValue(Me.GridView1.FocusedRowHandle, "DenominatorValue"))

                If denominator <> 0 Then
                    ' VB's / gives a Double, rounded to two places and scaled to a percent; 7 and
                    ' 9 give 0.777…, which rounds to 0.78 and becomes 78.
                    Me.GridView1.SetFocusedRowCellValue("AverageValue", (Math.Round((numerator / denominator), 2) * 100))
                Else
                    ' A zero denominator clears the percentage instead of dividing.
                    Me.GridView1.SetFocusedRowCellValue("AverageValue", Nothing)
                End If
            Else
                Me.GridView1.SetFocusedRowCellValue("AverageValue", Nothing)
            End If
        End If
        ' Commits the edit and the computed AverageValue to the bound row, so the footer average
        ' updates without leaving the row.
        Me.GridView1.PostEditor()
        Me.GridView1.UpdateCurrentRow()

    End Sub


    Private Sub GridView1_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) _
                                                    Handles GridView1.CustomColumnDisplayText

        ' Percentages are stored as plain numbers such as 78, so the sign is added only for
        ' display, giving 78%.
        If e.Column.FieldName = "AverageValue" Then
            If Common.IsDBNullOrNothingOrEmpty(e.Value) Then
                e.DisplayText = ""
            Else
                e.DisplayText = e.Value & "%"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Setting GroupFormat, GroupRowHeight and the focused-cell back colour here overrides the
    ''' designer values.
    ''' </summary>
    Private Sub SetGridAppearance()
        '...appearance
        Me.devGrid.LookAndFeel.SkinName = "Office 2013"
        Me.devGrid.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        '...access
        Me.devGrid.AccessibleName = "Data table"
        Me.devGrid.AccessibleRole = AccessibleRole.Table
        Me.devGrid.AccessibleDescription = "A table that displays information and may allow the user to change data."

        Me.GridView1.Appearance.ViewCaption.Font = New Font("Segoe UI Semibold", 9.5, FontStyle.Regular, GraphicsUnit.Point)
        Me.GridView1.Appearance.ViewCaption.ForeColor = Common.HighlightTextForeColor

        Me.GridView1.Appearance.HeaderPanel.Font = New Font("Segoe UI", 7.8, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.GroupRow.BackColor = Common.ApplicationBackColor
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.GroupFormat = "[#image]{1} {2}"
        Me.GridView1.GroupRowHeight = 40
        Me.GridView1.RowSeparatorHeight = 3
        Me.GridView1.ShowButtonMode = ShowButtonModeEnum.ShowForFocusedRow

        Me.GridView1.Appearance.FocusedRow.BackColor = Common.GridFocusedRowBackgroundColor
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.BackColor = Color.White
        Me.GridView1.Appearance.FocusedCell.BorderColor = Color.Black
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseBorderColor = True

    End Sub

    Private Sub GridView1_CustomDrawCell(ByVal sender As Object, ByVal e As RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        '...draw a custom border around numerator and denominator cells
        If e.Column.FieldName = "NumeratorValue" Or e.Column.FieldName = "DenominatorValue" Then
            ' The cell bounds come from the grid's cell info and are passed on as the rectangle to
            ' fill.
            Dim ri As Object = CType(e.Cell, GridCellInfo).Bounds
            Using b As Brush = New SolidBrush(Common.FieldBackgroundColor)
                ' e.Handled stays False, so the grid still draws the value over this fill.
                DrawCellBorders(e.Graphics, b, ri, 1)
            End Using

        End If
    End Sub

    Private Sub DrawCellBorders(ByVal g As Graphics, ByVal borderbrush As Brush, ByVal cellbounds As Rectangle, ByVal borderThickness As Integer)
        ' A negative inflate shrinks each side; 100 by 20 bounds with thickness 1 give a 98 by 18
        ' inner area, leaving a one-pixel ring in the border brush.
        Dim cell_r As Rectangle = Rectangle.Inflate(cellbounds, -borderThickness, -borderThickness)
        g.FillRectangle(borderbrush, cellbounds)

        'set the background color
        Using bg As Brush = New SolidBrush(Common.FieldBackgroundColor)
            g.FillRectangle(bg, cell_r)
        End Using
    End Sub

    Private Sub GridView1_CustomDrawFooterCell(ByVal sender As Object, ByVal e As FooterCellCustomDrawEventArgs) Handles GridView1.CustomDrawFooterCell

        ' StaffName has a Custom summary item only so that its footer cell exists; that cell shows
        ' this fixed caption instead.
        If e.Column.FieldName = "StaffName" Then
            ' set the default text alignment
            e.Appearance.TextOptions.HAlignment = HorzAlignment.Near

            ' draw the caption
            e.Appearance.DrawString(e.Cache, "Practice Average", e.Bounds)
            e.Handled = True
        End If

        If e.Column.FieldName = "AverageValue" Then
            ' draw the caption
            e.Appearance.DrawString(e.Cache, e.Info.DisplayText, e.Bounds)
            e.Handled = True
        End If

    End Sub

    Private Sub GridView1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        '...set the default denominaor value to '1' for ye/no measurses
        If _isYesNoMeasure Then
            ' Each row that gains focus gets denominator 1, so Goal Achieved of 1 yields 100 and 0
            ' yields 0 through CellValueChanged.
            Me.GridView1.SetRowCellValue(e.FocusedRowHandle, "DenominatorValue", 1)
        End If
    End Sub

    Private Sub GridView1_ShowingEditor(ByVal sender As Object, ByVal e As CancelEventArgs) Handles GridView1.ShowingEditor
        '...disable editting for rows that are not active
        If Not Common.IsDBNullOrNothingOrEmpty(Me.GridView1.GetFocusedRowCellValue("IsActive")) AndAlso Not Me.GridView1.GetFocusedRowCellValue("IsActive") = True Then
            e.Cancel = True
        End If
        ' For yes/no measures the denominator stays at the seeded 1.
        If Me.GridView1.FocusedColumn.FieldName = "DenominatorValue" Then
            If _isYesNoMeasure Then
                e.Cancel = True
            End If
        End If

    End Sub
    Private Sub GridView1_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles GridView1.CustomUnboundColumnData
        'GoalAchieved
        'NOTE: The unbound GoalAchieved column isn't representitve of the data object (this column does not exist in the database)
        'GoalAchieved column is an option for the user to enter the result of ye/no measures in a way that makes sense to the user -- and because they are
        'performed on a percentage basis, if 1 = yes -- then the percentage achieved is 100; if 0 = no -- then the percentage option is 0.
        'The GridView1_CellValueChanged event will calculate the 'AverageValue' column based on what the user enters into the 'Numerator' column, but only if
        'the numerator and demonoinator contain values.
        If e.Column.FieldName = "GoalAchieved" And e.IsGetData Then
            ' The displayed yes/no value is whatever NumeratorValue holds.
            e.Value = GridView1.GetListSourceRowCellValue(e.ListSourceRowIndex, "NumeratorValue")
        End If
        If e.Column.FieldName = "GoalAchieved" And e.IsSetData Then
            ' Writing NumeratorValue raises CellValueChanged for that column, which recomputes
            ' AverageValue.
            Me.GridView1.SetFocusedRowCellValue("NumeratorValue", e.Value)
        End If

    End Sub
End Class
