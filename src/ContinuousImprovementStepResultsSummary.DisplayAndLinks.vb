Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports RendaVia.ToolBase.ToolControl
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class ContinuousImprovementStepResultsSummary : Inherits ToolStepControl

    ''' <summary>
    ''' Rewrites the display text of the practice, average, gap and goal columns from the row's
    ''' UnitOfMeasure. "$" gives currency with two decimals. "%" treats the stored number as a whole
    ''' percentage, so 12.5 becomes 0.125 and shows as "12.50 %" in the current culture. Any other
    ''' unit keeps the grid's default text.
    ''' </summary>
    Private Sub GridView1_CustomColumnDisplayText(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        ' Any exception during formatting is swallowed, so the cell keeps its default text.
        Try
            Dim unit As String = GridView1.GetRowCellValue(e.RowHandle, "UnitOfMeasure")

            Select Case e.Column.Name
                Case "gridColumnPractice", "gridColumnAverage", "gridColumnGap", "GridColumnGoal"
                    ' Non-numeric or empty cells are skipped before the conversion to Single.
                    If IsNumeric(GridView1.GetRowCellValue(e.RowHandle, e.Column.FieldName)) Then
                        Dim cell_value As Single = GridView1.GetRowCellValue(e.RowHandle, e.Column.FieldName)

                        If unit = "$" Then
                            e.DisplayText = String.Format("{0:c2}", cell_value)
                        ElseIf unit = "%" Then
                            e.DisplayText = String.Format("{0:p}", cell_value / 100)
                        End If
                    End If
            End Select

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each tick moves all three displays one step toward their targets. The Static locals keep
    ''' their values between ticks and are not reset here, so each counter picks up where the
    ''' previous tick left it.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        Static stepValue As Single = 0
        Static lblOperationalComplete As Boolean = False
        Static lblClinicalComplete As Boolean = False
        Static lblSatisfactionComplete As Boolean = False
        Static clinical As Int32 = 0
        Static value As Int32 = 0

        ' The comparison is inclusive, so a target of 80 shows 0 through 80 over 81 ticks. The
        ' completion flag is set on the 82nd tick.
        If CInt(stepValue) <= _satisfactionValue Then
            ArcScaleNeedleComponentSatisfaction.Value = stepValue
            lblSatisfaction.Text = CInt(stepValue).ToString & "%"
            stepValue = stepValue + 1
        Else
            lblSatisfactionComplete = True
        End If

        ' The lives count is assigned to the digital gauge's Text property, which implicitly
        ' converts the Int32 to a string.
        If clinical <= livesTotal Then
            DigitalGaugeClinical.Text = clinical
            lblClinical.Text = clinical.ToString & " lives"
            clinical = clinical + 1
        Else
            lblClinicalComplete = True
        End If

        If value <= laborHoursTotal Then
            Me.ArcScaleNeedleComponentHourOperational.Value = value
            lblOperational.Text = value.ToString & " hours"
            value = value + 1
        Else
            lblOperationalComplete = True
        End If

        ' The timer stops only once all three flags are set, so the largest target sets the run
        ' length. For targets 80, 5 and 120, the hours count shows 0 through 120 on ticks 1 to
        ' 121, and tick 122 sets the last flag and disables the timer.
        If lblSatisfactionComplete = True And lblClinicalComplete = True And lblOperationalComplete = True Then
            Timer.Enabled = False
        End If
    End Sub


    Public Delegate Sub Link_ClickEventHandler(ByVal sender As Object, ByVal e As Integer)
    Private Sub LblRevenue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblRevenue.Click
        RaiseEvent Link_Click(sender, 0)
    End Sub
    Private Sub LblExpense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblExpense.Click
        RaiseEvent Link_Click(sender, 1)
    End Sub
    Private Sub LblLbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblLbr.Click
        RaiseEvent Link_Click(sender, 2)
    End Sub
    Private Sub LblTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblTime.Click
        RaiseEvent Link_Click(sender, 3)
    End Sub

#Region "Mouse Cursor Event Handlers"
    ''' <summary>
    ''' Hovering a clickable label sets the cursor of the whole control, not just the label, and
    ''' leaving the label restores the default.
    ''' </summary>
    Private Sub LblRevenue_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblRevenue.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub LblRevenue_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblRevenue.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub lblExpense_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblExpense.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub lblExpense_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblExpense.MouseLeave
    Me.Cursor = Cursors.Default
    End Sub
    Private Sub LblLbr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblLbr.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub LblLbr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblLbr.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub lblTime_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblTime.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub lblTime_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblTime.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
#End Region


    Private Sub LabelControl11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelControl11.Click
        RaiseEvent Link_Click(sender, 4)
    End Sub

    Private Sub LabelControl11_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelControl11.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub LabelControl11_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelControl11.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' A new year selection triggers a full reload through LoadData.
    ''' </summary>
    Private Sub devLookUpEditYear_EditValueChanged(sender As Object, e As EventArgs) Handles devLookUpEditYear.EditValueChanged
        LoadData()
    End Sub
    Private Sub lblHelpLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHelpLink.Click
        ToolInstance.DisplayHelp("help_roi_summary", pageHelpTitle)
    End Sub
    ''' <summary>
    ''' Keeps the help link and the help panel mutually exclusive: the link appears only while the
    ''' panel is hidden.
    ''' </summary>
    Private Sub ShowHideHelpLink(ByVal sender As Object, ByVal e As ToolControl.HelpPanelVisibilityChangedArgs) Handles Me.ToolInstanceHelpPanelVisibilityChanged
        If e.HelpPanelVisible = False Then
            Me.lblHelpLink.Visible = True
        Else
            Me.lblHelpLink.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The dropdowns are loaded each time this grid receives focus, not just the first time. Each
    ''' grid below calls its own loader.
    ''' </summary>
    Private Sub devGridFinancial_GotFocus(sender As Object, e As EventArgs) Handles devGridFinancial.GotFocus
        LoadDropDowns1()
    End Sub

    Private Sub devGridExpense_GotFocus(sender As Object, e As EventArgs) Handles devGridExpense.GotFocus
        LoadDropDowns2()
    End Sub

    Private Sub devGridMU1_GotFocus(sender As Object, e As EventArgs) Handles devGridMU1.GotFocus
        LoadDropDowns3()
    End Sub

    Private Sub devGridMU2_GotFocus(sender As Object, e As EventArgs) Handles devGridMU2.GotFocus
        LoadDropDowns4()
    End Sub


End Class
