' The Vendor Management tool as the user drives it: the critical issues tracking log and the post go-live assessment.
<Collection("Program")>
Public Class VendorManagementTests

    ''' <summary>
    ''' Path of the user's editable copy of the critical issues log, worked out once when the class
    ''' is first used; the first test loads this file from disk to see what Next wrote there.
    ''' </summary>
    Private Shared ReadOnly UserCopy As String = Common.TemplateDocumentEditableFQN("CriticalIssuesTrackingLog.xlsx")

    ' Opens the tool from its home tile, then a section from the section menu and Next as often as given.
    Private Shared Function OpenPage(main As FormMain, section As String, nexts As Integer) As VendorManagementTool
        ' The home screen is the only control in pnlTool, and clicking its tile puts the tool
        ' there instead, which is why Controls(0) is read again on the next line as the tool.
        CType(main.pnlTool.Controls(0), Home_Screen).TileItemVendorManagement.PerformItemClick()
        Dim tool = CType(main.pnlTool.Controls(0), VendorManagementTool)
        Dim label = Labels(tool.ToolSectionMenuControl1).First(Function(l) l.Text.Trim() = section)
        ' Labels searches the section menu at any depth. OnClick is protected, so it is called by
        ' reflection, and it raises Click as a mouse click would. Unlike Driving.ClickSection,
        ' hidden labels are not skipped.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(label, {EventArgs.Empty})
        ' From "Tracking Communications", four presses reach the critical issues sheet; from "Post
        ' Go-Live Planning", one press reaches the assessment page.
        For i = 1 To nexts
            ProjectManagementTests.ClickNext(tool)
        Next
        Return tool
    End Function

    Private Shared Function Labels(c As Control) As IEnumerable(Of Label)
        ' A Label gives itself and is not searched further; any other child gives the labels
        ' inside it. The control passed in is never returned itself.
        Return c.Controls.Cast(Of Control).SelectMany(Function(ch) If(TypeOf ch Is Label, {CType(ch, Label)}, Labels(ch)))
    End Function

    Private Shared Function Sheet(tool As VendorManagementTool) As DevExpress.XtraSpreadsheet.SpreadsheetControl
        ' Assert.IsType fails the test when the loaded step is not the sheet page, so every call
        ' also checks which page is shown.
        Return Assert.IsType(Of VendorManagementTrackingCumm3)(tool.LoadedStep).EmbeddedSpreadsheetControl1.SpreadsheetControl
    End Function

    ' Types into a sheet cell (zero-based row and column) as the user does.
    Private Shared Sub TypeInto(sheet As DevExpress.XtraSpreadsheet.SpreadsheetControl, row As Integer, col As Integer, text As String)
        Dim grid = ProjectManagementTests.Grids(sheet).First()
        ' Row and column index the first grid found in the sheet, so row 6, column 5 is cell F7.
        ProjectManagementTests.TypeInto(grid, grid.Rows(row).Cells(col), text)
    End Sub

    <Fact>
    Public Sub CriticalIssuesSheetColoursTheStatusTheUserTypesCountsOpenIssuesAndKeepsTheUsersCopy()
        TestSupport.FreshDataFolders()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = OpenPage(main, "Tracking Communications", 4)
                                      Dim ws = Sheet(tool).ActiveWorksheet
                                      ' Status goes in column F and priority in G. Row 7 holds
                                      ' Open and critical, row 8 " open" (with a leading space)
                                      ' and Medium, row 9 Closed and Low. G10 is typed twice,
                                      ' Critical then High, with no status. G6 gets Low with no
                                      ' status.
                                      TypeInto(Sheet(tool), 6, 5, "Open") : TypeInto(Sheet(tool), 6, 6, "critical")
                                      TypeInto(Sheet(tool), 7, 5, " open") : TypeInto(Sheet(tool), 7, 6, "Medium")
                                      TypeInto(Sheet(tool), 8, 5, "Closed") : TypeInto(Sheet(tool), 8, 6, "Low")
                                      TypeInto(Sheet(tool), 9, 6, "Critical") : TypeInto(Sheet(tool), 9, 6, "High")
                                      TypeInto(Sheet(tool), 5, 6, "Low")
                                      ' Expected fills are red for lower-case critical in G7,
                                      ' yellow for Medium, and green for Low. G10 is white after
                                      ' the overwrite, so the colour follows the last text typed.
                                      ' G6 stays unfilled.
                                      Assert.Equal(System.Drawing.Color.FromArgb(240, 2, 2), ws.Cells("G7").FillColor)
                                      Assert.Equal(System.Drawing.Color.FromArgb(255, 255, 2), ws.Cells("G8").FillColor)
                                      Assert.Equal(System.Drawing.Color.FromArgb(128, 255, 3), ws.Cells("G9").FillColor)
                                      ' Compared with ToArgb because Color.White is a named
                                      ' colour, and Color equality also compares whether a colour
                                      ' is named.
                                      Assert.Equal(System.Drawing.Color.White.ToArgb(), ws.Cells("G10").FillColor.ToArgb())
                                      Assert.True(ws.Cells("G6").FillColor.IsEmpty)

                                      ProjectManagementTests.ClickNext(tool)
                                      ' Two open issues are counted: F7 "Open" and F8 " open", so
                                      ' case and the leading space are ignored. F9 Closed and the
                                      ' empty F10 are not counted.
                                      Assert.Equal("2", tool.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_open_issue_count"))
                                      Dim saved As New DevExpress.XtraSpreadsheet.SpreadsheetControl
                                      ' A second control loads the file on disk, so this check
                                      ' sees what Next saved, not the sheet on screen.
                                      saved.LoadDocument(UserCopy)
                                      Assert.Equal("Open", saved.ActiveWorksheet.Cells("F7").DisplayText)

                                      ButtonOf(tool.ButtonPanelNavigation, 0).PerformClick()
                                      ' The sheet is fetched again after the navigation button.
                                      ' The step now loaded must again be the sheet page, and its
                                      ' text and colour must have come back from the saved copy.
                                      ws = Sheet(tool).ActiveWorksheet
                                      Assert.Equal("critical", ws.Cells("G7").DisplayText)
                                      Assert.Equal(System.Drawing.Color.FromArgb(240, 2, 2), ws.Cells("G7").FillColor)
                                      Assert.Equal(2, CType(tool.LoadedStep, VendorManagementTrackingCumm3).EmbeddedSpreadsheetControl1.OpenIssueCount())
                                  End Sub)
    End Sub

    <Fact>
    Public Sub PostGoLiveAssessmentSavesAchievedAndNoteAndTheStageChoice()
        TestSupport.FreshDataFolders()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = OpenPage(main, "Post Go-Live Planning", 1)
                                      Dim page = Assert.IsType(Of VendorManagementTrackingCumm5)(tool.LoadedStep)
                                      Dim grid = ProjectManagementTests.Grids(page.devGrid).First()
                                      ' The row is found by the text of its first cell and the
                                      ' columns by their header text, so the test does not depend
                                      ' on their order.
                                      Dim row = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells(0).FormattedValue) = "Menu measures")
                                      Dim achieved = grid.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.HeaderText = "Achieved").Index
                                      Dim note = grid.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.HeaderText = "Note").Index
                                      Dim combo = Assert.IsType(Of DataGridViewComboBoxCell)(row.Cells(achieved))
                                      ' The combo cell is made current before its value is set, as
                                      ' a user's pick would make it.
                                      grid.CurrentCell = combo
                                      combo.Value = "No"
                                      ProjectManagementTests.TypeInto(grid, row.Cells(note), "Menu set reviewed")
                                      page.RadioGroup1.SelectedIndex = 1
                                      ProjectManagementTests.ClickNext(tool)
                                      ' Index 1 of the radio group is stored as "4", a value of
                                      ' its own, not the index.
                                      Assert.Equal("4", tool.DB.GetResponse(Common.Tools.VendorManagement, "vendor_management_post_live_plan_mu_type"))
                                      Dim cmd = tool.DB.DBData.Connection.CreateCommand()
                                      ' Reads the saved row straight from the data database, past
                                      ' the program's DB methods; only the first matching row is
                                      ' checked.
                                      cmd.CommandText = "SELECT Achieved, Note FROM VM_PostGoLiveAssessment WHERE QuestionType = 3 AND QuestionCategory = 'Menu measures'"
                                      Dim saved As New DataTable
                                      saved.Load(cmd.ExecuteReader())
                                      Assert.Equal("No", saved.Rows(0)("Achieved"))
                                      Assert.Equal("Menu set reviewed", saved.Rows(0)("Note"))
                                  End Sub)
    End Sub

    Private Shared Function ButtonOf(panel As Control, index As Integer) As Button
        Return ProjectManagementTests.ButtonOf(panel, index)
    End Function

End Class
