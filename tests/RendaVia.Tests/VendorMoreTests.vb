' The Vendor Selection and Vendor Management jobs the first tests left: the EHR plan's sample texts and plan document,
' the RFP document, reference checks, the critical issues log's template reload and export, the tracking and template
' pages.
Imports System.Drawing
''' <summary>
''' Joins the serial "Program" collection. Each test here empties the user's folder through
''' FreshDataFolders, which would remove files from under a test running beside it.
''' </summary>
<Collection("Program")>
Public Class VendorMoreTests

    <Fact>
    Public Sub EhrPlanLinksInsertTextFromThePracticeProfileAskBeforeReplacingAndThePlanDocumentShowsTheAnswers()
        TestSupport.FreshDataFolders()
        Using db As New DB
            ' Profile answers are stored before FormMain starts so that the pages read them. The
            ' values chosen drive the expected texts below: organization code 4 shows as FQHC, the
            ' two speciality flags as "Family Practice, Oncology", the service area "Rural" as
            ' "rural", and PPO 40 as "PPO: 40".
            db.SaveResponse(Common.Tools.PracticeProfile, "organization_type_code", "4", 1)
            db.SaveResponse(Common.Tools.PracticeProfile, "speciality_family_practice", "1", 1)
            db.SaveResponse(Common.Tools.PracticeProfile, "speciality_oncology", "1", 1)
            db.SaveResponse(Common.Tools.SharedNotToolSpecific, "service_area", "Rural", 1)
            db.SaveResponse(Common.Tools.SharedNotToolSpecific, "payers_ppo", "40", 1)
        End Using
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = VendorSelectionDriving.Open(main)
                                      ' Two presses from the tool's start reach the project
                                      ' charter page, whose insert link fills the purpose memo
                                      ' with the lookup's sample text.
                                      VendorSelectionDriving.ClickNext(tool) : VendorSelectionDriving.ClickNext(tool)
                                      Dim charter = Assert.IsType(Of VendorSelectionStepCharterAndScope1)(tool.LoadedStep)
                                      Driving.Click(charter.devLinkInsertPurpose)
                                      Assert.Equal(tool.DB.GetLookupValue(Common.Tools.VendorSelection, "vendor_selection_project_charter_and_scope_sample_text_purpose"), charter.devMemoPurpose.Text)

                                      Driving.ClickSection(tool, "EHR Plan")
                                      ' The section's opening page plus three presses reach the
                                      ' plan's first page of questions.
                                      For i = 1 To 3 : VendorSelectionDriving.ClickNext(tool) : Next
                                      Dim plan = Assert.IsType(Of VendorSelectionStepEHRPlan1)(tool.LoadedStep)
                                      For Each link In {plan.devLinkInsertOrganizationOrSpecialty, plan.devLinkInsertPayerMix, plan.devLinkInsertLocation}
                                          ' On fresh data none of the three links asks before
                                          ' inserting, so Answering must record no dialog.
                                          Assert.Empty(TestSupport.Answering(DialogResult.Yes, Sub() Driving.Click(link)))
                                      Next
                                      ' Each inserted line ends in a new line. HMO shows no number
                                      ' because this test saved none.
                                      Assert.Equal("Our type of organization is FQHC." & Environment.NewLine & "Our specialities are Family Practice, Oncology." & Environment.NewLine, plan.devMemoOrg.Text)
                                      Assert.Contains("PPO: 40" & Environment.NewLine & "HMO: " & Environment.NewLine, plan.devMemoPayerMix.Text)
                                      plan.devMemoLocation.Text = "Two towns"
                                      ' With text in the memo, the link asks "Replace existing
                                      ' text?" under the caption Vendor Selection. No keeps the
                                      ' text, and Yes (below) replaces it.
                                      Assert.Equal({"Vendor Selection|Replace existing text?"}, TestSupport.Answering(DialogResult.No, Sub() Driving.Click(plan.devLinkInsertLocation)))
                                      Assert.Equal("Two towns", plan.devMemoLocation.Text)
                                      TestSupport.Answering(DialogResult.Yes, Sub() Driving.Click(plan.devLinkInsertLocation))
                                      Assert.Equal("Our geographical area is rural." & Environment.NewLine, plan.devMemoLocation.Text)

                                      VendorSelectionDriving.ClickNext(tool)
                                      ' Each plan page's answer is typed before Next is pressed;
                                      ' the last page's document must carry every answer, the
                                      ' inserted texts included.
                                      Assert.IsType(Of VendorSelectionStepEHRPlan2)(tool.LoadedStep).devMemoCurrentPMS.Text = "Paper ledgers"
                                      VendorSelectionDriving.ClickNext(tool)
                                      Assert.IsType(Of VendorSelectionStepEHRPlan3)(tool.LoadedStep).devMemoHome.Text = "Remote access from home"
                                      VendorSelectionDriving.ClickNext(tool)
                                      Assert.IsType(Of VendorSelectionStepEHRPlan4)(tool.LoadedStep).devMemoImplementation.Text = "Fifty thousand"
                                      VendorSelectionDriving.ClickNext(tool)
                                      Assert.IsType(Of VendorSelectionStepEHRPlan5)(tool.LoadedStep).devMemoUsability.Text = "Few clicks"
                                      VendorSelectionDriving.ClickNext(tool)
                                      Dim document = Assert.IsType(Of VendorSelectionStepEHRPlan6)(tool.LoadedStep).EditableDocControl1.RichEditControl.Text
                                      For Each answer In {"Our type of organization is FQHC.", "PPO: 40", "Our geographical area is rural.", "Paper ledgers", "Remote access from home", "Fifty thousand", "Few clicks"}
                                          Assert.Contains(answer, document)
                                      Next
                                  End Sub)
    End Sub

    <Fact>
    Public Sub TheRfpDocumentShowsTheRfpDatesAndContact()
        TestSupport.FreshDataFolders()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = VendorSelectionDriving.Open(main)
                                      Driving.ClickSection(tool, "Requirements for RFP")
                                      VendorSelectionDriving.ClickNext(tool)
                                      Dim rfp = Assert.IsType(Of VendorSelectionStepRequirementsForRFP1)(tool.LoadedStep)
                                      ' The issue date is set through EditValue and must appear in
                                      ' the document in the current culture's short date form,
                                      ' which is how the assertion below compares it.
                                      rfp.devDateIssueRFP.EditValue = #3/4/2026#
                                      rfp.devMemoContact.Text = "Robin Lee"
                                      ' Two presses lead from the first RFP page to the RFP
                                      ' document page.
                                      VendorSelectionDriving.ClickNext(tool) : VendorSelectionDriving.ClickNext(tool)
                                      Dim document = Assert.IsType(Of VendorSelectionStepRequirementsForRFP2)(tool.LoadedStep).EditableDocControl1.RichEditControl.Text
                                      Assert.Contains(#3/4/2026#.ToShortDateString(), document)
                                      Assert.Contains("Robin Lee", document)
                                  End Sub)
    End Sub

    <Fact>
    Public Sub AReferenceAddedShowsInTheReferenceResultsAndATwinIsRefused()
        TestSupport.FreshDataFolders()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = VendorSelectionDriving.Open(main)
                                      Driving.ClickSection(tool, "Demonstrations")
                                      ' Clicking the link text in the demonstrations page's
                                      ' rich-edit control, then Next, must reach the reference
                                      ' scoring page asserted next.
                                      Driving.ClickLink(CType(tool.LoadedStep, VendorSelectionStepDemos).devRichEditControl, "Referencechecking")
                                      VendorSelectionDriving.ClickNext(tool)
                                      Dim scoring = Assert.IsType(Of VendorSelectionStepDemos9)(tool.LoadedStep)
                                      ' The first add shows only the add form, whose title is
                                      ' recorded.
                                      Assert.Equal({"Add Vendor Reference"}, AddReference(scoring, "Acme EHR", "Pat"))
                                      Dim rows = ProjectManagementTests.Grids(scoring.devGrid).First().Rows.Count
                                      ' The same vendor and reference a second time draws a
                                      ' message, after which the add form is cancelled and the
                                      ' grid keeps its row count.
                                      Assert.Equal({"Add Vendor Reference", "Vendor Selection|An evaluation for this vendor and reference already exists."}, AddReference(scoring, "Acme EHR", "Pat"))
                                      Assert.Equal(rows, ProjectManagementTests.Grids(scoring.devGrid).First().Rows.Count)
                                      VendorSelectionDriving.ClickNext(tool)
                                      Dim results = Assert.IsType(Of VendorSelectionStepDemos10)(tool.LoadedStep)
                                      Dim grid = results.devPivotGrid.Controls.OfType(Of DataGridView).Single()
                                      ' The results page shows its pivot as one DataGridView, and
                                      ' a column header naming both the vendor and the reference
                                      ' shows the evaluation was carried over.
                                      Assert.Contains(grid.Columns.Cast(Of DataGridViewColumn), Function(c) c.HeaderText.Contains("Acme EHR") AndAlso c.HeaderText.Contains("Pat"))
                                  End Sub)
    End Sub

    ' Clicks Add on the reference page and fills the add form as the user does; a message box that follows is answered
    ' OK and the add form then cancelled. Returns the add form's title and the messages seen.
    Private Function AddReference(scoring As VendorSelectionStepDemos9, vendor As String, reference As String) As List(Of String)
        ' Traced: a first add records the title, fills the form and presses Add, which closes it.
        ' A duplicate records the title and presses Add; the message is recorded and answered OK,
        ' and the next tick finds two entries and cancels.
        Dim seen As New List(Of String)
        Using timer As New Timer With {.Interval = 50}
            ' Each tick looks at every modal, visible form not yet given a result. Ticks keep
            ' coming while a dialog's modal loop runs, so the handler also reaches dialogs opened
            ' from inside the add form.
            AddHandler timer.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                           If Not f.Modal OrElse Not f.Visible OrElse f.DialogResult <> DialogResult.None Then Continue For
                                           Dim add = TryCast(f, FormVSAddEvaluation)
                                           If add Is Nothing Then
                                               ' Any other form is taken as a message box. Its
                                               ' caption and Mono's msgbox_text field are recorded
                                               ' (the text is empty when the form has no such
                                               ' field), and it is closed with OK.
                                               seen.Add(f.Text & "|" & CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)?.GetValue(f)))
                                               f.DialogResult = DialogResult.OK
                                           ElseIf seen.Count > 1 Then
                                               add.BeginInvoke(Sub() add.devButtonCancel.PerformClick())
                                           ElseIf add.devtxtVendorName.Text = "" Then
                                               seen.Add(add.Text)
                                               add.devtxtVendorName.Text = vendor
                                               add.devTxtStaffOrReferenceName.Text = reference
                                               ' BeginInvoke lets the click run after this tick's
                                               ' handler returns, so a message box that Add opens
                                               ' is handled by a later tick rather than inside this
                                               ' one.
                                               add.BeginInvoke(Sub() add.devButtonAdd.PerformClick())
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            ' PerformClick opens the add form modally and returns only once it is closed, so the
            ' timer runs for the whole exchange.
            scoring.devButtonAdd.PerformClick()
        End Using
        Return seen
    End Function

    <Fact>
    Public Sub FinalizingTheContractMarksTheToolCompletedAndShowsTheContractingGuides()
        TestSupport.FreshDataFolders()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = VendorSelectionDriving.Open(main)
                                      ' ToolCompleted is empty on fresh data and becomes "1" just
                                      ' by opening the Finalize the Contract section.
                                      Assert.Equal("", tool.DB.GetResponse(Common.Tools.VendorSelection, "ToolCompleted"))
                                      Driving.ClickSection(tool, "Finalize the Contract")
                                      Assert.IsType(Of VendorSelectionStepToolComplete)(tool.LoadedStep)
                                      Assert.Equal("1", tool.DB.GetResponse(Common.Tools.VendorSelection, "ToolCompleted"))
                                      VendorSelectionDriving.ClickNext(tool)
                                      Assert.Contains("Contracting Guidelines and Checklist", Assert.IsType(Of VendorSelectionStepToolComplete1)(tool.LoadedStep).RichEditControl1.Text)
                                      VendorSelectionDriving.ClickNext(tool)
                                      Assert.IsType(Of VendorSelectionStepToolComplete2)(tool.LoadedStep)
                                  End Sub)
    End Sub

    <Fact>
    Public Sub TheCriticalIssuesLogIsCopiedFromTheTemplateReloadKeepsABackupExportWritesTheEditsTextRunsOnAndItPrintsLandscape()
        TestSupport.FreshDataFolders()
        ' The user's copy of the log; the export below goes into the user's folder as well.
        Dim copy = Common.TemplateDocumentEditableFQN("CriticalIssuesTrackingLog.xlsx")
        Dim exported = Path.Combine(Common.UserDocumentsFolder(), "issues.xls")
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = OpenVendorManagement(main, "Tracking Communications")
                                      ' The copy does not exist until the sheet page loads, four
                                      ' presses into the section.
                                      Assert.False(File.Exists(copy))
                                      For i = 1 To 4 : ProjectManagementTests.ClickNext(tool) : Next
                                      Dim page = Assert.IsType(Of VendorManagementTrackingCumm3)(tool.LoadedStep)
                                      Assert.True(File.Exists(copy))
                                      Dim sheet = page.EmbeddedSpreadsheetControl1.SpreadsheetControl
                                      Dim grid = ProjectManagementTests.Grids(sheet).First()
                                      ' F7 gets the status and A7 the issue, leaving B7 empty for
                                      ' the text to run into.
                                      ProjectManagementTests.TypeInto(grid, grid.Rows(6).Cells(5), "Open")
                                      ProjectManagementTests.TypeInto(grid, grid.Rows(6).Cells(0), "Lab interface down")
                                      ' The issue runs on across the empty B7, on screen and in print (the sheet paints its cells to be printed).
                                      Dim b7 = grid.GetCellDisplayRectangle(1, 6, False)
                                      Assert.True(Inked(grid, b7))
                                      ' The grid's cell rectangle includes the header offsets, but
                                      ' the sheet paints its cells without them. So the rectangle
                                      ' is moved left by the row headers' width and up by the
                                      ' column headers' height: with headers 40 wide and 20 high,
                                      ' a cell at (140, 120) is looked for at (100, 100).
                                      Assert.True(Inked(sheet, New Rectangle(b7.X - grid.RowHeadersWidth, b7.Y - grid.ColumnHeadersHeight, b7.Width, b7.Height)))
                                      ' Export opens a Save As dialog that SavingAs fills with the
                                      ' .xls name; the file is then loaded back to check F7.
                                      SavingAs(exported, Sub() Driving.Click(page.devHyperLinkExport))
                                      Assert.Equal("Open", Loaded(exported).Cells("F7").DisplayText)
                                      Driving.WhenShown(Of PrintPreviewDialog)(Sub(preview)
                                                                                   ' The page bounds are read before the preview is
                                                                                   ' closed; landscape means wider than high.
                                                                                   Dim bounds = preview.Document.DefaultPageSettings.Bounds
                                                                                   preview.Close()
                                                                                   Assert.True(bounds.Width > bounds.Height, "the sheet set to landscape prints on a portrait page")
                                                                               End Sub, Sub() Driving.Click(page.devHyperLinkPrint))

                                      ' Reload Template is searched for in every tool strip on the
                                      ' page, so it is found wherever its strip sits.
                                      Dim reload = Driving.Descendants(page).OfType(Of ToolStrip).SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)).First(Function(i) i.Text = "Reload Template")
                                      Dim asked = TestSupport.Answering(DialogResult.Yes, Sub() reload.PerformClick())
                                      ' Reload opens two dialogs, both answered Yes: a question,
                                      ' then a message whose text names the backup file.
                                      Assert.Equal(2, asked.Count)
                                      ' The sheet on screen and the copy on disk are both back to
                                      ' the template. Exactly one backup matching
                                      ' CriticalIssuesTrackingLog_PRACTICE_*.xlsx holds the old
                                      ' F7.
                                      Assert.Equal("", sheet.ActiveWorksheet.Cells("F7").DisplayText)
                                      Assert.Equal("", Loaded(copy).Cells("F7").DisplayText)
                                      Dim backup = Assert.Single(Directory.GetFiles(Common.UserDocumentsFolder(), "CriticalIssuesTrackingLog_PRACTICE_*.xlsx"))
                                      Assert.Contains(backup, asked(1))
                                      Assert.Equal("Open", Loaded(backup).Cells("F7").DisplayText)
                                  End Sub)
    End Sub

    ' Whether the control draws dark pixels inside the rectangle (grid lines are light).
    Private Shared Function Inked(c As Control, r As Rectangle) As Boolean
        ' The whole control is drawn into a bitmap of its own size, so r must be given in the
        ' control's coordinates.
        Using bmp As New Bitmap(c.Width, c.Height)
            c.DrawToBitmap(bmp, New Rectangle(Point.Empty, c.Size))
            ' Two pixels are left off each side of r so cell borders are not taken for ink, and a
            ' pixel below 0.4 brightness counts as ink. A 64-wide rectangle is scanned over 60
            ' columns. r must be at least 4 pixels each way, since a negative count makes
            ' Enumerable.Range throw.
            Return Enumerable.Range(r.X + 2, r.Width - 4).Any(Function(x) Enumerable.Range(r.Y + 2, r.Height - 4).Any(Function(y) bmp.GetPixel(x, y).GetBrightness() < 0.4))
        End Using
    End Function

    Private Shared Function Loaded(file As String) As DevExpress.Spreadsheet.Worksheet
        ' Loads the file into a new control that is never shown, so the saved cells are read apart
        ' from the page on screen.
        Dim sheet As New DevExpress.XtraSpreadsheet.SpreadsheetControl
        sheet.LoadDocument(file)
        Return sheet.ActiveWorksheet
    End Function

    <Fact>
    Public Sub TrackingPagesShowTheirTextsAndTheChangeRequestFormAndABestPracticesPageExports()
        TestSupport.FreshDataFolders()
        Dim exported = Path.Combine(Common.UserDocumentsFolder(), "practices.rtf")
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = OpenVendorManagement(main, "Tracking Communications")
                                      ' Keys of the lookup texts expected on the section's first
                                      ' page and the three pages after it. Nothing marks the third
                                      ' page, which shows the change request form as a document
                                      ' instead.
                                      For Each expected In {"vendor_management_tracking_communications_intro", "vendor_management_tracking_communications_page", Nothing, "vendor_management_tracking_communications_critical_intro"}
                                          If expected Is Nothing Then
                                              Assert.Contains("Change Request Form", Assert.IsType(Of VendorManagementTrackingCumm1)(tool.LoadedStep).EditableDocControl1.RichEditControl.Text)
                                          Else
                                              ' Both sides are turned into plain, trimmed text, so
                                              ' RTF formatting differences do not count.
                                              Assert.Equal(ContentText(tool.DB.GetLookupValue(Common.Tools.VendorManagement, expected)), CType(tool.LoadedStep, ToolStepRichEditControl).devRichEditControl.Text.Trim())
                                          End If
                                          ProjectManagementTests.ClickNext(tool)
                                      Next
                                      Driving.ClickSection(tool, "Best Practices")
                                      ProjectManagementTests.ClickNext(tool)
                                      Dim page = Assert.IsType(Of VendorManagementBestPractices1)(tool.LoadedStep)
                                      ' The best practices page exports to the .rtf name given;
                                      ' the file is read back after RunForm has returned.
                                      SavingAs(exported, Sub() Driving.Click(page.devHyperLinkExport))
                                  End Sub)
        Using saved As New RichTextBox
            ' A RichTextBox turns the exported RTF into plain text for the check.
            saved.Rtf = File.ReadAllText(exported)
            Assert.Contains("Vendor Management Best Practices", saved.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheProjectManagementTemplatesPageShowsItsText()
        TestSupport.FreshDataFolders()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      ' From the home screen's tile, the Project Management
                                      ' Templates section's page must show the lookup's text.
                                      CType(main.pnlTool.Controls(0), Home_Screen).TileItemProjectManagementPlan.PerformItemClick()
                                      Dim tool = CType(main.pnlTool.Controls(0), ProjectManagementTool)
                                      Driving.ClickSection(tool, "Project Management Templates")
                                      Dim page = Assert.IsType(Of ProjectManagementStepTemplate)(tool.LoadedStep)
                                      Assert.Equal(ContentText(tool.DB.GetLookupValue(Common.Tools.ProjectManagementPlan, "project_management_tool_template_page")), page.devRichEditControl.Text.Trim())
                                  End Sub)
    End Sub

    Private Shared Function OpenVendorManagement(main As FormMain, section As String) As VendorManagementTool
        CType(main.pnlTool.Controls(0), Home_Screen).TileItemVendorManagement.PerformItemClick()
        Dim tool = CType(main.pnlTool.Controls(0), VendorManagementTool)
        ' Driving.ClickSection clicks only a visible menu label whose trimmed text matches, unlike
        ' OpenPage in the other test class.
        Driving.ClickSection(tool, section)
        Return tool
    End Function

    Private Shared Function ContentText(rtf As String) As String
        Using box As New RichTextBox
            ' The RichTextBox converts the RTF to plain text, and trimming drops leading and
            ' trailing white space.
            box.Rtf = rtf
            Return box.Text.Trim()
        End Using
    End Function

    ' Runs action; the Save As dialog it opens is given fileName and its Save button clicked.
    Private Shared Sub SavingAs(fileName As String, action As Action)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                           ' Tag marks a dialog already handled by this timer, so
                                           ' each dialog is filled and saved only once even though
                                           ' ticks keep coming while it is open.
                                           If Not f.Modal OrElse Not f.Visible OrElse f.Tag Is timer Then Continue For
                                           f.Tag = timer
                                           Dim controls = Driving.Descendants(f).ToList()
                                           ' The first editable drop-down in the dialog gets the
                                           ' file name, and the Save button is matched by its
                                           ' caption with the mnemonic's & removed.
                                           controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                                           ' The click is queued with BeginInvoke so the dialog
                                           ' closes after this tick's handler has returned.
                                           f.BeginInvoke(Sub() controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Save").PerformClick())
                                       Next
                                   End Sub
            timer.Start()
            ' action opens the dialog modally, so it returns only after Save has been pressed and
            ' the dialog has closed.
            action()
        End Using
    End Sub

End Class
