' The Vendor Selection Tool's jobs, driven as the user drives them: the home tile, the Next button, the section menu
' and the links in its pages.
<Collection("Program")>
Public Class VendorSelectionTests

    <Fact>
    Public Sub TheSiteVisitsSectionShowsItsPageFromTheLookupTable()
        TestSupport.FreshDataFolders()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = VendorSelectionDriving.Open(main)
                                      Driving.ClickSection(tool, "Site Visits")
                                      Dim page = Assert.IsType(Of VendorSelectionStepSiteVisits)(tool.LoadedStep)
                                      ' The lookup value is stored as RTF, so it is loaded into a
                                      ' throwaway RichTextBox to get the plain text that the
                                      ' page's editor shows; both sides are trimmed before
                                      ' comparing, so leading and trailing whitespace is ignored.
                                      Using db As New DB, expected As New RichTextBox
                                          expected.Rtf = db.GetLookupValue(Common.Tools.VendorSelection, VendorSelectionCommon.lookup_site_visits_intro)
                                          Assert.Equal(expected.Text.Trim(), page.devRichEditControl.Text.Trim())
                                      End Using
                                  End Sub)
    End Sub

    <Fact>
    Public Sub ALinkInAContentPageMovesTheToolAndTheLinkOutOfTheToolAsksFirst()
        TestSupport.FreshDataFolders()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = VendorSelectionDriving.Open(main)
                                      ' One Next click from the tool's opening page reaches the
                                      ' charter and scope page, which the casts below rely on.
                                      VendorSelectionDriving.ClickNext(tool)
                                      ' This link leads out of the tool, so exactly one question
                                      ' must appear; answering Cancel should leave the tool as the
                                      ' panel's first control, which the next line checks.
                                      Dim asked = TestSupport.Answering(DialogResult.Cancel, Sub() Driving.ClickLink(CType(tool.LoadedStep, VendorSelectionStepCharterAndScope).devRichEditControl, "Implementationphaseintroduction"))
                                      Assert.Single(asked)
                                      Assert.Same(tool, main.pnlTool.Controls(0))
                                      ' This link is clicked without Answering, so it is expected
                                      ' to raise no dialog and only to swap LoadedStep to another
                                      ' step of the same tool.
                                      Driving.ClickLink(CType(tool.LoadedStep, VendorSelectionStepCharterAndScope).devRichEditControl, "Projectcharterstep1")
                                      Assert.IsType(Of VendorSelectionStepCharterAndScope1)(tool.LoadedStep)
                                  End Sub)
    End Sub

    <Fact>
    Public Sub AnEvaluationAddedThroughTheAddFormShowsInTheResultsAndATwinIsRefused()
        TestSupport.FreshDataFolders()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = VendorSelectionDriving.Open(main)
                                      Driving.ClickSection(tool, "Demonstrations")
                                      ' The Evaluatescenarios link plus one Next click lands on
                                      ' the scoring page, VendorSelectionStepDemos5.
                                      Driving.ClickLink(CType(tool.LoadedStep, VendorSelectionStepDemos).devRichEditControl, "Evaluatescenarios")
                                      VendorSelectionDriving.ClickNext(tool)
                                      Dim scoring = Assert.IsType(Of VendorSelectionStepDemos5)(tool.LoadedStep)
                                      Assert.Empty(AddEvaluation(scoring, "Acme EHR", "Dana"))
                                      ' Each message is recorded as "title|text", so Contains
                                      ' matches the refusal wording whatever the dialog's title
                                      ' is.
                                      Assert.Contains("An evaluation for this vendor and staff member already exists.", Assert.Single(AddEvaluation(scoring, "Acme EHR", "Dana")))
                                      VendorSelectionDriving.ClickNext(tool)
                                      Dim results = Assert.IsType(Of VendorSelectionStepDemos6)(tool.LoadedStep)
                                      ' The pivot grid's data is read from the single DataGridView
                                      ' inside it; a column header that mentions the vendor shows
                                      ' that the evaluation reached the results.
                                      Dim grid = results.devPivotGrid.Controls.OfType(Of DataGridView).Single()
                                      Assert.Contains(grid.Columns.Cast(Of DataGridViewColumn), Function(c) c.HeaderText.Contains("Acme EHR"))
                                  End Sub)
    End Sub

    ' Clicks Add on the scoring page and fills the add form as the user does; a second modal (the program's message)
    ' is answered OK and the add form then cancelled. Returns the messages seen.
    Private Function AddEvaluation(scoring As VendorSelectionStepDemos5, vendor As String, staff As String) As List(Of String)
        Dim seen As New List(Of String)
        ' PerformClick on Add blocks while the add form runs its modal loop, and that loop still
        ' delivers Timer ticks, so polling every 50 ms is how the dialogs get filled and answered.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       ' The list is copied first because answering a form closes
                                       ' it, which would change OpenForms during the loop.
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                           ' Forms that are not modal, are hidden, or already have
                                           ' a DialogResult are skipped, so each dialog is handled
                                           ' only once before it closes.
                                           If Not f.Modal OrElse Not f.Visible OrElse f.DialogResult <> DialogResult.None Then Continue For
                                           Dim add = TryCast(f, FormVSAddEvaluation)
                                           If add Is Nothing Then
                                               ' The program's message form keeps its text in a
                                               ' private field, read here through reflection; if
                                               ' there is no such field, the text of every
                                               ' descendant control except the first is joined
                                               ' instead.
                                               Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)?.GetValue(f)
                                               seen.Add(f.Text & "|" & If(text, String.Join(" ", Driving.Descendants(f).Skip(1).Select(Function(c) c.Text))))
                                               f.DialogResult = DialogResult.OK
                                           ElseIf seen.Count > 0 Then
                                               ' A message has been seen, which on the duplicate
                                               ' path leaves the add form open, so the form is
                                               ' cancelled; BeginInvoke defers the click until this
                                               ' Tick handler has returned.
                                               add.BeginInvoke(Sub() add.devButtonCancel.PerformClick())
                                           ElseIf add.devtxtVendorName.Text = "" Then
                                               add.devtxtVendorName.Text = vendor
                                               add.devTxtStaffOrReferenceName.Text = staff
                                               add.BeginInvoke(Sub() add.devButtonAdd.PerformClick())
                                           End If
                                       Next
                                   End Sub
            ' The timer must be running before the click, because the click does not return until
            ' the add form has closed.
            timer.Start()
            scoring.devButtonAdd.PerformClick()
        End Using
        Return seen
    End Function

    <Fact>
    Public Sub CharterDatesArePickedFromTheCalendarAndItsTodayFillsAnEmptyBox()
        TestSupport.FreshDataFolders()
        ' The day is built from Today's year and month, so the Date hit and the TodayLink both
        ' pick days in the current month.
        Dim day = New Date(Today.Year, Today.Month, 1)
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = VendorSelectionDriving.Open(main)
                                      Driving.ClickSection(tool, "Project Charter and Scope")
                                      ' Three Next clicks from the section's first page reach
                                      ' CharterAndScope3.
                                      For i = 1 To 3 : VendorSelectionDriving.ClickNext(tool) : Next
                                      Dim page = Assert.IsType(Of VendorSelectionStepCharterAndScope3)(tool.LoadedStep)
                                      Driving.ClickCalendar(page.devDateReadinessAssessmentStart, MonthCalendar.HitArea.Date, day)
                                      Driving.ClickCalendar(page.devDateWorkflowRedesignStart, MonthCalendar.HitArea.TodayLink)
                                      ' The responses are read only after Next has moved the tool
                                      ' on from the page.
                                      VendorSelectionDriving.ClickNext(tool)
                                      Assert.Equal(day, CDate(tool.DB.GetResponse(Common.Tools.VendorSelection, "charter_readiness_assessment_start_date")))
                                      Assert.Equal(Today, CDate(tool.DB.GetResponse(Common.Tools.VendorSelection, "charter_workflow_redesign_start_date")))
                                  End Sub)
    End Sub

End Class

''' <summary>The user's ways through the Vendor Selection Tool, shared by its tests.</summary>
Friend Module VendorSelectionDriving

    ''' <summary>Clicks the home screen's Vendor Selection tile and returns the tool it opens.</summary>
    Function Open(main As FormMain) As VendorSelectionTool
        ' The home screen is the panel's first control; clicking its tile puts the tool in that
        ' slot, which the return line asserts.
        CType(main.pnlTool.Controls(0), Home_Screen).TileItemVendorSelection.PerformItemClick()
        Return Assert.IsType(Of VendorSelectionTool)(main.pnlTool.Controls(0))
    End Function

    Sub ClickNext(tool As ToolControl)
        ' Single fails the test when there is no Next button, or more than one, on the current
        ' page.
        tool.ButtonPanelNavigation.Controls.OfType(Of Button).Single(Function(b) b.Text = "Next").PerformClick()
    End Sub

    Sub ClickPrevious(tool As ToolControl)
        ' Like ClickNext, this fails unless exactly one Previous button is showing.
        tool.ButtonPanelNavigation.Controls.OfType(Of Button).Single(Function(b) b.Text = "Previous").PerformClick()
    End Sub

End Module
