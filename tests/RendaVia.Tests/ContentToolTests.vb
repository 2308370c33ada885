' The content tools and documents, opened from the home screen as the user opens them: the roadmap's links, the phase
' introduction documents, the content editor and printing a content page.
<Collection("Program")>
Public Class ContentToolTests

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
                     Assert.Equal("PCMH and ACO Roadmaps|The PCMH and ACO Roadmaps will now close and you will be taken to the Continuous Improvement Tool.", Assert.Single(asked).Replace(vbCrLf, " ").Replace(vbLf, " "))
                     Assert.IsType(Of ContinuousImprovementTool)(main.pnlTool.Controls(0))
                 End Sub)
    End Sub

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
                         Assert.Equal("", db.GetResponse(Common.Tools.IntroductionToAssessment, "ToolCompleted"))
                     End Using
                     Press(viewer.ButtonPanelExit, "Home")
                     Assert.IsType(Of Home_Screen)(main.pnlTool.Controls(0))
                 End Sub)
    End Sub

    <Fact>
    Public Sub TheContentEditorSavesAnEditedPageThatTheToolThenShows()
        WithHome(Sub(main, home)
                     Dim saved As List(Of String) = Nothing
                     WhenShown(Of FormContentEditor)(Sub(editor)
                                                         editor.cmbTool.EditValue = CInt(Common.Tools.PCHMAndACORoadmap)
                                                         Dim keys = CType(editor.cmbLookup.Properties.DataSource, DataTable)
                                                         editor.cmbLookup.EditValue = keys.Select("lookupkey = 'roadmap_pcmh_page'")(0)(0)
                                                         Dim text = editor.DevEditorControl.RichEditControl
                                                         Assert.StartsWith("Roadmap pcmh page", text.Text)
                                                         text.Select(0, 0)
                                                         text.SelectedText = "Edited in the content editor. "
                                                         editor.devButtonSave.PerformClick()
                                                         editor.Close()
                                                     End Sub,
                                                     Sub() Invoke(home.devPictureContentEditor, "OnClick", EventArgs.Empty))

                     Using db As New DB
                         Assert.Contains("Edited in the content editor.", Common.ConvertRTFToText(db.GetLookupValue(Common.Tools.PCHMAndACORoadmap, "roadmap_pcmh_page")))
                     End Using
                     home.TileItemPCHMAndACORoadmap.PerformItemClick()
                     Dim tool = Assert.IsType(Of RoadMapTool)(main.pnlTool.Controls(0))
                     Press(tool.ButtonPanelNavigation, "Next")
                     Dim page = Assert.IsType(Of RoadMapStepPCMHIntroduction)(tool.LoadedStep).devRichEditControl
                     Assert.StartsWith("Edited in the content editor. Roadmap pcmh page", page.Text)
                     TestSupport.Answering(DialogResult.OK, Sub() ClickLink(page, "Cqitool"))
                     Assert.IsType(Of ContinuousImprovementTool)(main.pnlTool.Controls(0))
                 End Sub)
    End Sub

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

    <Fact>
    Public Sub PrintingAContentPageFromItsPreviewPrintsThePageText()
        Dim file = Path.Combine(Path.GetTempPath(), "content-page-" & Guid.NewGuid().ToString("N") & ".ps")
        WithHome(Sub(main, home)
                     home.TileItemPCHMAndACORoadmap.PerformItemClick()
                     Dim tool = Assert.IsType(Of RoadMapTool)(main.pnlTool.Controls(0))
                     Press(tool.ButtonPanelNavigation, "Next")
                     WhenShown(Of PrintPreviewDialog)(Sub(preview)
                                                          preview.Document.PrinterSettings.PrintToFile = True
                                                          preview.Document.PrinterSettings.PrintFileName = file
                                                          Dim bar = preview.Controls.OfType(Of ToolBar).Single()
                                                          Invoke(bar, "OnButtonClick", New ToolBarButtonClickEventArgs(bar.Buttons(0)))
                                                          preview.Close()
                                                      End Sub,
                                                      Sub() Press(tool.ButtonPanelMain, "Print"))
                 End Sub)
        ' The printer's file is PostScript; ghostscript (which the PDF printer uses) reads its text back.
        Using gs = Process.Start(New ProcessStartInfo("ps2ascii", """" & file & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim text = gs.StandardOutput.ReadToEnd()
            gs.WaitForExit()
            Assert.Contains("Roadmap pcmh page", text)
        End Using
        IO.File.Delete(file)
    End Sub

    ' ---- driving the program as the user does ----

    ' FormMain on fresh data, with the tutorial's start-up window turned off as its check box does.
    Private Shared Sub WithHome(steps As Action(Of FormMain, Home_Screen))
        TestSupport.FreshDataFolders()
        Using db As New DB
            db.SaveResponse(Common.Tools.WelcomeAndTutorial, "ShowTutorialAtStartUp", "0")
        End Using
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub() steps(main, CType(main.pnlTool.Controls(0), Home_Screen)))
    End Sub

    Private Shared Sub Press(panel As Control, caption As String)
        panel.Controls.OfType(Of Button).Single(Function(b) b.Text = caption).PerformClick()
    End Sub

    ''' <summary>Clicks the "Introduction" link painted under the home screen's group (0 Assessment … 3 Evaluation).</summary>
    Private Shared Sub ClickIntroduction(home As Home_Screen, group As Integer)
        Dim text = CType(home.TileControl, DevExpress.XtraEditors.ITileControl).ViewInfo.Groups(group).TextBounds
        Invoke(home.TileControl, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, text.X + 5, text.Y + 25, 0))
    End Sub

    ''' <summary>Clicks the middle of the first occurrence of linkText in a rich edit.</summary>
    Private Shared Sub ClickLink(edit As DevExpress.XtraRichEdit.RichEditControl, linkText As String)
        Dim at = edit.GetPositionFromCharIndex(edit.Text.IndexOf(linkText, StringComparison.Ordinal) + linkText.Length \ 2)
        edit.Select(0, 0)
        Invoke(edit, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, at.X + 1, at.Y + 3, 0))
    End Sub

    ''' <summary>Runs action, which opens a modal form of type T; steps drive that form once it is shown.</summary>
    Private Shared Sub WhenShown(Of T As Form)(steps As Action(Of T), action As Action)
        Dim failure As Exception = Nothing
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                       If f Is Nothing Then Return
                                       timer.Stop()
                                       Try
                                           steps(f)
                                       Catch ex As Exception
                                           failure = ex
                                           f.Close()
                                       End Try
                                   End Sub
            timer.Start()
            action()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Shared Sub Invoke(target As Object, method As String, e As EventArgs)
        Dim m = target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing)
        m.Invoke(target, {e})
    End Sub

End Class
