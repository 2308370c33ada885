Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class ContinuousImprovementStepResultsSummary1
    Inherits ToolStepControl

#Region "Energy Summary Charts"

#Region "Summary Instructions"
#End Region

#Region "Summary Grid"

#Region "Summary Grid Events"

    ''' <summary>
    ''' Only clicks in the action column open detail. The row's Measure, plus that row's pass and
    ''' percent data for the selected year, go to DisplaySummaryGrid together with the row handle.
    ''' GridView3 to GridView5 repeat this with their own action columns and numbered getters.
    ''' </summary>
    Private Sub GridView2_RowCellClick(ByVal sender As Object, ByVal e As RowCellClickEventArgs) Handles GridView2.RowCellClick
        If e.Column.Name = "GridColumnAction2" Then

            'Get the data from the focused row
            Dim stype As String = CType(GridView2.GetRowCellValue(e.RowHandle, "Measure"), String)
            ToolInstance.DisplaySummaryGrid(e.RowHandle, stype, getPassData2(e.RowHandle), getPercentData2(e.RowHandle))
        End If
    End Sub

    Private Sub GridView3_RowCellClick(ByVal sender As Object, ByVal e As RowCellClickEventArgs) Handles GridView3.RowCellClick
        If e.Column.Name = "GridColumnAction3" Then

            'Get the data from the focused row
            Dim stype As String = CType(GridView3.GetRowCellValue(e.RowHandle, "Measure"), String)
            ToolInstance.DisplaySummaryGrid(e.RowHandle, stype, getPassData3(e.RowHandle), getPercentData3(e.RowHandle))
        End If
    End Sub

    Private Sub GridView4_RowCellClick(ByVal sender As Object, ByVal e As RowCellClickEventArgs) Handles GridView4.RowCellClick
        If e.Column.Name = "GridColumnAction4" Then

            'Get the data from the focused row
            Dim stype As String = CType(GridView4.GetRowCellValue(e.RowHandle, "Measure"), String)
            ToolInstance.DisplaySummaryGrid(e.RowHandle, stype, getPassData4(e.RowHandle), getPercentData4(e.RowHandle))
        End If
    End Sub

    Private Sub GridView5_RowCellClick(ByVal sender As Object, ByVal e As RowCellClickEventArgs) Handles GridView5.RowCellClick
        If e.Column.Name = "GridColumnAction5" Then

            'Get the data from the focused row

            Dim stype As String = CType(GridView5.GetRowCellValue(e.RowHandle, "Measure"), String)
            ToolInstance.DisplaySummaryGrid(e.RowHandle, stype, getPassData5(e.RowHandle), getPercentData5(e.RowHandle))
        End If
    End Sub

    Private ReadOnly _goalPopupFont As Font = New Font("Tahoma", 7.8F, System.Drawing.FontStyle.Underline, GraphicsUnit.Point)

    ''' <summary>
    ''' Draws the goal objective cell in blue, underlined 7.8 point Tahoma when the row's HasPopup
    ''' value is True; other cells and rows keep the grid's default look.
    ''' </summary>
    Private Sub GridView1_RowCellStyle(ByVal sender As Object, ByVal e As RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        If e.Column.Name = "GridColumnAction" Then
            Dim flag As Boolean = CType(GridView1.GetRowCellValue(e.RowHandle, "HasPopup"), Boolean)
            If flag Then
                e.Appearance.ForeColor = Color.Blue
                e.Appearance.Font = _goalPopupFont
            End If
        End If
    End Sub

    ''' <summary>
    ''' PostEditor pushes the unit just chosen in the cell editor into the row at once, so the row
    ''' already holds the new unit when GridView1_CustomColumnDisplayText reads UnitOfMeasure.
    ''' </summary>
    Private Sub RepositoryItemLookUpEditUnitOfMeasure_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GridView1.PostEditor()
    End Sub

    ''' <summary>
    ''' Each of these query wrappers forwards to the matching _db method with the year currently
    ''' selected in devLookUpEditYear; getMergeDataM takes only the year.
    ''' </summary>
    Private Function getMergeData(ByVal stype As String) As Object
        Return (_db.CISummary1FormGetMergeData(stype, CInt(devLookUpEditYear.EditValue)))
    End Function

    Private Function getSumData(ByVal stype As String) As Object
        Return (_db.CISummary1FormGetSumData(stype, CInt(devLookUpEditYear.EditValue)))
    End Function

    Private Function getITData(ByVal stype As String) As Object
        Return (_db.CISummary1FormGetITData(stype, CInt(devLookUpEditYear.EditValue)))
    End Function

    Private Function getMergeDataL(ByVal stype As String) As Object
        Return (_db.CISummary1FormGetMergeDataL(stype, CInt(devLookUpEditYear.EditValue)))
    End Function

    Private Function getMergeDataM() As Object
        Return (_db.CISummary1FormGetMergeDataM(CInt(devLookUpEditYear.EditValue)))
    End Function

#Region "Perforance Percent and Score Data Methods"

    ''' <summary>
    ''' Reads the Measure of the given row in GridView1 and asks _db for its pass data in the
    ''' selected year. The numbered pairs below do the same for GridView2 to GridView5, each with
    ''' its own _db method, and the RowCellClick handlers call them with the clicked row handle.
    ''' </summary>
    Private Function getPassData(ByVal rowline As Integer) As Object
        Return (_db.CISummary1FormGetPassData((CType(GridView1.GetRowCellValue(rowline, "Measure"), String)), CInt(devLookUpEditYear.EditValue)))
    End Function
    Private Function getPercentData(ByVal rowline As Integer) As Object
        Return (_db.CISummary1FormGetPercentData((CType(GridView1.GetRowCellValue(rowline, "Measure"), String)), CInt(devLookUpEditYear.EditValue)))
    End Function

    Private Function getPassData2(ByVal rowline As Integer) As Object
        Return (_db.CISummary1FormGetPassData2((CType(GridView2.GetRowCellValue(rowline, "Measure"), String)), CInt(devLookUpEditYear.EditValue)))
    End Function

    Private Function getPercentData2(ByVal rowline As Integer) As Object
        Return (_db.CISummary1FormGetPercentData2((CType(GridView2.GetRowCellValue(rowline, "Measure"), String)), CInt(devLookUpEditYear.EditValue)))
    End Function

    Private Function getPassData3(ByVal rowline As Integer) As Object
        Return (_db.CISummary1FormGetPassData3((CType(GridView3.GetRowCellValue(rowline, "Measure"), String)), CInt(devLookUpEditYear.EditValue)))
    End Function

    Private Function getPercentData3(ByVal rowline As Integer) As Object
        Return (_db.CISummary1FormGetPercentData3((CType(GridView3.GetRowCellValue(rowline, "Measure"), String)), CInt(devLookUpEditYear.EditValue)))
    End Function

    Private Function getPassData4(ByVal rowline As Integer) As Object
        Return (_db.CISummary1FormGetPassData4((CType(GridView4.GetRowCellValue(rowline, "Measure"), String)), CInt(devLookUpEditYear.EditValue)))
    End Function

    Private Function getPercentData4(ByVal rowline As Integer) As Object
        Return (_db.CISummary1FormGetPercentData4((CType(GridView4.GetRowCellValue(rowline, "Measure"), String)), CInt(devLookUpEditYear.EditValue)))
    End Function

    Private Function getPassData5(ByVal rowline As Integer) As Object
        Return (_db.CISummary1FormGetPassData5((CType(GridView5.GetRowCellValue(rowline, "Measure"), String)), CInt(devLookUpEditYear.EditValue)))
    End Function

    Private Function getPercentData5(ByVal rowline As Integer) As Object
        Return (_db.CISummary1FormGetPercentData5((CType(GridView5.GetRowCellValue(rowline, "Measure"), String)), CInt(devLookUpEditYear.EditValue)))
    End Function

#End Region
#Region "Custom Column Display Text"
    ''' <summary>
    ''' Reformats only the practice, average, gap and goal columns, going by the row's
    ''' UnitOfMeasure. With "$" a value of 1234.5 shows as currency with two decimals, such as
    ''' $1,234.50 under a US culture. With "%" a stored 85 is divided by 100 to 0.85 and shown in
    ''' percent format, so the data holds whole percentages. Any other unit, or a non-numeric cell,
    ''' keeps the grid's own text, and any exception is swallowed so the default text stays.
    ''' </summary>
    Private Sub GridView1_CustomColumnDisplayText(ByVal sender As Object, ByVal e As CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        Try
            Dim strValue As String = CType(GridView1.GetRowCellValue(e.RowHandle, "UnitOfMeasure"), String)
            Select Case e.Column.Name
                Case "gridColumnPractice", "gridColumnAverage", "gridColumnGap", "GridColumnGoal"
                    If IsNumeric(GridView1.GetRowCellValue(e.RowHandle, e.Column.FieldName)) Then
                        Dim singleValue As Single = CType(GridView1.GetRowCellValue(e.RowHandle, e.Column.FieldName), Single)
                        If strValue = "$" Then
                            e.DisplayText = String.Format("{0:c2}", singleValue)
                        ElseIf strValue = "%" Then
                            e.DisplayText = String.Format("{0:p}", singleValue / 100)
                        End If
                    End If

            End Select
        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "Grid Focus"
    ''' <summary>
    ''' Each grid control's focus event calls the refocus routine of its own view: Financial uses 1,
    ''' Expense 2, MU1 3, MU2 4 and Mortality 5.
    ''' </summary>
    Private Sub devGridFinancial_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles devGridFinancial.GotFocus
        Gridview1_refocus()
    End Sub

    Private Sub devGridExpense_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles devGridExpense.GotFocus
        Gridview2_refocus()
    End Sub

    Private Sub devGridMU1_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles devGridMU1.GotFocus
        Gridview3_refocus()
    End Sub

    Private Sub devGridMU2_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles devGridMU2.GotFocus
        Gridview4_refocus()
    End Sub

    Private Sub devGridMortality_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles devGridMortality.GotFocus
        Gridview5_refocus()
    End Sub
#End Region
#End Region

#Region "Year Selection"
    ''' <summary>
    ''' A new year reloads the page through LoadData. The detail getters read the year again on
    ''' every click, so detail opened later also uses the new year.
    ''' </summary>
    Private Sub devLookUpEditYear_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devLookUpEditYear.EditValueChanged
        LoadData()
    End Sub
#End Region

#Region "Tabs"

    ''' <summary>
    ''' Colours the selected tab header SlateBlue and all others black. When nothing is selected the
    ''' index is -1, recolouring is skipped, and SetTabHelp is still called with -1.
    ''' </summary>
    Private Sub devtab_SelectedPageChanged(ByVal sender As Object, ByVal e As EventArgs) Handles devTabControl.SelectedPageChanged
        Dim index As Integer = devTabControl.SelectedTabPageIndex
        If index >= 0 Then
            For i As Integer = 0 To 5
                If i = index Then
                    devTabControl.TabPages(i).Appearance.Header.ForeColor = Color.SlateBlue
                Else
                    devTabControl.TabPages(i).Appearance.Header.ForeColor = Color.Black
                End If
            Next
        End If
        SetTabHelp(devTabControl.SelectedTabPageIndex)
    End Sub

    ''' <summary>
    ''' Sets the help topic and title for a tab index and shows them at once through DisplayHelp. An
    ''' index outside 0 to 5 matches no case, so the fields keep their previous values and the
    ''' previous help is shown again, or Nothing if none was set yet.
    ''' </summary>
    Public Sub SetTabHelp(ByVal tabIndex As Integer)
        Select Case tabIndex
            Case 0

                _helptopic = "roi_summary_detail_revenue"
                _helptitle = "Revenue"
            Case 1

                _helptopic = "roi_summary_detail_expenses"
                _helptitle = "Expenses"
            Case 2

                _helptopic = "roi_summary_detail_labor_savings"
                _helptitle = "Labor Savings"
            Case 3

                _helptopic = "roi_summary_detail_time_savings"
                _helptitle = "Time Savings"
            Case 4

                _helptopic = "roi_summary_detail_lives_saved"
                _helptitle = "Lives Saved"
            Case 5

                _helptopic = "roi_summary_detail_satisfaction"
                _helptitle = "Satisfaction"
        End Select
        ToolInstance.DisplayHelp(_helptopic, _helptitle)
    End Sub
#End Region

#Region "Help Panel"

    ''' <summary>
    ''' Reopens the help last chosen by SetTabHelp.
    ''' </summary>
    Private Sub lblHelpLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHelpLink.Click
        ToolInstance.DisplayHelp(_helptopic, _helptitle)
    End Sub
    ''' <summary>
    ''' The link is visible only while the help panel is hidden, and it hides again once the panel
    ''' is shown.
    ''' </summary>
    Private Sub ShowHideHelpLink(ByVal sender As Object, ByVal e As ToolControl.HelpPanelVisibilityChangedArgs) Handles Me.ToolInstanceHelpPanelVisibilityChanged
        If Not e.HelpPanelVisible Then
            Me.lblHelpLink.Visible = True
        Else
            Me.lblHelpLink.Visible = False
        End If
    End Sub
#End Region

#End Region
#End Region

End Class
