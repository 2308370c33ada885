Imports System.Data.OleDb
Imports RendaVia.Common
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraCharts
Imports RendaVia.DB

''' <summary>
''' Shows a topic's description, two bound grids and two ROI figures, and can write the fiscal-year
''' ROI goal back through the DB object. The caller constructs the form with a DB, then calls
''' LoadTopic (or LoadHelpText) to bind the grids before the form loads, because the Load handler
''' reads columns by name from that bound data. Load sets up column layout and formats and sets
''' hour2, then calls CountROI. CountROI sums the amounts in GridView1 and applies the percentages
''' from GridView2's first row. Editing GridView2 reruns CountROI, and Save writes the goal and
''' closes the form.
''' </summary>
Public Class FormSummary1

    ''' <summary>
    ''' Supplies descriptions and help text, and saves the goal.
    ''' </summary>
    Dim _db As DB
    ''' <summary>
    ''' Set in the Load handler from row 0's Hour1 value ("H" gives 0, "M" gives 2, anything else
    ''' gives 1); CountROI uses it to choose how the two ROI labels are formatted.
    ''' </summary>
    Dim hour2 As Integer

    Sub New(ByVal db As DB)

        ' This call is required by the designer.
        InitializeComponent()

        _db = db

    End Sub

    ''' <summary>
    ''' Fetches the description by fieldName and puts it in both the visible label and the hidden
    ''' rich edit control, then binds dataset1 to the upper grid and dataset2 to the lower one.
    ''' </summary>
    Sub LoadTopic(ByVal toolID As Common.Tools, ByVal lookupKey As String, ByVal fieldName As String, ByVal dataset1 As Object, ByVal dataset2 As Object)
        Dim Description As String

        Description = _db.GetDescription(fieldName)
        LblFieldName.Text = fieldName
        LblDescription.Text = Description
        devRichEditControl.RtfText = Description
        DevGrid.DataSource = dataset1
        DevGrid1.DataSource = dataset2


    End Sub

    Sub FormSummary_load() Handles MyBase.Load

        GridView1.OptionsView.ShowGroupPanel = False
        GridView2.OptionsView.ShowGroupPanel = False


        ' Used only to look up the Goal column for the sort below.
        Dim view2 As GridView = CType(DevGrid.FocusedView, GridView)

        GridView1.Columns("YearValue").Visible = False
        GridView1.Columns("MeasureTemplateID").Visible = False


        ' Picks the layout. This branch applies when the view has exactly three columns (hidden
        ' ones included) and row 0 gives no Amount1 value. Sorting with a group count of 1 makes
        ' Goal a grouping column, and the group rows show the value and summary without the
        ' caption.
        If GridView1.Columns.Count = 3 And GridView1.GetRowCellValue(0, "Amount1") Is Nothing Then
            GridView1.SortInfo.ClearAndAddRange(New GridColumnSortInfo() {New GridColumnSortInfo(view2.Columns("Goal"), DevExpress.Data.ColumnSortOrder.Ascending)}, 1)
            GridView1.ExpandAllGroups()
            GridView1.GroupFormat = "[#image]{1} {2}"

            GridView1.Columns(2).DisplayFormat.FormatString = "C0"
            GridView1.Columns(2).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            GridView1.Columns(2).OptionsColumn.AllowEdit = False
            GridView1.Columns(1).OptionsColumn.AllowEdit = False

        Else

            ' In this layout column 2 is hidden and column 1 holds the whole-dollar amount.
            GridView1.ExpandAllGroups()
            GridView1.GroupFormat = "[#image]{1} {2}"
            GridView1.Columns(2).Visible = False

            GridView1.Columns(1).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            GridView1.Columns(1).DisplayFormat.FormatString = "C0"
            GridView1.Columns(1).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            GridView1.Columns(1).OptionsColumn.AllowEdit = False
            GridView1.Columns(0).OptionsColumn.AllowEdit = False
        End If


        ' Both percentage columns show the value followed by "%", but only column 2 stays
        ' editable, so the user's ROI input goes there.
        GridView2.Columns(0).OptionsColumn.AllowEdit = False
        GridView2.Columns(1).DisplayFormat.FormatString = "{0:d}%"
        GridView2.Columns(1).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView2.Columns(1).OptionsColumn.AllowEdit = False

        GridView2.Columns(2).DisplayFormat.FormatString = "{0:d}%"
        GridView2.Columns(2).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom


        ' "H" rows show column 1 as a plain count, hide column 3 and replace the description with
        ' FormSummary1GetDescription's text. "M" hides the upper grid entirely.
        If GridView1.GetRowCellValue(0, "Hour1") = "H" Then
            GridView1.Columns(1).DisplayFormat.FormatString = "N0"
            GridView1.Columns(1).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric

            GridView1.Columns(3).Visible = False
            hour2 = 0
            LblDescription.Text = GetDescription(LblFieldName.Text)

        ElseIf GridView1.GetRowCellValue(0, "Hour1") = "M" Then
            DevGrid.Visible = False
            hour2 = 2
        Else
            hour2 = 1
        End If

        CountROI() 'pop roi to date and future roi


        'set background color
        GridView2.Columns(0).AppearanceCell.BackColor = Color.WhiteSmoke
        GridView2.Columns(1).AppearanceCell.BackColor = Color.WhiteSmoke
        GridView2.Columns(2).AppearanceCell.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' An alternative to LoadTopic. It binds only the upper grid, whatever the help text; a blank
    ''' help text makes the rich edit show a fixed message.
    ''' </summary>
    Sub LoadHelpText(ByVal lookupKey As Integer, ByVal fieldName As String, ByVal dataset1 As Object)
        Dim Description As String = _db.GetHelpText(lookupKey)

        LblFieldName.Text = fieldName
        Common.SetRichEditControlDefaultSettings(devRichEditControl, 1)
        devRichEditControl.Views.SimpleView.BackColor = Color.White
        DevGrid.DataSource = dataset1

        If Description.Trim <> "" Then
            devRichEditControl.RtfText = Description
        Else
            devRichEditControl.Text = "No help found."
        End If


    End Sub

    ''' <summary>
    ''' Paints every cell grey so the whole upper grid reads as display-only.
    ''' </summary>
    Private Sub gridView1_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        e.Appearance.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' The first visible column is grey like the read-only grid and the rest are white, which marks
    ''' the input cells.
    ''' </summary>
    Private Sub gridView2_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView2.RowCellStyle
        If e.Column.VisibleIndex = 0 Then
            e.Appearance.BackColor = Color.WhiteSmoke
        Else
            e.Appearance.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Hides column 3 of the lower grid, then totals GridView1. DataRowCount counts only data rows,
    ''' so grouping by Goal does not add group rows to the sum.
    ''' </summary>
    Private Sub CountROI()
        Dim totalAmount As Double = 0
        GridView2.Columns(3).Visible = False

        For rowHandle As Integer = 0 To GridView1.DataRowCount - 1
            ' Amount1 is preferred; Amount is used only when Amount1 yields Nothing. Null and
            ' DBNull values add nothing.
            If GridView1.GetRowCellValue(rowHandle, "Amount1") Is Nothing Then
                If Not GridView1.GetRowCellValue(rowHandle, "Amount") Is Nothing And Not GridView1.GetRowCellValue(rowHandle, "Amount") Is DBNull.Value Then
                    totalAmount += GridView1.GetRowCellValue(rowHandle, "Amount")
                End If
            Else
                If Not GridView1.GetRowCellValue(rowHandle, "Amount1") Is DBNull.Value Then
                    totalAmount += GridView1.GetRowCellValue(rowHandle, "Amount1")
                End If

            End If
        Next

        Dim ROIValue As Double = 0

        ' Example with a total of 50000 and Practice to Date of 20: "Increase Patient Visits1"
        ' gives 50000 + 0.2 × 50000 = 60000, needcal True gives 10000, and needcal False gives
        ' 50000. When the percentage is empty, the total is used only if needcal is False;
        ' otherwise the value stays 0.
        If Not GridView2.GetRowCellValue(0, "Practice to Date") Is Nothing And Not GridView2.GetRowCellValue(0, "Practice to Date") Is DBNull.Value Then
            If LblFieldName.Text = "Increase Patient Visits1" Then
                ROIValue = totalAmount + ((GridView2.GetRowCellValue(0, "Practice to Date") / 100) * totalAmount)
            Else
                If GridView2.GetRowCellValue(0, "needcal") = True Then
                    ROIValue = totalAmount * (GridView2.GetRowCellValue(0, "Practice to Date") / 100)
                Else
                    ROIValue = totalAmount
                End If
            End If
        ElseIf GridView2.GetRowCellValue(0, "needcal") = False Then
            ROIValue = totalAmount
        End If

        Dim ROIGoalValue As Double = 0

        ' Applies the same rules as above to the fiscal-year goal percentage to get the future
        ' ROI.
        If Not GridView2.GetRowCellValue(0, "Fiscal Year ROI Goal") Is Nothing And Not GridView2.GetRowCellValue(0, "Fiscal Year ROI Goal") Is DBNull.Value Then
            If LblFieldName.Text = "Increase Patient Visits1" Then
                ROIGoalValue = totalAmount + ((GridView2.GetRowCellValue(0, "Fiscal Year ROI Goal") / 100) * totalAmount)
            Else
                If GridView2.GetRowCellValue(0, "needcal") = True Then
                    ROIGoalValue = totalAmount * (GridView2.GetRowCellValue(0, "Fiscal Year ROI Goal") / 100)
                Else
                    ROIGoalValue = totalAmount
                End If
            End If
        ElseIf GridView2.GetRowCellValue(0, "needcal") = False Then
            ROIGoalValue = totalAmount
        End If


        ' For a value of 60000: 1 gives "$60,000" plus a trailing CR/LF using invariant grouping,
        ' 2 gives four decimals in the current culture, and 0 gives a current-culture whole number
        ' with no dollar sign.
        If hour2 = 1 Then
            LblROI.Text = "$" & String.Format(ROIValue.ToString("N0", System.Globalization.CultureInfo.InvariantCulture)) & Chr(13) & Chr(10)
            LblFutureROI.Text = "$" & String.Format(ROIGoalValue.ToString("N0", System.Globalization.CultureInfo.InvariantCulture)) & Chr(13) & Chr(10)
        ElseIf hour2 = 2 Then
            LblROI.Text = String.Format(ROIValue.ToString("N4"))
            LblFutureROI.Text = String.Format(ROIGoalValue.ToString("N4"))
        Else
            LblROI.Text = String.Format(ROIValue.ToString("N0"))
            LblFutureROI.Text = String.Format(ROIGoalValue.ToString("N0"))
        End If
    End Sub

    ''' <summary>
    ''' Any edit to GridView2 brings an entry above 10000 down by a factor of 100 (25000 becomes
    ''' 250) and then recomputes both labels.
    ''' </summary>
    Private Sub devGrid1_CellValueChanged(sender As Object, e As EventArgs) Handles GridView2.CellValueChanged

        If Not GridView2.GetRowCellValue(0, "Practice to Date") Is DBNull.Value Then
            If GridView2.GetRowCellValue(0, "Practice to Date") > 10000 Then
                GridView2.SetRowCellValue(0, "Practice to Date", GridView2.GetRowCellValue(0, "Practice to Date") / 100)
            End If
        End If

        If Not GridView2.GetRowCellValue(0, "Fiscal Year ROI Goal") Is DBNull.Value Then
            If GridView2.GetRowCellValue(0, "Fiscal Year ROI Goal") > 10000 Then
                GridView2.SetRowCellValue(0, "Fiscal Year ROI Goal", GridView2.GetRowCellValue(0, "Fiscal Year ROI Goal") / 100)
            End If
        End If

        CountROI()

    End Sub
    ''' <summary>
    ''' Moving focus to column 0 closes the active cell editor, so a typed goal is posted to the row
    ''' before it is read. The update runs only when the goal is non-empty and uses
    ''' MeasureTemplateID and YearValue from GridView1's first row. The form closes whatever the
    ''' outcome, except when an exception is caught, in which case it stays open.
    ''' </summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click

        Try

            'update input
            GridView2.FocusedColumn = GridView2.Columns(0)

            If Not IsDBNullOrNothingOrEmpty(GridView2.GetRowCellValue(0, "Fiscal Year ROI Goal")) Then

                If _db.FormSummary1UpdateGoalSettingActionPlan(GridView2.GetRowCellValue(0, "Fiscal Year ROI Goal"), True, GridView1.GetRowCellValue(0, "MeasureTemplateID"), 1, GridView1.GetRowCellValue(0, "YearValue")) Then
                    ShowMessage(Tools.ContinuousImprovement, "Data updated.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Else
                    ShowMessage(Tools.ContinuousImprovement, "Could not update value.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                End If

            End If

            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Used by the "H" layout; this is a different lookup from the one LoadTopic uses.
    ''' </summary>
    Function GetDescription(ByVal key As String) As String
        Return _db.FormSummary1GetDescription(key)
    End Function

    ''' <summary>
    ''' Closes without writing anything; edits in GridView2 are not saved.
    ''' </summary>
    Private Sub ButtonPanelExit_Click(sender As Object, e As EventArgs) Handles ButtonPanelExit.Click
        Me.Close()

    End Sub

End Class
