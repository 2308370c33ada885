Imports RendaVia.Common
Imports RendaVia.Common.Tools
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

''' <summary>
''' Step control for one year's staffing rows. The year lookup decides which rows the grid loads and
''' which year they are saved under. The grid checks each row when the user moves off it (row_click)
''' and checks all rows in ValidateData. The yearcopy flag turns off the per-row checks after the
''' code itself changes the rows.
''' </summary>
Public Class CommonStepStaffMix
    Inherits ToolStepControl

    ''' <summary>
    ''' Built from today's date in LoadDropDowns and moved with SetFiscalYear whenever the year
    ''' lookup changes; its StartYear and month-year strings supply the grid caption.
    ''' </summary>
    Private _fiscalYear As FiscalYear
    ''' <summary>
    ''' The year whose rows are currently in the grid. SaveData writes under this value, not the
    ''' lookup's, because EditValueChanged calls SaveData after the lookup already holds the new
    ''' year; only after saving is this moved to the new year.
    ''' </summary>
    Private previousYear As Integer
    ''' <summary>
    ''' While True, row_click skips the per-row checks. It is set after a year load, a copy or a
    ''' deletion, and is cleared only in show_editor when the new-item row is edited, so existing
    ''' rows go unchecked on focus changes until a new row is started.
    ''' </summary>
    Dim yearcopy As Boolean = False
    Dim refocusing As Boolean = False

    ''' <summary>
    ''' The base class receives the tool instance before InitializeComponent builds the grid,
    ''' because the Load handler and the DB calls reach the database through ToolInstance.
    ''' </summary>
    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs once when the step is shown. Instructions and data are loaded before
    ''' AutoConfigureTaggedControls styles the controls whose Tag starts with AUTO_ (grid, page
    ''' title, instruction and help labels).
    ''' </summary>
    Private Sub PracticeProfileStepStaff_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Set the step page title. The title is used in several places including the step instruction page
        StepTitle = "Staffing Mix"
        'By convention, the Practice Profile tool uses the DevExpress tool banner at the top of the tool area.
        'We therefore need to suppress the Page Title label that appears inside the tool area
        If ToolInstance.Name = "PracticeProfileTool" Then
            ' The title label is hidden only when the host tool's Name is exactly
            ' "PracticeProfileTool"; other hosts keep it.
            HidePageTitleInToolBanner = True
        End If

        ' The help topic key and title here must match those used by lblHelpLink_Click_1 so both
        ' routes open the same page.
        ToolInstance.HelpPanelAvailable = True
        ToolInstance.SetHelpTopic("help_practice_staffing", "Staffing Mix")
        'Load the instruction text for this step from the database
        LoadInstructions()

        ' Load data and dropdown lists
        LoadData()

        'Auto-configure tagged controls (so default formatting is standardised)
        AutoConfigureTaggedControls(False, False, False, False, False)

    End Sub

    ' Load the step instruction text from the database lookup table
    Public Sub LoadInstructions()
        ' The text comes from the shared, non-tool-specific lookup under the key
        ' "staff_page_instruction"; the label allows HTML, so markup in that value is rendered.
        lblInstruction.Text = ToolInstance.DB.GetLookupValue(Common.Tools.SharedNotToolSpecific, "staff_page_instruction")
    End Sub

    ''' <summary>
    ''' LoadDropDowns runs first because the grid query below uses the year it selects. The
    ''' staff-type lookup is then bound so the grid stores StaffTypeID but shows StaffTypeName.
    ''' previousYear is set last, so later saves go to the year just loaded.
    ''' </summary>
    Public Overrides Sub LoadData()

        LoadDropDowns()

        devGrid.DataSource = ToolInstance.DB.GetStaffData(devLookUpEditYear.EditValue, 1)

        RepositoryItemLookUpEditStaffType.DataSource = (ToolInstance.DB.GetStaffType())
        RepositoryItemLookUpEditStaffType.DisplayMember = "StaffTypeName"
        RepositoryItemLookUpEditStaffType.ValueMember = "StaffTypeID"
        RepositoryItemLookUpEditStaffType.ShowHeader = False
        RepositoryItemLookUpEditStaffType.ShowFooter = False
        ' Puts the new-item row above the data rows; show_editor turns it into a real row as soon
        ' as an editor opens on it.
        GridView1.OptionsView.NewItemRowPosition = NewItemRowPosition.Top
        ' CType turns a Nothing EditValue into 0, which makes SaveData and ValidateData skip their
        ' row loops.
        previousYear = CType(devLookUpEditYear.EditValue, Integer)

    End Sub


    ''' <summary>
    ''' Builds the fiscal year from today's date, fills the year list from the database for that
    ''' fiscal year, and selects its StartYear as the current year.
    ''' </summary>
    Sub LoadDropDowns()

        _fiscalYear = New FiscalYear(Today.Date, ToolInstance.DB)

        devLookUpEditYear.Properties.DataSource = ToolInstance.DB.GetYearValues(_fiscalYear)

        devLookUpEditYear.EditValue = _fiscalYear.StartYear


    End Sub


    ''' <summary>
    ''' Writes every grid data row to the database under previousYear. Each DBNull cell is replaced
    ''' with a default before the call: StaffID -1, type 0, name "", dates Nothing, counts 0, not
    ''' active.
    ''' </summary>
    Public Overrides Sub SaveData()


        'Verify the record has been saved
        GridView1.FocusedRowHandle = If(GridView1.IsLastRow, 0, GridView1.DataRowCount - 1)
        ' Nothing is written unless a year above zero is selected.
        If devLookUpEditYear.EditValue > 0 Then
            Dim StaffID As Integer
            Dim StaffTypeID As Integer
            Dim StaffName As String
            Dim StartDate As Date
            Dim EndDate As Date
            Dim TotalEmp As Integer
            Dim FTE As Double
            Dim IsActive As Boolean

            ' DataRowCount leaves out the uncommitted new-item row, so only rows already added to
            ' the data source are saved.
            For r = 0 To GridView1.DataRowCount - 1

                ' -1 is the same marker record_delete uses for a row that has no database StaffID
                ' yet.
                If IsDBNull(GridView1.GetRowCellValue(r, "StaffID")) Then
                    StaffID = -1
                Else
                    StaffID = GridView1.GetRowCellValue(r, "StaffID")
                End If

                If IsDBNull(GridView1.GetRowCellValue(r, "StaffTypeID")) Then
                    StaffTypeID = 0
                Else
                    StaffTypeID = GridView1.GetRowCellValue(r, "StaffTypeID")
                End If

                If IsDBNull(GridView1.GetRowCellValue(r, "StaffName")) Then
                    StaffName = ""
                Else
                    StaffName = GridView1.GetRowCellValue(r, "StaffName")
                End If


                If IsDBNull(GridView1.GetRowCellValue(r, "StartDate")) Then
                    ' Assigning Nothing to a Date gives its default value (Date.MinValue), not a
                    ' null, so SaveUpdateStaff always receives a Date.
                    StartDate = Nothing
                Else
                    StartDate = GridView1.GetRowCellValue(r, "StartDate")
                End If

                If IsDBNull(GridView1.GetRowCellValue(r, "EndDate")) Then
                    EndDate = Nothing
                Else
                    EndDate = GridView1.GetRowCellValue(r, "EndDate")
                End If

                If IsDBNull(GridView1.GetRowCellValue(r, "TotalEmployees")) Then
                    TotalEmp = 0
                Else
                    TotalEmp = CInt(GridView1.GetRowCellValue(r, "TotalEmployees"))
                End If

                If IsDBNull(GridView1.GetRowCellValue(r, "FTE")) Then
                    FTE = 0
                Else
                    FTE = CDbl(GridView1.GetRowCellValue(r, "FTE"))
                End If

                If IsDBNull(GridView1.GetRowCellValue(r, "IsActive")) Then
                    IsActive = False
                Else
                    IsActive = CBool(GridView1.GetRowCellValue(r, "IsActive"))
                End If

                ' previousYear is passed rather than the lookup value, so rows reach the year they
                ' were loaded for even while the lookup is switching years.
                ToolInstance.DB.SaveUpdateStaff(StaffID, previousYear, StaffTypeID, StaffName, IsActive, StartDate, EndDate, TotalEmp, FTE, 1)

            Next

        End If

    End Sub
    'Add new rows for add new row link in group mode
    Private Sub addNewRowInGroupMode(ByVal View As GridView)
        ' For a group row handle this returns the group's first data row; its grouped-column
        ' values are copied onto the new row so the new row lands in the same group.
        Dim GroupRowHandle As Integer = View.GetDataRowHandleByGroupRowHandle(View.FocusedRowHandle)
        Dim GroupRowValue As Object() = Nothing

        Dim GroupColumnCount As Integer = View.GroupedColumns.Count
        If (GroupColumnCount > 0) Then
            ReDim GroupRowValue(GroupColumnCount - 1)

            For i As Integer = 0 To GroupColumnCount - 1
                GroupRowValue(i) = View.GetRowCellValue(GroupRowHandle, View.GroupedColumns(i))
            Next
        End If

        ' AddNewRow moves focus to the new row, so FocusedRowHandle just after this call is the
        ' new row's handle.
        View.AddNewRow()

        Dim NewRowHandle As Integer = View.FocusedRowHandle
        Dim NewRow As Object = View.GetRow(NewRowHandle)

        If (GroupColumnCount > 0) Then
            For i As Integer = 0 To GroupColumnCount - 1
                View.SetRowCellValue(NewRowHandle, View.GroupedColumns(i), GroupRowValue(i))
            Next
        End If

        ' Committing the row can re-sort or regroup it and change its handle, so the loop below
        ' finds the row object again and focuses it.
        View.UpdateCurrentRow()

        For i As Integer = 0 To View.DataRowCount

            If (View.GetRow(i).Equals(NewRow)) Then
                View.FocusedRowHandle = i

                Exit For
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Checks rows in grid order and stops at the first failed rule (Exit For), so at most one
    ''' message is shown. Rule order: FTE against total, date order, name, type, total, then
    ''' database date checks for saved rows. Example: row 0 with TotalEmployees 2 and FTE 2.5 shows
    ''' the FTE message and returns False.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        Dim message As String = ""

        'Verify the record has been saved
        GridView1.FocusedRowHandle = If(GridView1.IsLastRow, -1, 0)
        If devLookUpEditYear.EditValue > 0 Then

            For r = 0 To GridView1.DataRowCount - 1

                ' The comparison runs only when both cells hold values; a missing total is
                ' reported later by its own rule.
                If Not IsDBNull(GridView1.GetRowCellValue(r, "TotalEmployees")) And Not IsDBNull(GridView1.GetRowCellValue(r, "FTE")) Then


                    ' Late-bound comparison of the two cell objects: a total of 3 with an FTE of 3
                    ' passes, and an FTE of 3.25 fails.
                    If GridView1.GetRowCellValue(r, "TotalEmployees") < GridView1.GetRowCellValue(r, "FTE") Then
                        message = message & "The Employee FTE should not exceed Total Employees." & vbNewLine
                        Exit For

                    End If

                End If

                If Not IsDBNull(GridView1.GetRowCellValue(r, "StartDate")) And Not IsDBNull(GridView1.GetRowCellValue(r, "EndDate")) Then


                    If GridView1.GetRowCellValue(r, "StartDate") > GridView1.GetRowCellValue(r, "EndDate") Then
                        message = message & "The Start Date should be less than or equal to the End Date." & vbNewLine
                        Exit For

                    End If

                End If


                If IsDBNull(GridView1.GetRowCellValue(r, "StaffName")) Then
                    message = message & "The staff name is required." & vbNewLine
                    Exit For
                Else
                    ' An empty name fails the same way as a DBNull name.
                    If GridView1.GetRowCellValue(r, "StaffName") = "" Then
                        message = message & "The staff name is required." & vbNewLine
                        Exit For
                    End If

                End If


                If IsDBNull(GridView1.GetRowCellValue(r, "StaffTypeID")) Then

                    message = message & "The staff type is required." & vbNewLine
                    Exit For
                End If

                If IsDBNull(GridView1.GetRowCellValue(r, "TotalEmployees")) Then

                    message = message & "The total staff number is required." & vbNewLine
                    Exit For
                End If

                ' The database date check is made only for rows that already have a StaffID; a
                ' True result for a missing start date adds the message.
                If IsDBNull(GridView1.GetRowCellValue(r, "StartDate")) And Not IsDBNull(GridView1.GetRowCellValue(r, "StaffID")) Then

                    If ToolInstance.DB.StaffDateCheck(GridView1.GetRowCellValue(r, "StaffID"), "StartDate") Then
                        message = message & "Please provider Start Date." & vbNewLine
                        Exit For

                    End If

                End If

                If IsDBNull(GridView1.GetRowCellValue(r, "EndDate")) And Not IsDBNull(GridView1.GetRowCellValue(r, "StaffID")) Then

                    If ToolInstance.DB.StaffDateCheck(GridView1.GetRowCellValue(r, "StaffID"), "EndDate") Then
                        message = message & "Please provider End Date." & vbNewLine
                        Exit For

                    End If

                End If

            Next

        End If

        ' Any collected message is shown to the user and makes the method return False.
        If message <> "" Then
            ShowMessage(Common.Tools.PracticeProfile, message, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Inserts a row for the selected year straight into the database and rebinds the grid, so the
    ''' new record appears with the StaffID the database gave it.
    ''' </summary>
    Private Sub LblAddRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ToolInstance.DB.StaffInsert(devLookUpEditYear.EditValue, 1)

        devGrid.DataSource = ToolInstance.DB.GetStaffData(devLookUpEditYear.EditValue, 1)

    End Sub

    ''' <summary>
    ''' Puts the cursor in the new row's Name cell so typing starts there.
    ''' </summary>
    Private Sub Add_newrecord(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        GridView1.FocusedRowHandle = e.RowHandle
        GridView1.FocusedColumn = GridView1.Columns("StaffName")
        GridView1.Focus()
    End Sub

    ''' <summary>
    ''' When an editor opens on the new-item row, the row is added and committed at once, so
    ''' DataRowCount, SaveData and ValidateData include it. yearcopy is cleared so leaving this row
    ''' is checked again.
    ''' </summary>
    Private Sub show_editor(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.ShownEditor

        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then

            GridView1.AddNewRow()
            GridView1.UpdateCurrentRow()

            yearcopy = False
        End If

    End Sub

    ''' <summary>
    ''' Prints the grid with "Staffing Mix" as the title.
    ''' </summary>
    Public Sub Print()
        PrintGrid(devGrid, ToolInstance.DB, "Staffing Mix", False)
    End Sub

    ''' <summary>
    ''' Writes the grid to "StaffingMix.xls".
    ''' </summary>
    Public Sub Export()
        ExportGridToExcelFile(devGrid, "StaffingMix.xls")
    End Sub
    ''' <summary>
    ''' Checks the row just left, PrevFocusedRowHandle, using the same rules as ValidateData. Unlike
    ''' ValidateData it collects every failed rule into one message, then moves focus back to that
    ''' row. Negative handles, such as the new-item row, and the period while yearcopy is True are
    ''' skipped.
    ''' </summary>
    Private Sub row_click(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        Dim alertmsg As String = ""

        'Verify the record has been saved
        Dim rowNo As Integer = e.PrevFocusedRowHandle

        If rowNo >= 0 And Not yearcopy And Not refocusing Then

            If Not IsDBNull(GridView1.GetRowCellValue(rowNo, "TotalEmployees")) And Not IsDBNull(GridView1.GetRowCellValue(rowNo, "FTE")) Then


                If GridView1.GetRowCellValue(rowNo, "TotalEmployees") < GridView1.GetRowCellValue(rowNo, "FTE") Then
                    alertmsg = alertmsg & "The Employee FTE should not exceed Total Employees." & vbNewLine

                End If

            End If

            If Not IsDBNull(GridView1.GetRowCellValue(rowNo, "StartDate")) And Not IsDBNull(GridView1.GetRowCellValue(rowNo, "EndDate")) Then


                If GridView1.GetRowCellValue(rowNo, "StartDate") > GridView1.GetRowCellValue(rowNo, "EndDate") Then
                    alertmsg = alertmsg & "The Start Date should be less than or equal to the End Date." & vbNewLine
                End If

            End If


            If IsDBNull(GridView1.GetRowCellValue(rowNo, "StaffName")) Then
                alertmsg = alertmsg & "The staff name is required." & vbNewLine
            Else
                If GridView1.GetRowCellValue(rowNo, "StaffName") = "" Then
                    alertmsg = alertmsg & "The staff name is required." & vbNewLine

                End If

            End If


            If IsDBNull(GridView1.GetRowCellValue(rowNo, "StaffTypeID")) Then

                alertmsg = alertmsg & "The staff type is required." & vbNewLine
            End If

            If IsDBNull(GridView1.GetRowCellValue(rowNo, "TotalEmployees")) Then

                alertmsg = alertmsg & "The total staff number is required." & vbNewLine
            End If

            If IsDBNull(GridView1.GetRowCellValue(rowNo, "StartDate")) And Not IsDBNull(GridView1.GetRowCellValue(rowNo, "StaffID")) Then

                If ToolInstance.DB.StaffDateCheck(GridView1.GetRowCellValue(rowNo, "StaffID"), "StartDate") Then
                    alertmsg = alertmsg & "Please provider Start Date." & vbNewLine
                End If

            End If

            If IsDBNull(GridView1.GetRowCellValue(rowNo, "EndDate")) And Not IsDBNull(GridView1.GetRowCellValue(rowNo, "StaffID")) Then

                If ToolInstance.DB.StaffDateCheck(GridView1.GetRowCellValue(rowNo, "StaffID"), "EndDate") Then
                    alertmsg = alertmsg & "Please provider End Date." & vbNewLine

                End If

            End If

            If alertmsg <> "" Then
                ShowMessage(Common.Tools.PracticeProfile, alertmsg, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                ' Returning focus to the failed row keeps the user on it until its values pass.
                refocusing = True
                GridView1.FocusedRowHandle = rowNo
                refocusing = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Shows a hand cursor over the control while the pointer is on it; the MouseLeave handler
    ''' below restores the default.
    ''' </summary>
    Private Sub lblEHRDirector_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Cursor = Cursors.Hand

    End Sub

    Private Sub lblEHRDirector_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs while the staff-type editor is still open. When StaffTypeCheck is True, IsProvider
    ''' becomes "True" and TotalEmployees is set to 1 and locked, with FTE left editable; otherwise
    ''' IsProvider becomes "False" and TotalEmployees is unlocked. These column options apply to
    ''' every row in the grid; the TotalEmployees lock is applied per row in ShowingEditor.
    ''' </summary>
    Private Sub StaffTypechange(sender As Object, e As EventArgs) Handles RepositoryItemLookUpEditStaffType.EditValueChanged
        If ToolInstance.DB.StaffTypeCheck(sender.editvalue) Then

            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "IsProvider", "True")
            GridView1.Columns("IsProvider").OptionsColumn.AllowEdit = False
            GridView1.Columns("IsProvider").OptionsColumn.AllowFocus = False
            GridView1.Columns("IsProvider").OptionsColumn.ReadOnly = True

            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "TotalEmployees", 1)
            GridView1.Columns("TotalEmployees").OptionsColumn.AllowEdit = True
            GridView1.Columns("TotalEmployees").OptionsColumn.AllowFocus = True
            GridView1.Columns("TotalEmployees").OptionsColumn.ReadOnly = False

            GridView1.Columns("FTE").OptionsColumn.AllowEdit = True
            GridView1.Columns("FTE").OptionsColumn.AllowFocus = True
            GridView1.Columns("FTE").OptionsColumn.ReadOnly = False
            ' StaffTypeID is written explicitly because the editor's new value is not yet stored
            ' in the row while this event runs.
            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "StaffTypeID", sender.editvalue)

        Else

            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "IsProvider", "False")
            GridView1.Columns("IsProvider").OptionsColumn.AllowEdit = False
            GridView1.Columns("IsProvider").OptionsColumn.AllowFocus = False
            GridView1.Columns("IsProvider").OptionsColumn.ReadOnly = True
            GridView1.Columns("TotalEmployees").OptionsColumn.AllowEdit = True
            GridView1.Columns("TotalEmployees").OptionsColumn.AllowFocus = True
            GridView1.Columns("TotalEmployees").OptionsColumn.ReadOnly = False

            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "StaffTypeID", sender.editvalue)


        End If


    End Sub

    Private Sub TotalEmployees_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridView1.ShowingEditor
        If GridView1.FocusedColumn Is GridView1.Columns("TotalEmployees") Then
            Dim provider As Object = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "IsProvider")
            e.Cancel = provider IsNot Nothing AndAlso Not IsDBNull(provider) AndAlso CBool(provider)
        End If
    End Sub

    ''' <summary>
    ''' Runs before the lookup accepts a new year. It moves the fiscal year and sets the grid
    ''' caption to "&lt;StartYear&gt; Staffing Mix (&lt;start&gt; to &lt;end&gt;)". If the new year
    ''' has no staff rows, FormCopyData asks what to do: Yes with RadioCopy 1 copies rows from the
    ''' chosen year, Yes with any other choice continues with an empty year, and any other answer
    ''' cancels the change and keeps the old year.
    ''' </summary>
    Private Sub devLookUpEditYear_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles devLookUpEditYear.EditValueChanging
        ShowLoadingMessage(True)
        If Not e.NewValue Is Nothing Then


            Dim year As Integer = e.NewValue

            ' Years that already hold rows switch without any prompt.
            If ToolInstance.DB.StaffDataExists(year, 1) Then

            Else
                Dim copyform As FormCopyData
                copyform = New FormCopyData(FormCopyData.DataType.staffmix, year, ToolInstance.DB)

                If copyform.ShowDialog = Windows.Forms.DialogResult.Yes Then
                    If copyform.RadioCopy.EditValue = 1 Then

                        Dim copyyear As Integer = copyform.devLookUpEditCopyYear.EditValue

                        ToolInstance.DB.AddStaff(year, copyyear, 1)
                    End If

                    ' Set after both Yes paths so the reload does not start per-row checks on rows
                    ' the user has not touched.
                    yearcopy = True

                Else
                    e.Cancel = True

                End If
                copyform.Dispose()
            End If

            If Not e.Cancel Then
                _fiscalYear.SetFiscalYear(year)

                Dim tText As String = (_fiscalYear.StartYear.ToString + " Staffing Mix (" + _fiscalYear.StartDateAsMonthYearString + " to " + _fiscalYear.EndDateAsMonthYearString + ")")
                devGrid.DefaultView.ViewCaption = tText
            End If
        End If

        ShowLoadingMessage(False)
    End Sub

    ''' <summary>
    ''' Runs after a year change the Changing handler did not cancel. SaveData must come before
    ''' previousYear is updated; otherwise the old year's grid rows would be written under the new
    ''' year.
    ''' </summary>
    Private Sub devLookUpEditYear_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles devLookUpEditYear.EditValueChanged
        ShowLoadingMessage(True)

        If devLookUpEditYear.EditValue Is Nothing Then

        Else


            SaveData()
            previousYear = devLookUpEditYear.EditValue
            devGrid.DataSource = ToolInstance.DB.GetStaffData(devLookUpEditYear.EditValue, 1)
            yearcopy = True

        End If

        ShowLoadingMessage(False)

    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes the focused row. A saved row (StaffID 0 or more) is
    ''' refused when GetStaffStatus is True; otherwise it is deleted in the database and then in the
    ''' grid. A row with no StaffID is removed from the grid only.
    ''' </summary>
    Private Sub record_delete(ByVal sender As Object, ByVal e As EventArgs) Handles RepositoryItemHyperLinkEdit1.Click

        Dim result As DialogResult = ShowMessage(Common.Tools.ContinuousImprovement, "Are you sure you want to delete the record?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

        If result = DialogResult.Yes Then
            Dim staffId As Integer

            If IsDBNull(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "StaffID")) Then

                staffId = -1
            Else

                staffId = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "StaffID")

            End If

            If staffId >= 0 Then

                If ToolInstance.DB.GetStaffStatus(staffId) Then
                    ShowMessage(Common.Tools.ContinuousImprovement, "The record is associated with the performance data. It cannot be deleted", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Else

                    ' Set before the row is removed so the focus change caused by deleting it does
                    ' not check a neighbouring row.
                    yearcopy = True
                    ToolInstance.DB.DeleteStaffData(staffId)
                    GridView1.DeleteSelectedRows()
                End If
            Else

                yearcopy = True
                GridView1.DeleteSelectedRows()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The help link is shown only while the host's help panel is hidden, so help is never offered
    ''' twice on screen.
    ''' </summary>
    Private Sub ShowHideHelpLink(ByVal sender As Object, ByVal e As ToolControl.HelpPanelVisibilityChangedArgs) Handles MyBase.ToolInstanceHelpPanelVisibilityChanged

        If e.HelpPanelVisible = False Then
            lblHelpLink.Visible = True
        Else
            lblHelpLink.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Opens the same help topic set in the Load handler.
    ''' </summary>
    Private Sub lblHelpLink_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHelpLink.Click

        ToolInstance.DisplayHelp("help_practice_staffing", "Staffing Mix")

    End Sub

End Class
