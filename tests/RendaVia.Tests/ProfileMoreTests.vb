' More of the Practice Profile and Goal Setting pages (operational information, priorities, staffing and goal grids'
' print, export, delete and filters) and the Practice Readiness results grid, driven from the home tiles.
<Collection("Program")>
Public Class ProfileMoreTests

    ' ---- Practice Profile: operational information and priorities ----

    <Fact>
    Public Sub OperationalInformationIsRequiredThenSavedAndShownAgain()
        ' WithTool opens the tool from the tile the function picks. Going by the assertions,
        ' navigation button 1 moves forward and button 0 moves back.
        ProfileTests.WithTool(Function(h) h.TileItemPracticeProfile,
                 Sub(tool)
                     ProfileTests.Section(tool, "Operational Information")
                     Dim page = Assert.IsType(Of CommonStepOperational)(tool.LoadedStep)
                     page.chkSpecialityOther.Checked = True
                     ' Both missing fields are reported together in a single message box, which
                     ' Single enforces.
                     Dim asked = TestSupport.Answering(DialogResult.OK, Sub() ProfileTests.Press(tool.ButtonPanelNavigation, 1)).Single()
                     Assert.Contains("Please specify an organization type.", asked)
                     Assert.Contains("Please specify an other speciality.", asked)
                     ' Same means the failed check kept this very page instance loaded.
                     Assert.Same(page, tool.LoadedStep)
                     ' The value is taken from the first row of the lookup's own data source, so
                     ' no ID is written into the test.
                     page.cmbOrganizationType.EditValue = CType(page.cmbOrganizationType.Properties.DataSource, DataTable).Rows(0)(page.cmbOrganizationType.Properties.ValueMember)
                     page.txtSpecialityOther.Text = "Sports medicine"
                     page.chkServiceLaboratory.Checked = True
                     page.devLookupFiscalStartMonth.EditValue = 7
                     ' Moving back to Contact Information leaves the page, and the reload below
                     ' shows the values were saved on the way out.
                     ProfileTests.Press(tool.ButtonPanelNavigation, 0)
                     Assert.IsType(Of CommonStepContactInformation)(tool.LoadedStep)
                     ProfileTests.Section(tool, "Operational Information")
                     page = Assert.IsType(Of CommonStepOperational)(tool.LoadedStep)
                     Assert.Equal({"Sports medicine", "True", "7"}, {page.txtSpecialityOther.Text, CStr(page.chkServiceLaboratory.Checked), CStr(page.devLookupFiscalStartMonth.EditValue)})
                     Assert.NotNull(page.cmbOrganizationType.EditValue)
                     ' The fiscal start month is also stored as a shared response, not only in the
                     ' page's own fields.
                     Assert.Equal("7", tool.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "fiscal_start_month", 1))
                 End Sub)
    End Sub

    <Fact>
    Public Sub PrioritiesAreRequiredThenSavedAndShownAgain()
        ProfileTests.WithTool(Function(h) h.TileItemPracticeProfile,
                 Sub(tool)
                     ProfileTests.Section(tool, "Priorities")
                     Dim page = Assert.IsType(Of CommonStepPriority)(tool.LoadedStep)
                     page.ChkPayforPerformance.Checked = True
                     Dim asked = TestSupport.Answering(DialogResult.OK, Sub() ProfileTests.Press(tool.ButtonPanelNavigation, 1)).Single()
                     ' The whole message is matched exactly, including the tool name before the
                     ' bar, a line break after each line and a space left before one of the
                     ' breaks.
                     Assert.Equal(Common.GetToolName(Common.Tools.PracticeProfile) & "|Please select where you are in your EHR implementation lifecycle." & vbNewLine &
                                  "Please select if you currently planning on upgrading or replacing your EHR. " & vbNewLine &
                                  "Please specify an other pay for performance program." & vbNewLine, asked)
                     ' Taking the items' own values keeps the test free of the radio groups'
                     ' stored codes.
                     page.RadioGroupPracticePriority.EditValue = page.RadioGroupPracticePriority.Properties.Items(1).Value
                     page.RadioGroupReplaceEHR.EditValue = page.RadioGroupReplaceEHR.Properties.Items(0).Value
                     page.txtPayForPerformanceOther.Text = "Blue plan"
                     ProfileTests.Press(tool.ButtonPanelNavigation, 1)
                     Assert.IsType(Of PracticeProfileStepComplete)(tool.LoadedStep)
                     ' Going back from Complete reloads Priorities, so the checks below read the
                     ' saved state.
                     ProfileTests.Press(tool.ButtonPanelNavigation, 0)
                     page = Assert.IsType(Of CommonStepPriority)(tool.LoadedStep)
                     Assert.Equal(page.RadioGroupPracticePriority.Properties.Items(1).Value, page.RadioGroupPracticePriority.EditValue)
                     Assert.Equal(page.RadioGroupReplaceEHR.Properties.Items(0).Value, page.RadioGroupReplaceEHR.EditValue)
                     Assert.Equal({"True", "Blue plan"}, {CStr(page.ChkPayforPerformance.Checked), page.txtPayForPerformanceOther.Text})
                 End Sub)
    End Sub

    <Fact>
    Public Sub AnOtherPrivateProgramAloneIsAcceptedAsTheIncentiveProgram()
        ProfileTests.WithTool(Function(h) h.TileItemPracticeProfile,
                 Sub(tool)
                     ProfileTests.Section(tool, "Priorities")
                     Dim page = Assert.IsType(Of CommonStepPriority)(tool.LoadedStep)
                     page.RadioGroupPracticePriority.EditValue = page.RadioGroupPracticePriority.Properties.Items(1).Value
                     page.RadioGroupReplaceEHR.EditValue = page.RadioGroupReplaceEHR.Properties.Items(0).Value
                     page.ChkOther.Checked = True
                     page.TxtOther.Text = "Blue plan"
                     ' Empty means no message box appeared at all, so the page accepted these
                     ' answers.
                     Assert.Empty(TestSupport.Answering(DialogResult.OK, Sub() ProfileTests.Press(tool.ButtonPanelNavigation, 1)))
                     Assert.IsType(Of PracticeProfileStepComplete)(tool.LoadedStep)
                 End Sub)
    End Sub

    ' ---- Practice Profile: the staffing grid ----

    ' The print is a table of every row (most are scrolled out of view), each name in full (cut off on screen), over pages.
    <Fact>
    Public Sub TheStaffingGridPrintsEveryRowInFullAndExportsItsRows()
        ' The folders are reset and seeded here, so WithTool is called with fresh set to False.
        TestSupport.FreshDataFolders()
        Using db As New DB
            For i = 1 To 40
                ' Forty rows, each with a long name. Only the first gets a start date, which the
                ' print must show as a short date.
                db.SaveUpdateStaff(-1, Today.Year, 4, "Ann Lee number " & i & " with a long name", True, If(i = 1, #3/2/2026#, Nothing), Nothing, 2, 1.5, 1)
            Next
        End Using
        ProfileTests.WithTool(Function(h) h.TileItemPracticeProfile,
                 Sub(tool)
                     ProfileTests.Section(tool, "Staffing Mix")
                     Assert.IsType(Of CommonStepStaffMix)(tool.LoadedStep)
                     ' The print must hold the first text, while the exported file must hold every
                     ' text listed.
                     Dim printed = PrintsAndExports(tool, "StaffingMix.xls", "Ann Lee", "Nurse", "3/2/2026")
                     Assert.DoesNotContain("12:00:00", printed) ' a start date shows as a short date
                     Assert.All(Enumerable.Range(1, 40), Sub(i) Assert.Contains("Ann Lee number " & i & " with a long name", printed))
                     ' The forty rows print over exactly two pages.
                     Assert.Contains("Pages: 2 of 2", printed)
                 End Sub, fresh:=False)
    End Sub

    <Fact>
    Public Sub AStaffRowsDeleteLinkDeletesItOnYes()
        TestSupport.FreshDataFolders()
        Using db As New DB
            db.SaveUpdateStaff(-1, Today.Year, 4, "Ann Lee", True, Nothing, Nothing, 2, 1.5, 1)
        End Using
        ProfileTests.WithTool(Function(h) h.TileItemPracticeProfile,
                 Sub(tool)
                     ProfileTests.Section(tool, "Staffing Mix")
                     Dim page = Assert.IsType(Of CommonStepStaffMix)(tool.LoadedStep)
                     Dim row = RowOf(page.devGrid, "StaffName", "Ann Lee")
                     ' No leaves the record in place, as the count of 1 below shows; the second
                     ' click then answers Yes.
                     TestSupport.Answering(DialogResult.No, Sub() ClickCell(page.devGrid, row, "rdelete"))
                     Assert.Equal(1, tool.DB.GetStaffData(Today.Year, 1).Rows.Count)
                     Assert.Equal({"Are you sure you want to delete the record?"},
                                  TestSupport.Answering(DialogResult.Yes, Sub() ClickCell(page.devGrid, row, "rdelete")).Select(Function(s) s.Split("|"c)(1)))
                     Assert.Equal(0, tool.DB.GetStaffData(Today.Year, 1).Rows.Count)
                     ' The grid must drop the row itself, not only the database.
                     Assert.False(Grid(page.devGrid).Rows.Cast(Of DataGridViewRow).Any(Function(r) r.Cells.Cast(Of DataGridViewCell).Any(Function(c) Equals(c.Value, "Ann Lee"))))
                 End Sub, fresh:=False)
    End Sub

    ' ---- Goal Setting: the goal grid ----

    <Fact>
    Public Sub TheGoalGridPrintsAPreviewAndExportsItsRows()
        ProfileTests.WithTool(Function(h) h.TileItemGoalSetting,
                 Sub(tool)
                     ProfileTests.Section(tool, "Goal Setting")
                     ' Going forward from the Goal Setting section leads to the goal entry page,
                     ' where the grid is.
                     ProfileTests.Press(tool.ButtonPanelNavigation, 1)
                     Assert.IsType(Of CommonStepGoalSettingEntry)(tool.LoadedStep)
                     PrintsAndExports(tool, "GoalSetting.xls", "Increase collections")
                 End Sub)
    End Sub

    <Fact>
    Public Sub TheGoalFilterButtonsShowTheirMeasuresAndUntickingAGoalAsksToRemoveIt()
        ProfileTests.WithTool(Function(h) h.TileItemGoalSetting,
                 Sub(tool)
                     ProfileTests.Section(tool, "Goal Setting")
                     ProfileTests.Press(tool.ButtonPanelNavigation, 1)
                     Dim page = Assert.IsType(Of CommonStepGoalSettingEntry)(tool.LoadedStep)
                     Dim view = page.GridView1
                     ' The unfiltered row count, which the filters below are measured against.
                     Dim all = view.DataRowCount
                     Dim measures = Function() Enumerable.Range(0, view.DataRowCount).Select(Function(h) CStr(view.GetRowCellValue(h, "Measure"))).ToList()
                     page.devCheckButtonFinancial.Checked = True
                     Dim financial = tool.DB.GetCIMeasureTypeID("Financial", False)
                     ' Financial must narrow the list, leaving at least one row but fewer than
                     ' all.
                     Assert.InRange(view.DataRowCount, 1, all - 1)
                     Assert.All(Enumerable.Range(0, view.DataRowCount), Sub(h) Assert.Equal(financial, CInt(view.GetRowCellValue(h, "MeasureTypeID"))))
                     Assert.Contains("Increase collections", measures())
                     ' With no top conditions recorded, Top shows this message. The list then
                     ' stays at all rows, as the next line checks.
                     Assert.Contains("No top conditions or diseases have been specified.", TestSupport.Answering(DialogResult.OK, Sub() page.devCheckButtonTop.Checked = True).Single())
                     Assert.Equal(all, view.DataRowCount)
                     page.devCheckButtonAll.Checked = True
                     ' A goal of 90 is entered so that the Tracking filter has a row to show.
                     TypeCell(page.devGrid, RowOf(page.devGrid, "Measure", "Increase collections"), "Goal", "90")
                     page.devCheckButtonTracking.Checked = True
                     ' Tracking shows only measures with a goal, here only the one just typed.
                     Assert.Equal({"Increase collections"}, measures())
                     Assert.Equal({"Remove any existing goal?"},
                                  TestSupport.Answering(DialogResult.Yes, Sub() TypeCell(page.devGrid, RowOf(page.devGrid, "Measure", "Increase collections"), "IsSelected", "False")).Select(Function(s) s.Split("|"c)(1)))
                     ProfileTests.Press(tool.ButtonPanelNavigation, 1)
                     ' Next saves the page, after which no goal value and no selected goal may
                     ' remain for the year.
                     Assert.Empty(tool.DB.GetGoalSettingData(Today.Year).Rows.Cast(Of DataRow).Where(Function(r) Not IsDBNull(r("Goal"))))
                     Assert.Equal(0, tool.DB.GetSelectedGoalCount(Today.Year))
                 End Sub)
    End Sub

    ' ---- Practice Readiness: the results grid ----

    <Fact>
    Public Sub ResultRowsShowTheScoreLabelAndTheGuidanceLinksReachTheStepsHandler()
        WithResults(Sub(tool, results)
                        Dim dgv = Grid(results.devGrid)
                        Dim row = RowOf(results.devGrid, "Topic", "Commitment")
                        ' Each survey score is 3, so the score shows as "3.0" with its label on a
                        ' second line.
                        Assert.Equal("3.0" & vbCrLf & "Almost Ready", results.GridView1.GetRowCellDisplayText(row, "FormattedScore"))
                        ' A row shorter than two font lines would cut off the label's line.
                        Assert.True(dgv.Rows(row).Height >= 2 * dgv.Font.Height, "the score's label is hidden")

                        ClickCell(results.devGrid, row, "GuidanceAndLinks")
                        Dim editor = Assert.IsType(Of DevExpress.XtraEditors.RichTextEdit)(results.GridView1.ActiveEditor)
                        Dim box = Assert.IsType(Of DevExpress.XtraRichEdit.RichEditControl)(editor.Controls(0))
                        ' The control's private event field is read through reflection to check
                        ' that the step's own link handler is attached to this editor.
                        Dim handlers = CType(GetType(DevExpress.XtraRichEdit.RichEditControl).GetField("HyperlinkClickEvent", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(box), [Delegate])
                        Assert.Contains("richEditControl_HyperlinkClick", handlers.GetInvocationList().Select(Function(d) d.Method.Name))
                        Dim clicked As String = Nothing
                        AddHandler box.HyperlinkClick, Sub(s, e) clicked = e.Hyperlink.NavigateUri
                        ' Processing pending messages lets the editor lay out its text before a
                        ' character position is asked for.
                        Application.DoEvents()
                        ' Two characters into the link text, so that the point is inside the link.
                        Dim at = box.GetPositionFromCharIndex(box.Text.IndexOf("Commitment resources") + 2)
                        ' The mouse-up is sent through the protected method, a pixel right and
                        ' three down from the character's corner. Any message it raises is
                        ' answered with OK.
                        TestSupport.Answering(DialogResult.OK, Sub() GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, {New MouseEventArgs(MouseButtons.Left, 1, at.X + 1, at.Y + 3, 0)}))
                        Assert.Equal("https://www.healthit.gov/", clicked)
                    End Sub)
    End Sub

    <Fact>
    Public Sub TheResultsChartPrintAndExportButtonsShowTheChartThePreviewAndWriteTheFile()
        ' The chart opens as a FormPopupChart, which the handler captures and closes. Print and
        ' export are then checked on the same page.
        WithResults(Sub(tool, results)
                        Dim chart As FormPopupChart = Nothing
                        ProfileTests.Handling(Of FormPopupChart)(Sub(f)
                                                        chart = f
                                                        f.Close()
                                                    End Sub, Sub() PressMain(tool, "Chart"))
                        Assert.NotNull(chart)
                        PrintsAndExports(tool, "PracticeReadinessPracticeResults.xls", "Commitment")
                    End Sub)
    End Sub

    ' ---- driving ----

    ' Fresh data with one staff survey scoring 3 on every question; the readiness tool opened on its Results page.
    Private Shared Sub WithResults(steps As Action(Of ToolControl, PracticeReadinessStepResults))
        TestSupport.FreshDataFolders()
        Using db As New DB
            db.InsertPracticeReadinessStaffSurvey("pw")
            ' No WHERE clause, so every survey answer row gets a score of 3.
            Dim update = db.ConfigureUpdateCommand("UPDATE PR_SurveyDetail SET Score = ?")
            update.Parameters.AddWithValue("@Score", 3)
            update.ExecuteNonQuery()
        End Using
        ProfileTests.WithTool(Function(h) h.TileItemPracticeReadiness,
                 Sub(tool)
                     ProfileTests.Section(tool, "Results")
                     steps(tool, Assert.IsType(Of PracticeReadinessStepResults)(tool.LoadedStep))
                 End Sub, fresh:=False)
    End Sub

    ' Print shows a preview, printed to a file (it has to hold the first text); Export saves the file named like suggested (it
    ' has to hold each text) in a temporary folder, answering No to opening it. Returns the printed text.
    Private Shared Function PrintsAndExports(tool As ToolControl, suggested As String, ParamArray texts As String()) As String
        Dim printed = PrintedText(Sub() PressMain(tool, "Print"))
        Assert.Contains(texts(0), printed)
        ' A fresh name in the temp folder for each run, so runs do not collide or find an old
        ' file.
        Dim target = Path.Combine(Path.GetTempPath(), "export-" & Guid.NewGuid().ToString("N") & ".xls"), asked As New List(Of String)
        ' Modal dialogs block the click that opens them. This timer, ticking every 50 ms inside
        ' their message loop, is what answers them.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       ' Each modal form is tagged once it has been handled, so
                                       ' later ticks skip it.
                                       For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible AndAlso x.Tag Is Nothing).ToList()
                                           f.Tag = timer
                                           Dim combo = Descendants(f).OfType(Of ComboBox).FirstOrDefault(Function(c) c.Text.Contains(suggested))
                                           ' A form with no combo holding the suggested name is
                                           ' taken as a message box. Its text is read from a
                                           ' private field and the form is answered No.
                                           If combo Is Nothing Then
                                               asked.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)?.GetValue(f)))
                                               f.DialogResult = DialogResult.No
                                           Else
                                               combo.Text = target
                                               ' The save is posted with BeginInvoke so that it
                                               ' runs after this tick finishes, on the dialog's own
                                               ' loop.
                                               f.BeginInvoke(Sub() Descendants(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Save").PerformClick())
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            PressMain(tool, "Export")
        End Using
        ' Exactly one message, the open-in-Excel prompt, so no error message came up during the
        ' export.
        Assert.Equal({"Export file created. Would you like to open it now in Excel?"}, asked)
        ' Code page 28591 maps each byte to one character, so text stored in the file as 8-bit
        ' bytes survives the conversion.
        Dim raw = System.Text.Encoding.GetEncoding(28591).GetString(File.ReadAllBytes(target)) ' the sheet's strings, 8- or 16-bit
        For Each expected In texts
            ' Text stored as 16-bit characters appears with a zero byte after each letter. For
            ' example, "Nurse" is found as N, NUL, u, NUL, r, NUL, s, NUL, e.
            Assert.True(raw.Contains(expected) OrElse raw.Contains(String.Join(vbNullChar, expected.ToCharArray())), expected & " is not in the file")
        Next
        File.Delete(target)
        Return printed
    End Function

    ' Clicks the button with this caption in the tool's main bar (Print, Export, Chart).
    Private Shared Sub PressMain(tool As ToolControl, caption As String)
        ' Single means exactly one button in the main bar may carry this caption.
        tool.ButtonPanelMain.Controls.OfType(Of Button).Single(Function(b) b.Text = caption).PerformClick()
        ' Lets the UI handle what the click started before the caller goes on.
        Application.DoEvents()
    End Sub

    Private Shared Function Grid(c As Control) As DataGridView
        ' The first DataGridView anywhere under the given control.
        Return Descendants(c).OfType(Of DataGridView).First()
    End Function

    Private Shared Function ColumnOf(dgv As DataGridView, field As String) As Integer
        ' Each column's Tag holds the grid column it shows, so every column checked before the
        ' match must carry one.
        Return dgv.Columns.Cast(Of DataGridViewColumn).First(Function(c) CType(c.Tag, DevExpress.XtraGrid.Columns.GridColumn).FieldName = field).Index
    End Function

    ' The grid's display row whose cell in field shows text.
    Private Shared Function RowOf(gridControl As Control, field As String, text As String) As Integer
        Dim dgv = Grid(gridControl), col = ColumnOf(dgv, field)
        ' Convert.ToString turns empty cells into "", so they never match; with no matching row,
        ' First throws.
        Return dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells(col).Value) = text).Index
    End Function

    ' Clicks the cell as the mouse does: it becomes the current cell, then the grid gets the click (and a link cell's content click).
    Private Shared Sub ClickCell(gridControl As Control, row As Integer, field As String)
        Dim dgv = Grid(gridControl), col = ColumnOf(dgv, field)
        ' The cell is made current first, as a mouse press would, before the click reaches the
        ' grid.
        dgv.CurrentCell = dgv.Rows(row).Cells(col)
        Dim r = dgv.GetCellDisplayRectangle(col, row, False)
        Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        ' The click is placed at the centre of the cell's visible rectangle, through the protected
        ' handler.
        GetType(DataGridView).GetMethod("OnCellMouseClick", flags).Invoke(dgv, {New DataGridViewCellMouseEventArgs(col, row, r.Width \ 2, r.Height \ 2, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
        ' Link cells also get the content click, which is what starts their action, such as the
        ' delete prompt.
        If TypeOf dgv.CurrentCell Is DataGridViewLinkCell Then GetType(DataGridView).GetMethod("OnCellContentClick", flags).Invoke(dgv, {New DataGridViewCellEventArgs(col, row)})
        Application.DoEvents()
    End Sub

    ' Types text into the cell of the given display row and field as the user does: select, edit, leave the cell.
    Private Shared Sub TypeCell(gridControl As Control, row As Integer, field As String, text As String)
        Dim dgv = Grid(gridControl)
        ' Focus and the current cell are set first so the edit starts where a user's typing would.
        dgv.Focus()
        dgv.CurrentCell = dgv.Rows(row).Cells(ColumnOf(dgv, field))
        dgv.BeginEdit(True)
        If TypeOf dgv.CurrentCell Is DataGridViewCheckBoxCell Then
            ' CBool turns the text into the tick state; for example, "False" unticks the box.
            DirectCast(dgv.CurrentCell, DataGridViewCheckBoxCell).EditingCellFormattedValue = CBool(text)
            ' Marking the cell dirty passes the change on before EndEdit commits it, for check and
            ' text cells alike.
            dgv.NotifyCurrentCellDirty(True)
        Else
            dgv.EditingControl.Text = text
            dgv.NotifyCurrentCellDirty(True)
        End If
        dgv.EndEdit()
        ' Lets any prompt raised by the change, such as removing a goal, appear while the caller's
        ' Answering is still active.
        Application.DoEvents()
    End Sub

End Class
