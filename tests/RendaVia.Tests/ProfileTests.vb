' The Practice Profile and Practice Goal Setting tools, opened from the home tiles as the user opens them, and the
' grid behaviour their pages rest on.
<Collection("Program")>
Public Class ProfileTests

    ' Opens the tool behind a home tile in a running FormMain, runs steps with the tool, closes without the prompt.
    Private Shared Sub WithTool(tile As Func(Of Home_Screen, DevExpress.XtraEditors.TileItem), steps As Action(Of ToolControl))
        TestSupport.FreshDataFolders()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Application.DoEvents() ' the home screen is painted before the user clicks a tile
                                      tile(CType(main.pnlTool.Controls(0), Home_Screen)).PerformItemClick()
                                      Application.DoEvents()
                                      steps(CType(main.pnlTool.Controls(0), ToolControl))
                                  End Sub)
    End Sub

    ' Clicks a button of the tool's bottom bar (navigation: 0 Previous, 1 Next).
    Private Shared Sub Press(panel As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel, index As Integer)
        panel.Controls.OfType(Of Button)().ElementAt(index).PerformClick()
        Application.DoEvents()
    End Sub

    ' Clicks the section of the tool's menu that carries this title.
    Private Shared Sub Section(tool As ToolControl, title As String)
        Dim label = tool.ToolSectionMenuControl1.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.Cast(Of Control)().Concat({c})).First(Function(c) Trim(c.Text) = title)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(label, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Private Shared Function Grid(c As Control) As DataGridView
        Return If(TryCast(c, DataGridView), c.Controls.Cast(Of Control).Select(Function(x) Grid(x)).FirstOrDefault(Function(x) x IsNot Nothing))
    End Function

    ' Types text into the cell of the given display row and field, as the user does: select, edit, leave the cell.
    Private Shared Sub TypeCell(gridControl As Control, row As Integer, field As String, text As String)
        Dim dgv = Grid(gridControl)
        Dim col = dgv.Columns.Cast(Of DataGridViewColumn).First(Function(c) CType(c.Tag, DevExpress.XtraGrid.Columns.GridColumn).FieldName = field)
        dgv.Focus()
        dgv.CurrentCell = dgv.Rows(row).Cells(col.Index)
        dgv.BeginEdit(True)
        Application.DoEvents() ' on the new-item row the grid adds a row and moves there
        If Not dgv.IsCurrentCellInEditMode Then dgv.BeginEdit(True)
        If TypeOf dgv.EditingControl Is ComboBox Then
            Dim combo = DirectCast(dgv.EditingControl, ComboBox)
            combo.SelectedIndex = combo.FindStringExact(text)
        ElseIf TypeOf dgv.CurrentCell Is DataGridViewCheckBoxCell Then
            dgv.CurrentCell.Value = CBool(text)
        Else
            dgv.EditingControl.Text = text
            dgv.NotifyCurrentCellDirty(True)
        End If
        dgv.EndEdit()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub AStaffRowTypedInTheStaffingGridReachesTheStaffTable()
        WithTool(Function(h) h.TileItemPracticeProfile,
                 Sub(tool)
                     Dim seen = TestSupport.Answering(DialogResult.OK, Sub()
                     Section(tool, "Staffing Mix")
                     Dim page = Assert.IsType(Of CommonStepStaffMix)(tool.LoadedStep)
                     page.devLookUpEditYear.EditValue = 2022
                     TypeCell(page.devGrid, 0, "StaffName", "Ann Lee")
                     TypeCell(page.devGrid, 1, "StaffTypeID", "Nurse")
                     TypeCell(page.devGrid, 1, "TotalEmployees", "2")
                     TypeCell(page.devGrid, 1, "FTE", "1.5")
                     Press(tool.ButtonPanelNavigation, 1)
                     End Sub)
                     Assert.Empty(seen)
                     Assert.IsType(Of CommonStepPatients)(tool.LoadedStep)
                     Using db As New DB
                         Dim staff = db.GetStaffData(2022, 1)
                         Assert.Equal({"Ann Lee"}, staff.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("StaffName"))))
                     End Using
                 End Sub)
    End Sub

End Class
