' The content tools and documents, opened from the home screen as the user opens them: the roadmap's links, the phase
' introduction documents, the content editor and printing a content page.
<Collection("Program")>
Public Class ContentToolTests

    ''' <summary>
    ''' Next moves the roadmap from its opening step to the PCMH introduction step, whose rich text
    ''' holds both links. The citation link must raise exactly one message. The Cqitool link must
    ''' raise one confirmation, and answering it with OK must replace the roadmap with the
    ''' improvement tool in the main panel.
    ''' </summary>
    <Fact>
    Public Sub RoadmapLinksShowTheCitationAndLaunchTheImprovementToolAfterConfirmation()
        WithHome(Sub(main, home)
                     home.TileItemPCHMAndACORoadmap.PerformItemClick()
                     Dim tool = Assert.IsType(Of RoadMapTool)(main.pnlTool.Controls(0))
                     Press(tool.ButtonPanelNavigation, "Next")
                     Dim page = Assert.IsType(Of RoadMapStepPCMHIntroduction)(tool.LoadedStep).devRichEditControl

                     Dim cited = TestSupport.Answering(DialogResult.OK, Sub() ClickLink(page, "Pcmhinfolink"))
                     Assert.Contains("Annals of Family Medicine", Assert.Single(cited))
                     Dim asked = TestSupport.Answering(DialogResult.OK, Sub() ClickLink(page, "Cqitool"))
                     ' CrLf is replaced before a bare Lf, so a Windows line break becomes one
                     ' space rather than two. The expected text shows each recorded message as its
                     ' caption, a bar, then its body.
                     Assert.Equal("PCMH and ACO Roadmaps|The PCMH and ACO Roadmaps will now close and you will be taken to the Continuous Improvement Tool.", Assert.Single(asked).Replace(vbCrLf, " ").Replace(vbLf, " "))
                     Assert.IsType(Of ContinuousImprovementTool)(main.pnlTool.Controls(0))
                 End Sub)
    End Sub

    ''' <summary>
    ''' Group 0 on the home screen is Assessment, so its introduction opens in the document viewer.
    ''' Following its tool link must ask once and then put the Practice Readiness tool in the panel.
    ''' </summary>
    <Fact>
    Public Sub AnIntroductionDocumentsToolLinkOpensThatTool()
        WithHome(Sub(main, home)
                     ClickIntroduction(home, 0)
                     Dim viewer = Assert.IsType(Of DocumentViewer)(main.pnlTool.Controls(0))
                     Assert.Contains("Introduction to Assessment", viewer.devRichEditControl.Text)
                     Dim asked = TestSupport.Answering(DialogResult.OK, Sub() ClickLink(viewer.devRichEditControl, "Practice Readiness tool"))
                     Assert.Contains("the Practice Readiness tool.", Assert.Single(asked))
                     Assert.IsType(Of PracticeReadinessTool)(main.pnlTool.Controls(0))
                 End Sub)
    End Sub

    ''' <summary>
    ''' Group 3 is Evaluation. Marking it read must store ToolCompleted as "1" for that introduction
    ''' alone, and the Home button must then bring the home screen back.
    ''' </summary>
    <Fact>
    Public Sub MarkReadCompletesTheIntroductionAndHomeReturnsToTheHomeScreen()
        WithHome(Sub(main, home)
                     ClickIntroduction(home, 3)
                     Dim viewer = Assert.IsType(Of DocumentViewer)(main.pnlTool.Controls(0))
                     Assert.Contains("Introduction to Evaluation", viewer.devRichEditControl.Text)
                     ' The designer hides the Mark Read button; its click is raised as the button raises it.
                     Invoke(viewer.ButtonPanelMarkRead.Controls.OfType(Of Button).Single(), "OnClick", EventArgs.Empty)
                     Using db As New DB
                         Assert.Equal("1", db.GetResponse(Common.Tools.IntroductionToEvaluation, "ToolCompleted"))
                         ' The untouched Assessment introduction still reads empty, which shows
                         ' that completion is stored per tool and not for every introduction at
                         ' once.
                         Assert.Equal("", db.GetResponse(Common.Tools.IntroductionToAssessment, "ToolCompleted"))
                     End Using
                     Press(viewer.ButtonPanelExit, "Home")
                     Assert.IsType(Of Home_Screen)(main.pnlTool.Controls(0))
                 End Sub)
    End Sub

    ''' <summary>
    ''' The first lambda works the editor once it is shown, and the second opens it from the home
    ''' screen's content editor picture. The edit is then checked twice: in the stored lookup value
    ''' and in the page the roadmap renders.
    ''' </summary>
    <Fact>
    Public Sub TheContentEditorSavesAnEditedPageThatTheToolThenShows()
        WithHome(Sub(main, home)
                     WhenShown(Of FormContentEditor)(Sub(editor)
                                                         editor.cmbTool.EditValue = CInt(Common.Tools.PCHMAndACORoadmap)
                                                         Dim keys = CType(editor.cmbLookup.Properties.DataSource, DataTable)
                                                         ' keys.Select returns the rows whose lookupkey
                                                         ' matches, and (0)(0) takes the first column of the
                                                         ' first such row as the lookup's edit value.
                                                         editor.cmbLookup.EditValue = keys.Select("lookupkey = 'roadmap_pcmh_page'")(0)(0)
                                                         Dim text = editor.DevEditorControl.RichEditControl
                                                         Assert.StartsWith("Roadmap pcmh page", text.Text)
                                                         ' Collapsing the selection at position 0 turns the
                                                         ' assigned text into an insertion at the start. That
                                                         ' is why the roadmap page later must begin with the
                                                         ' new sentence followed by "Roadmap pcmh page".
                                                         text.Select(0, 0)
                                                         text.SelectedText = "Edited in the content editor. "
                                                         editor.devButtonSave.PerformClick()
                                                         editor.Close()
                                                     End Sub,
                                                     Sub() Invoke(home.devPictureContentEditor, "OnClick", EventArgs.Empty))

                     Using db As New DB
                         ' The lookup value is stored as RTF, so it is converted to plain text
                         ' before the inserted sentence is searched for.
                         Assert.Contains("Edited in the content editor.", Common.ConvertRTFToText(db.GetLookupValue(Common.Tools.PCHMAndACORoadmap, "roadmap_pcmh_page")))
                     End Using
                     home.TileItemPCHMAndACORoadmap.PerformItemClick()
                     Dim tool = Assert.IsType(Of RoadMapTool)(main.pnlTool.Controls(0))
                     Press(tool.ButtonPanelNavigation, "Next")
                     Dim page = Assert.IsType(Of RoadMapStepPCMHIntroduction)(tool.LoadedStep).devRichEditControl
                     Assert.StartsWith("Edited in the content editor. Roadmap pcmh page", page.Text)
                     ' Clicking Cqitool on the saved page must still lead to the improvement tool,
                     ' so the edit must not have broken the page's links.
                     TestSupport.Answering(DialogResult.OK, Sub() ClickLink(page, "Cqitool"))
                     Assert.IsType(Of ContinuousImprovementTool)(main.pnlTool.Controls(0))
                 End Sub)
    End Sub

    ''' <summary>
    ''' The same edit is made but Save is never pressed. Picking another tool must ask "Save text
    ''' changes?" under the EHR Tools caption, and answering Yes must still write the edit to the
    ''' database.
    ''' </summary>
    <Fact>
    Public Sub TheContentEditorSavesAnEditedPageWhenAnotherToolIsPicked()
        WithHome(Sub(main, home)
                     WhenShown(Of FormContentEditor)(Sub(editor)
                                                         editor.cmbTool.EditValue = CInt(Common.Tools.PCHMAndACORoadmap)
                                                         Dim keys = CType(editor.cmbLookup.Properties.DataSource, DataTable)
                                                         editor.cmbLookup.EditValue = keys.Select("lookupkey = 'roadmap_pcmh_page'")(0)(0)
                                                         Dim text = editor.DevEditorControl.RichEditControl
                                                         text.Select(0, 0)
                                                         text.SelectedText = "Edited in the content editor. "
                                                         Dim asked = TestSupport.Answering(DialogResult.Yes, Sub() editor.cmbTool.EditValue = CInt(Common.Tools.ChangeManagementPrimer))
                                                         Assert.Contains("EHR Tools|Save text changes?", asked)
                                                         editor.Close()
                                                     End Sub,
                                                     Sub() Invoke(home.devPictureContentEditor, "OnClick", EventArgs.Empty))

                     Using db As New DB
                         Assert.Contains("Edited in the content editor.", Common.ConvertRTFToText(db.GetLookupValue(Common.Tools.PCHMAndACORoadmap, "roadmap_pcmh_page")))
                     End Using
                 End Sub)
    End Sub

    ''' <summary>
    ''' Without Next, the loaded step is the tool introduction. The on-screen width of its first ten
    ''' characters must double within five pixels once the zoom is set to 200; for example, a width
    ''' of 60 before allows 115 to 125 after.
    ''' </summary>
    <Fact>
    Public Sub TheZoomBarEnlargesTheContentPage()
        WithHome(Sub(main, home)
                     home.TileItemPCHMAndACORoadmap.PerformItemClick()
                     Dim tool = Assert.IsType(Of RoadMapTool)(main.pnlTool.Controls(0))
                     Dim page = Assert.IsType(Of RoadMapStepToolIntroduction)(tool.LoadedStep).devRichEditControl
                     Dim width = Function() page.GetPositionFromCharIndex(10).X - page.GetPositionFromCharIndex(0).X
                     Dim before = width()
                     tool.ZoomTrackBar.EditValue = 200
                     Assert.InRange(width(), before * 2 - 5, before * 2 + 5)
                 End Sub)
    End Sub

    ''' <summary>
    ''' Pressing Print on the main button panel must print text that contains the page's opening
    ''' words.
    ''' </summary>
    <Fact>
    Public Sub PrintingAContentPageFromItsPreviewPrintsThePageText()
        WithHome(Sub(main, home)
                     home.TileItemPCHMAndACORoadmap.PerformItemClick()
                     Dim tool = Assert.IsType(Of RoadMapTool)(main.pnlTool.Controls(0))
                     Press(tool.ButtonPanelNavigation, "Next")
                     ' The preview leaves no "Printing" box open: a busy window manager shows one even once it is hidden.
                     Dim boxes = Function() Application.OpenForms.Cast(Of Form).Count(Function(f) f.Text = "Printing")
                     ' Comparing the count afterwards with the count taken before, instead of with
                     ' zero, tolerates Printing forms already left open by earlier tests.
                     Dim before = boxes()
                     Assert.Contains("Roadmap pcmh page", PrintedText(Sub() Press(tool.ButtonPanelMain, "Print")))
                     Assert.Equal(before, boxes())
                 End Sub)
    End Sub

    ' ---- driving the program as the user does ----

    ''' <summary>Clicks the "Introduction" link painted under the home screen's group (0 Assessment … 3 Evaluation).</summary>
    Private Shared Sub ClickIntroduction(home As Home_Screen, group As Integer)
        ' TextBounds is the rectangle of the group's caption. The click lands 5 pixels in from its
        ' left and 25 below its top, so a caption at (40, 100) is clicked at (45, 125).
        Dim text = CType(home.TileControl, DevExpress.XtraEditors.ITileControl).ViewInfo.Groups(group).TextBounds
        ' OnMouseClick is raised on the tile control itself, since the link is painted there and
        ' has no control of its own to click.
        Invoke(home.TileControl, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, text.X + 5, text.Y + 25, 0))
    End Sub

End Class
