' The Practice Profile and Practice Goal Setting tools, opened from the home tiles as the user opens them, and the
' grid behaviour their pages rest on.
<Collection("Program")>
Public Class ProfileTests

    ' Opens the tool behind a home tile in a running FormMain, runs steps with the tool, closes without the prompt.
    Friend Shared Sub WithTool(tile As Func(Of Home_Screen, DevExpress.XtraEditors.TileItem), steps As Action(Of ToolControl), Optional fresh As Boolean = True)
        ' Tests that seed the database before opening the tool call FreshDataFolders themselves
        ' and pass fresh:=False, so the data they seeded is not reset again here.
        If fresh Then TestSupport.FreshDataFolders()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Application.DoEvents() ' the home screen is painted before the user clicks a tile
                                      tile(CType(main.pnlTool.Controls(0), Home_Screen)).PerformItemClick()
                                      Application.DoEvents()
                                      steps(CType(main.pnlTool.Controls(0), ToolControl))
                                  End Sub)
    End Sub

    ' Clicks a button of the tool's bottom bar (navigation: 0 Previous, 1 Next).
    Friend Shared Sub Press(panel As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel, index As Integer)
        ' The index counts only the Button children, in the panel's control order. Any other
        ' control types in the panel are skipped. A missing index throws
        ' ArgumentOutOfRangeException instead of clicking the wrong button.
        panel.Controls.OfType(Of Button)().ElementAt(index).PerformClick()
        Application.DoEvents()
    End Sub

    ' Clicks the section of the tool's menu that carries this title.
    Friend Shared Sub Section(tool As ToolControl, title As String)
        ' The search looks at two levels: each child of the menu, then that child's own children,
        ' with the children listed before the container itself. This finds a title label nested
        ' one level down. Trim ignores padding around the text. If no title matches, First throws
        ' InvalidOperationException.
        Dim label = tool.ToolSectionMenuControl1.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.Cast(Of Control)().Concat({c})).First(Function(c) Trim(c.Text) = title)
        ' Control.OnClick is protected, and a label has no PerformClick. So it is called through
        ' reflection, which raises the same Click event the menu handles for a mouse click.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(label, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' This is a depth-first search. It returns the control itself if it is a DataGridView.
    ''' Otherwise it returns the first one found among its descendants, in control order, or Nothing
    ''' if there is none.
    ''' </summary>
    Private Shared Function Grid(c As Control) As DataGridView
        Return If(TryCast(c, DataGridView), c.Controls.Cast(Of Control).Select(Function(x) Grid(x)).FirstOrDefault(Function(x) x IsNot Nothing))
    End Function

    ' The grid's display row whose cell in field shows text.
    Private Shared Function RowOf(gridControl As Control, field As String, text As String) As Integer
        Dim dgv = Grid(gridControl)
        ' Each display column is matched to a data field through the GridColumn held in its Tag. A
        ' column whose Tag holds no GridColumn makes the FieldName read fail.
        Dim col = dgv.Columns.Cast(Of DataGridViewColumn).First(Function(c) CType(c.Tag, DevExpress.XtraGrid.Columns.GridColumn).FieldName = field)
        ' Convert.ToString turns Nothing or DBNull into an empty string, so empty cells can be
        ' compared without throwing. The result is a display row index, not a data row handle.
        Return dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells(col.Index).Value) = text).Index
    End Function

    ' Runs action while a dialog of type T that opens is handled by answer (which closes it).
    Friend Shared Sub Handling(Of T As Form)(answer As Action(Of T), action As Action)
        ' This is the Windows Forms timer, so its Tick runs on the UI thread. It fires whenever a
        ' message loop is pumping, including the loop a modal dialog runs inside action.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                       ' The timer is stopped before answer runs, so answer is
                                       ' called at most once. The requirement that answer closes
                                       ' the dialog matters because action cannot return while a
                                       ' modal dialog stays open. Only visible forms are taken, so
                                       ' a hidden instance of T is ignored.
                                       If f IsNot Nothing Then timer.Stop() : answer(f)
                                   End Sub
            timer.Start()
            ' If no dialog of type T shows while action runs, answer is never called and the timer
            ' is disposed when Using ends.
            action()
        End Using
    End Sub

    ' Types text into the cell of the given display row and field, as the user does: select, edit, leave the cell.
    Private Shared Sub TypeCell(gridControl As Control, row As Integer, field As String, text As String)
        Dim dgv = Grid(gridControl)
        Dim col = dgv.Columns.Cast(Of DataGridViewColumn).First(Function(c) CType(c.Tag, DevExpress.XtraGrid.Columns.GridColumn).FieldName = field)
        ' The grid is focused before the cell is set, so that editing and the row validation that
        ' follows run as they do when the user clicks into the grid.
        dgv.Focus()
        dgv.CurrentCell = dgv.Rows(row).Cells(col.Index)
        dgv.BeginEdit(True)
        Application.DoEvents() ' on the new-item row the grid adds a row and moves there
        ' Moving to a newly added row can end the edit that BeginEdit started. In that case edit
        ' mode is entered again on the new current cell.
        If Not dgv.IsCurrentCellInEditMode Then dgv.BeginEdit(True)
        If TypeOf dgv.EditingControl Is ComboBox Then
            Dim combo = DirectCast(dgv.EditingControl, ComboBox)
            ' FindStringExact returns -1 when no item matches. That clears the selection, so an
            ' unknown text leaves the cell empty instead of throwing.
            combo.SelectedIndex = combo.FindStringExact(text)
        ElseIf TypeOf dgv.CurrentCell Is DataGridViewCheckBoxCell Then
            ' Check box cells take a Boolean directly. The text must convert with CBool, for
            ' example "True".
            dgv.CurrentCell.Value = CBool(text)
        Else
            dgv.EditingControl.Text = text
            ' Marking the cell dirty makes EndEdit commit the text that was set into the editing
            ' control.
            dgv.NotifyCurrentCellDirty(True)
        End If
        dgv.EndEdit()
        ' Pumping messages after EndEdit lets the grid's commit and validation handlers run before
        ' the next step reads or edits the grid.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub AStaffRowTypedInTheStaffingGridReachesTheStaffTable()
        WithTool(Function(h) h.TileItemPracticeProfile,
                 Sub(tool)
                     ' Answering returns each message shown during the call as "caption|text",
                     ' with each one answered OK. The list stays empty if no message is shown at
                     ' any point from opening the section to pressing Next.
                     Dim seen = TestSupport.Answering(DialogResult.OK, Sub()
                     Section(tool, "Staffing Mix")
                     Dim page = Assert.IsType(Of CommonStepStaffMix)(tool.LoadedStep)
                     ' At 1280 pixels, the width the program maximizes to here, the help panel shows beside the page, which
                     ' keeps the width the tool sets.
                     tool.FindForm().Width = 1280
                     Application.DoEvents()
                     Assert.True(tool.SplitContainerControl1.Panel2.Visible)
                     ' 715 is the page width checked at this form width.
                     Assert.Equal(715, page.Width)
                     page.devLookUpEditYear.EditValue = 2022 ' the year list runs 2012-2022
                     TypeCell(page.devGrid, 0, "StaffName", "Ann Lee")
                     ' Row 0 is the new-item row where the name was typed. The row that was added
                     ' now shows at display row 1, so the remaining fields are typed there.
                     TypeCell(page.devGrid, 1, "StaffTypeID", "Nurse")
                     TypeCell(page.devGrid, 1, "TotalEmployees", "2")
                     TypeCell(page.devGrid, 1, "FTE", "1.5")
                     page.devLookUpEditYear.EditValue = 2021 ' another year: the row is saved and the new rows are shown unchecked
                     Press(tool.ButtonPanelNavigation, 1)
                     End Sub)
                     ' With no message shown, pressing Next was accepted and moved on to the
                     ' Patient Mix page.
                     Assert.Empty(seen)
                     Assert.IsType(Of CommonStepPatients)(tool.LoadedStep)
                     Using db As New DB
                         Dim staff = db.GetStaffData(2022, 1)
                         Assert.Equal({"Ann Lee"}, staff.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("StaffName"))))
                     End Using
                 End Sub)
    End Sub

    <Fact>
    Public Sub ContactInformationTypedIsSavedAndShownAgainOnReopening()
        WithTool(Function(h) h.TileItemPracticeProfile,
                 Sub(tool)
                     ' The tool opens on a page before Contact Information, so one Next press
                     ' reaches it.
                     Press(tool.ButtonPanelNavigation, 1)
                     Dim page = Assert.IsType(Of CommonStepContactInformation)(tool.LoadedStep)
                     Dim asked = TestSupport.Answering(DialogResult.OK, Sub() Press(tool.ButtonPanelNavigation, 1))
                     ' Both missing fields are reported in one message, in this order, and Next is
                     ' refused.
                     Assert.Equal({"Practice Transformation Toolkit|Practice name is required." & vbNewLine & "Service area is required." & vbNewLine}, asked)
                     page.txtPracticeName.EditValue = "Lakeside FP"
                     page.txtCity.EditValue = "Springfield"
                     page.cmbState.EditValue = "Arizona"
                     page.RadioGroupServiceArea.EditValue = "Rural"
                     Press(tool.ButtonPanelNavigation, 1)
                     Assert.IsType(Of CommonStepOperational)(tool.LoadedStep)
                     ' Going back reloads the page, so the assertions read what was stored, not
                     ' what was left in the editors.
                     Press(tool.ButtonPanelNavigation, 0)
                     page = Assert.IsType(Of CommonStepContactInformation)(tool.LoadedStep)
                     Assert.Equal({"Lakeside FP", "Springfield", "Arizona", "Rural"}, {page.txtPracticeName.Text, page.txtCity.Text, CStr(page.cmbState.EditValue), CStr(page.RadioGroupServiceArea.EditValue)})
                     Assert.Equal("Lakeside FP", tool.DB.GetPracticeName(1))
                 End Sub)
    End Sub

    <Fact>
    Public Sub ANewStaffYearIsCopiedFromAnotherYearThroughTheAddYearDialog()
        TestSupport.FreshDataFolders()
        Using db As New DB
            ' The seed row for 2021 gives the Add Year dialog a year to copy from.
            db.SaveUpdateStaff(-1, 2021, 4, "Ann Lee", True, Nothing, Nothing, 2, 1.5, 1)
        End Using
        WithTool(Function(h) h.TileItemPracticeProfile,
                 Sub(tool)
                     ' FormCopyData opens while the Staffing Mix section is being entered. The
                     ' handler picks 2021 as the source and adds the year, and that closes the
                     ' dialog.
                     Handling(Of FormCopyData)(Sub(f)
                                                   f.devLookUpEditCopyYear.EditValue = 2021
                                                   f.devButtonAddYear.PerformClick()
                                               End Sub, Sub() Section(tool, "Staffing Mix"))
                     Dim page = Assert.IsType(Of CommonStepStaffMix)(tool.LoadedStep)
                     Assert.Equal("Ann Lee", page.GridView1.GetRowCellValue(0, "StaffName"))
                 End Sub, fresh:=False)
        Using db As New DB
            ' The copied staff row is stored under the current year.
            Assert.Equal({"Ann Lee"}, db.GetStaffData(Today.Year, 1).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("StaffName"))))
        End Using
    End Sub

    <Fact>
    Public Sub LeavingAnIncompleteStaffRowIsRefusedAndFocusReturnsToIt()
        WithTool(Function(h) h.TileItemPracticeProfile,
                 Sub(tool)
                     Section(tool, "Staffing Mix")
                     Dim page = Assert.IsType(Of CommonStepStaffMix)(tool.LoadedStep)
                     TypeCell(page.devGrid, 0, "StaffName", "Ann Lee")
                     ' Moving focus to the new-item row leaves a row that has only a name. That
                     ' row's validation shows one message naming both missing fields.
                     Dim asked = TestSupport.Answering(DialogResult.OK, Sub() page.GridView1.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle)
                     Assert.Equal({"Practice Profile Tool|The staff type is required." & vbNewLine & "The total staff number is required." & vbNewLine}, asked)
                     ' After the message is answered, focus returns to handle 0, the row that was
                     ' being edited.
                     Assert.Equal(0, page.GridView1.FocusedRowHandle)
                 End Sub)
    End Sub

    <Fact>
    Public Sub APractitionerRowLocksItsOwnTotalEmployeesOnly()
        WithTool(Function(h) h.TileItemPracticeProfile,
                 Sub(tool)
                     Section(tool, "Staffing Mix")
                     Dim page = Assert.IsType(Of CommonStepStaffMix)(tool.LoadedStep)
                     ' Ann gets a total of 2 typed in. Bob, the Practitioner, gets no total typed
                     ' (Nothing), so the loop skips the total cell for him.
                     For Each staff In {({"Ann Lee", "Nurse", "2"}), ({"Bob Roe", "Practitioner", Nothing})}
                         TypeCell(page.devGrid, 0, "StaffName", staff(0))
                         ' The row is looked up by name again after each edit, because adding a
                         ' row moves it away from the new-item row at display row 0.
                         TypeCell(page.devGrid, RowOf(page.devGrid, "StaffName", staff(0)), "StaffTypeID", staff(1))
                         If staff(2) IsNot Nothing Then TypeCell(page.devGrid, RowOf(page.devGrid, "StaffName", staff(0)), "TotalEmployees", staff(2))
                         TypeCell(page.devGrid, RowOf(page.devGrid, "StaffName", staff(0)), "FTE", "1")
                     Next
                     ' Changing Ann's total after Bob is added shows that a Nurse row's total
                     ' stays editable.
                     TypeCell(page.devGrid, RowOf(page.devGrid, "StaffName", "Ann Lee"), "TotalEmployees", "3")
                     Dim dgv = Grid(page.devGrid)
                     Dim cell = Function(name As String) dgv.Rows(RowOf(page.devGrid, "StaffName", name)).Cells(dgv.Columns.Cast(Of DataGridViewColumn).First(Function(c) CType(c.Tag, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "TotalEmployees").Index)
                     ' Bob's total shows 1 even though none was typed for him.
                     Assert.Equal({"3", "1"}, {Convert.ToString(cell("Ann Lee").Value), Convert.ToString(cell("Bob Roe").Value)})
                     dgv.CurrentCell = cell("Bob Roe")
                     ' BeginEdit returns False because Bob's total cell is read-only.
                     Assert.False(dgv.BeginEdit(True))
                 End Sub)
    End Sub

    <Fact>
    Public Sub MovingFromAnIncompleteStaffRowToAnotherIncompleteRowAsksOnceAndStays()
        TestSupport.FreshDataFolders()
        Using db As New DB
            ' Ann's row is seeded for the current year, so it is already in the grid when the
            ' section opens.
            db.SaveUpdateStaff(-1, Today.Year, 4, "Ann Lee", True, Nothing, Nothing, 3, 5, 1)
        End Using
        WithTool(Function(h) h.TileItemPracticeProfile,
                 Sub(tool)
                     Section(tool, "Staffing Mix")
                     Dim page = Assert.IsType(Of CommonStepStaffMix)(tool.LoadedStep), view = page.GridView1
                     TypeCell(page.devGrid, 0, "StaffName", "Cy")
                     ' This searches data row handles from 0 to DataRowCount - 1 by name. It
                     ' throws if the name is absent.
                     Dim handle = Function(name As String) Enumerable.Range(0, view.DataRowCount).First(Function(h) CStr(view.GetRowCellValue(h, "StaffName")) = name)
                     ' Each message is answered OK; should focus go back and forth, the third makes Ann's row valid to end it.
                     Dim asked = 0
                     Using timer As New Timer With {.Interval = 50}
                         AddHandler timer.Tick, Sub()
                                                    ' Only modal forms that are visible and still have
                                                    ' no result are counted. A form already answered is
                                                    ' not counted again on a later tick. ToList copies
                                                    ' the forms so OpenForms can change while they
                                                    ' close.
                                                    For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible AndAlso x.DialogResult = DialogResult.None).ToList()
                                                        asked += 1
                                                        If asked = 3 Then view.SetRowCellValue(handle("Ann Lee"), "FTE", 1)
                                                        ' Setting DialogResult on a modal form closes it and
                                                        ' lets the call that showed it return.
                                                        f.DialogResult = DialogResult.OK
                                                    Next
                                                End Sub
                         timer.Start()
                         ' The focus change runs validation of Cy's incomplete row synchronously.
                         ' Any message it shows is answered by the timer inside this call.
                         view.FocusedRowHandle = handle("Ann Lee")
                     End Using
                     ' One message is counted, so the step on the third message was never reached.
                     ' Focus stayed on Cy's row without going back and forth.
                     Assert.Equal(1, asked)
                     Assert.Equal(handle("Cy"), view.FocusedRowHandle)
                 End Sub, fresh:=False)
    End Sub

    <Fact>
    Public Sub AGoalTypedInTheGoalGridIsShownAsAPercentTicksTrackAndIsSaved()
        WithTool(Function(h) h.TileItemGoalSetting,
                 Sub(tool)
                     Press(tool.ButtonPanelNavigation, 1)
                     ' Two Next presses from the opening page reach the goal entry page.
                     Press(tool.ButtonPanelNavigation, 1)
                     Dim page = Assert.IsType(Of CommonStepGoalSettingEntry)(tool.LoadedStep)
                     TypeCell(page.devGrid, RowOf(page.devGrid, "Measure", "Increase collections"), "Goal", "90")
                     Dim h = page.GridView1.FocusedRowHandle
                     Assert.Equal("Increase collections", page.GridView1.GetRowCellValue(h, "Measure"))
                     ' Typing a goal marks the row's IsSelected on its own.
                     Assert.True(CBool(page.GridView1.GetRowCellValue(h, "IsSelected")))
                     ' The stored value is 90, and the display text adds the percent sign.
                     Assert.Equal("90%", page.GridView1.GetRowCellDisplayText(h, "Goal"))
                     Press(tool.ButtonPanelNavigation, 1)
                     Assert.IsType(Of GoalSettingStepPage)(tool.LoadedStep)
                     ' Single checks that exactly one row for the current year has a goal. This
                     ' shows that only the typed goal was saved.
                     Dim saved = tool.DB.GetGoalSettingData(Today.Year).Rows.Cast(Of DataRow).Single(Function(r) Not IsDBNull(r("Goal")))
                     Assert.Equal({"Increase collections", "90", "True"}, {CStr(saved("Measure")), CStr(saved("Goal")), CStr(CBool(saved("IsSelected")))})
                     Assert.Equal(1, tool.DB.GetSelectedGoalCount(Today.Year))
                 End Sub)
    End Sub

    <Fact>
    Public Sub FocusMovedOntoAGoalGroupRowGoesOnToADataRow()
        WithTool(Function(h) h.TileItemGoalSetting,
                 Sub(tool)
                     Section(tool, "Goal Setting")
                     Press(tool.ButtonPanelNavigation, 1)
                     ' From the Goal Setting section, one Next press reaches the entry page.
                     Dim view = Assert.IsType(Of CommonStepGoalSettingEntry)(tool.LoadedStep).GridView1
                     view.FocusedRowHandle = 0
                     Dim group = -1
                     ' Group rows have negative handles. The loop walks handles -1, -2, and so on
                     ' until it finds a group row shown below data row 0.
                     While Not view.IsGroupRow(group) OrElse view.GetVisibleIndex(group) < view.GetVisibleIndex(0)
                         group -= 1
                     End While
                     view.FocusedRowHandle = group
                     ' Focus put on that group row moves on to data row handle 1.
                     Assert.Equal(1, view.FocusedRowHandle)
                 End Sub)
    End Sub

    <Fact>
    Public Sub PatientCountsTypedAreSavedAndShownAgainOnReopening()
        WithTool(Function(h) h.TileItemPracticeProfile,
                 Sub(tool)
                     Section(tool, "Patient Mix")
                     Dim page = Assert.IsType(Of CommonStepPatients)(tool.LoadedStep)
                     page.devLookUpEditYear.EditValue = 2022
                     page.SpinEditBirthTo9.EditValue = 120
                     Press(tool.ButtonPanelNavigation, 1)
                     Assert.IsType(Of CommonStepDiseasesAndConditions)(tool.LoadedStep)
                     Press(tool.ButtonPanelNavigation, 0)
                     page = Assert.IsType(Of CommonStepPatients)(tool.LoadedStep)
                     ' The year is chosen again before reading, so the value is read for 2022, the
                     ' year it was entered under.
                     page.devLookUpEditYear.EditValue = 2022
                     Assert.Equal(120, CInt(page.SpinEditBirthTo9.EditValue))
                 End Sub)
    End Sub

    <Fact>
    Public Sub APayerMixNotTotallingAHundredIsRefusedAndOneThatDoesIsSaved()
        WithTool(Function(h) h.TileItemPracticeProfile,
                 Sub(tool)
                     Section(tool, "Payer Mix and Incentives")
                     Dim page = Assert.IsType(Of CommonStepPayerMix)(tool.LoadedStep)
                     ' Indemnity at 90 with nothing else entered totals 90, not 100.
                     Driving.TypeAndLeave(page.SpinEditIndemnity, "90")
                     Dim asked = TestSupport.Answering(DialogResult.OK, Sub() Press(tool.ButtonPanelNavigation, 1))
                     Assert.Contains("Please specify a payer mix that equals 100%.", asked.Single())
                     ' After the refusal the same page instance stays loaded.
                     Assert.Same(page, tool.LoadedStep)
                     Driving.TypeAndLeave(page.SpinEditPPO, "5")
                     Driving.TypeAndLeave(page.SpinEditHMO, "5")
                     ' 90 + 5 + 5 totals 100. No message is shown, and the entries are stored as
                     ' responses.
                     Assert.Empty(TestSupport.Answering(DialogResult.OK, Sub() Press(tool.ButtonPanelNavigation, 1)))
                     Assert.Equal("5", tool.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "payers_hmo", 1))
                 End Sub)
    End Sub

    <Fact>
    Public Sub TheCompletePageMarksTheProfileToolCompleted()
        WithTool(Function(h) h.TileItemPracticeProfile,
                 Sub(tool)
                     Section(tool, "Complete")
                     Assert.IsType(Of PracticeProfileStepComplete)(tool.LoadedStep)
                     ' Just opening the Complete page stores "1" under the completed key for the
                     ' Practice Profile tool.
                     Assert.Equal("1", tool.DB.GetResponse(Common.Tools.PracticeProfile, Common.toolCompleted))
                 End Sub)
    End Sub

    <Fact>
    Public Sub AnOtherConditionWithoutSpecifyIsRefusedAndItsSpecifyIsKeptOnReopening()
        WithTool(Function(h) h.TileItemPracticeProfile,
                 Sub(tool)
                     Section(tool, "Diseases and Conditions")
                     Dim page = Assert.IsType(Of CommonStepDiseasesAndConditions)(tool.LoadedStep)
                     Dim list = CType(page.devLookupDisease1.Properties.DataSource, DataTable)
                     ' The lookup's value for "Other" is found through its DisplayMember and
                     ' ValueMember in the DataTable, as choosing it from the list does. Single
                     ' throws unless exactly one row shows "Other".
                     page.devLookupDisease1.EditValue = list.Rows.Cast(Of DataRow).Single(Function(r) CStr(r(page.devLookupDisease1.Properties.DisplayMember)) = "Other")(page.devLookupDisease1.Properties.ValueMember)
                     Dim asked = TestSupport.Answering(DialogResult.OK, Sub() Press(tool.ButtonPanelNavigation, 1))
                     Assert.Contains("Please enter a value for Specify for the first condition.", asked.Single())
                     Assert.Same(page, tool.LoadedStep)
                     ' Once Specify is filled, the next Next press is accepted and leaves the
                     ' page. Previous then reloads it.
                     Driving.TypeAndLeave(page.txtSpecialityOther, "Asthma")
                     Press(tool.ButtonPanelNavigation, 1)
                     Press(tool.ButtonPanelNavigation, 0)
                     page = Assert.IsType(Of CommonStepDiseasesAndConditions)(tool.LoadedStep)
                     ' On reopening, the stored Other choice leaves the Specify field enabled.
                     Assert.True(page.txtSpecialityOther.Enabled)
                     Assert.Equal("Asthma", page.txtSpecialityOther.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub TheGoalCellsChartButtonOpensTheMeasuresChart()
        WithTool(Function(h) h.TileItemGoalSetting,
                 Sub(tool)
                     Section(tool, "Goal Setting")
                     Press(tool.ButtonPanelNavigation, 1)
                     Dim page = Assert.IsType(Of CommonStepGoalSettingEntry)(tool.LoadedStep)
                     Dim dgv = Grid(page.devGrid)
                     Dim row = RowOf(page.devGrid, "Measure", "Increase collections")
                     Dim col = dgv.Columns.Cast(Of DataGridViewColumn).First(Function(c) CType(c.Tag, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "Goal").Index
                     dgv.CurrentCell = dgv.Rows(row).Cells(col)
                     ' The rectangle is relative to the grid. The click below uses cell-relative
                     ' coordinates: 5 pixels in from the right edge and at mid height.
                     Dim cell = dgv.GetCellDisplayRectangle(col, row, False)
                     Dim chart As FormPopupChart = Nothing
                     Handling(Of FormPopupChart)(Sub(f)
                                                     chart = f
                                                     f.Close()
                                                 End Sub,
                                                 Sub() GetType(DataGridView).GetMethod("OnCellMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dgv, {New DataGridViewCellMouseEventArgs(col, row, cell.Width - 5, cell.Height \ 2, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))}))
                     ' Handling only sees forms while the click call is still running. So chart is
                     ' set only when the popup is still open during that call, as it is when a
                     ' dialog's own message loop keeps the call from returning.
                     Assert.NotNull(chart)
                 End Sub)
    End Sub

End Class
