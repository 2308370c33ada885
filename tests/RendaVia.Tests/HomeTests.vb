' The jobs that start from the home screen and FormMain, run on the program's default FormMain (the tools' shortcut
' handlers subscribe to it), on fresh data folders.
<Collection("Program")>
Public Class HomeTests

    ' The main form as the program starts it: the default instance, to which the tools hook their shortcut keys.
    Private Shared Function StartMain(Optional tutorialAtStart As Boolean = False) As FormMain
        TestSupport.FreshDataFolders()
        If Not tutorialAtStart Then
            Using db As New DB
                db.SaveResponse(Common.Tools.WelcomeAndTutorial, "ShowTutorialAtStartUp", "0")
            End Using
        End If
        Return Global.RendaVia.My.MyProject.Forms.FormMain
    End Function

    Private Shared Function Home(main As FormMain) As Home_Screen
        Return Assert.IsType(Of Home_Screen)(main.pnlTool.Controls(0))
    End Function

    Private Shared Function All(Of T As Control)(root As Control) As IEnumerable(Of T)
        Return root.Controls.Cast(Of Control).SelectMany(Function(c) If(TypeOf c Is T, {CType(c, T)}, {}).Concat(All(Of T)(c)))
    End Function

    ' Presses the tool's bottom button with this caption, as the user does.
    Private Shared Sub Press(tool As Control, caption As String)
        All(Of Button)(tool).Single(Function(b) b.Text = caption AndAlso b.Visible).PerformClick()
    End Sub

    ' Runs action; work is done on the modal dialog of type T it opens, once that dialog shows.
    Private Shared Sub OnDialog(Of T As Form)(work As Action(Of T), action As Action)
        Dim done = False
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible AndAlso x.Modal)
                                       If f Is Nothing OrElse done Then Return
                                       done = True
                                       work(f)
                                   End Sub
            timer.Start()
            action()
        End Using
        Assert.True(done, GetType(T).Name & " was not shown")
    End Sub

    ' Lets the main form's start-up timer decide about the tutorial.
    Private Shared Sub AwaitTutorialCheck(main As FormMain)
        While main.TimerLaunchTutorial.Enabled
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    <Fact>
    Public Sub AltNOnTheMainFormMovesOnlyTheToolItShows()
        Dim main = StartMain()
        Dim altN = Function() TestSupport.Answering(DialogResult.OK, Sub() GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(main, {New KeyEventArgs(Keys.Alt Or Keys.N)}))
        TestSupport.RunForm(main, Sub()
                                      MouseClick(All(Of LinkLabel)(Home(main).devLinkWelcomeTutorial).Single())
                                      Dim gettingStarted = All(Of TutorialTool)(Application.OpenForms.OfType(Of FormTutorial).Single()).Single()
                                      Dim welcome = gettingStarted.LoadedStep
                                      Home(main).TileItemPracticeProfile.PerformItemClick()
                                      Dim profile = CType(main.pnlTool.Controls(0), ToolControl)
                                      Assert.IsType(Of PracticeProfileStepIntroduction)(profile.LoadedStep)
                                      Assert.Empty(altN())
                                      Assert.IsType(Of CommonStepContactInformation)(profile.LoadedStep)
                                      Assert.Same(welcome, gettingStarted.LoadedStep)

                                      Press(profile, "Home")
                                      Home(main).TileItemPracticePlans.PerformItemClick()
                                      Dim plans = CType(main.pnlTool.Controls(0), ToolControl)
                                      Assert.IsType(Of PracticePlansStepIntroduction)(plans.LoadedStep)
                                      Assert.Empty(altN())
                                      Assert.IsType(Of PracticePlansStepPrivacy)(plans.LoadedStep)
                                      Assert.True(profile.IsDisposed) ' the tool left for home is released, so no key reaches it
                                  End Sub)
    End Sub

    <Fact>
    Public Sub TheTutorialShowsAtStartUntilShowWhenAppStartsIsUnticked()
        Dim main = StartMain(tutorialAtStart:=True)
        TestSupport.RunForm(main, Sub()
                                      AwaitTutorialCheck(main)
                                      Dim tutorial = Application.OpenForms.OfType(Of FormTutorial).Single()
                                      Dim showAtStart = All(Of DevExpress.XtraEditors.CheckEdit)(tutorial).Single(Function(c) c.Name = "devCheckShowTutorialAtStartup")
                                      Assert.True(showAtStart.Checked)
                                      MouseClick(showAtStart)
                                      tutorial.Close()
                                  End Sub)
        main = Global.RendaVia.My.MyProject.Forms.FormMain
        TestSupport.RunForm(main, Sub()
                                      AwaitTutorialCheck(main)
                                      Assert.Empty(Application.OpenForms.OfType(Of FormTutorial))
                                  End Sub)
    End Sub

    <Fact>
    Public Sub StartHereWithAnEvaluatedEHRClosesTheTutorialAndOpensTheEvaluationIntroduction()
        Dim main = StartMain()
        TestSupport.RunForm(main, Sub()
                                      MouseClick(All(Of LinkLabel)(Home(main).devLinkWelcomeTutorial).Single())
                                      Dim tutorial = Application.OpenForms.OfType(Of FormTutorial).Single()
                                      Dim tool = All(Of TutorialTool)(tutorial).Single()
                                      For i = 1 To 4
                                          Press(tool, "Next")
                                      Next
                                      Dim choices = All(Of RadioButton)(Assert.IsType(Of TutorialStepGettingStarted)(tool.LoadedStep).RadioGroupEHR).ToList()
                                      Dim asked = TestSupport.Answering(DialogResult.OK, Sub() MouseClick(choices(2)))
                                      Assert.Equal("Getting Started|The tutorial will now close and you will be taken to" & vbCrLf & "a detailed introduction of the Evaluation & Continuous Quality Improvement Phase.", asked(0))
                                      Assert.True(tutorial.IsDisposed)
                                      Assert.IsType(Of DocumentViewer)(main.pnlTool.Controls(0))
                                      Assert.Equal("Practice Transformation Toolkit - Introduction Document", main.Text)
                                  End Sub)
    End Sub

    <Fact>
    Public Sub ClickingTheAboutLinkShowsTheVersionAndTheAboutText()
        Dim main = StartMain()
        TestSupport.RunForm(main, Sub()
                                      Dim version As String = Nothing, text As String = Nothing
                                      OnDialog(Of FormAppInfo)(Sub(f)
                                                                   version = f.lblVersion.Text
                                                                   text = f.devRichEditControl.Text
                                                                   f.ButtonClose.PerformClick()
                                                               End Sub, Sub() MouseClick(All(Of LinkLabel)(Home(main).devLinkAbout).Single()))
                                      Assert.Equal(GetType(FormMain).Assembly.GetName().Version.ToString() & " (Internal version available when deployed.)", version)
                                      Using box As New RichTextBox With {.Rtf = main.DB.GetLookupValue(Common.Tools.Help, "help_app_about")}
                                          Assert.Equal(box.Text.Trim(), text.Trim())
                                      End Using
                                      Assert.NotEmpty(text.Trim())
                                  End Sub)
    End Sub

    <Fact>
    Public Sub JumpToPageOpensTheChosenPageOfTheTool()
        Dim main = StartMain()
        TestSupport.RunForm(main, Sub()
                                      Home(main).TileItemPracticeProfile.PerformItemClick()
                                      Dim tool = CType(main.pnlTool.Controls(0), ToolControl)
                                      OnDialog(Of FormJumpToPage)(Sub(f)
                                                                      Dim grid = All(Of DataGridView)(f).Single()
                                                                      Dim cell = grid.Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell)).First(Function(c) "Common Staff".Equals(c.Value))
                                                                      grid.CurrentCell = cell
                                                                      GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, {New DataGridViewCellEventArgs(cell.ColumnIndex, cell.RowIndex)})
                                                                  End Sub, Sub() Press(tool, "Jump"))
                                      Assert.Same(tool, main.pnlTool.Controls(0))
                                      Assert.IsType(Of CommonStepStaffMix)(tool.LoadedStep)
                                  End Sub)
    End Sub

    <Fact>
    Public Sub ASearchHitOpensItsToolAtThatPage()
        Dim main = StartMain()
        TestSupport.RunForm(main, Sub()
                                      Dim bar = Home(main).FavoritesBarControl1
                                      MouseClick(All(Of LinkLabel)(Home(main).devLinkSearch).Single())
                                      Assert.True(bar.devPanelSearch.Visible)
                                      Dim buttons = Descendants(bar.devButtonEditSearch).OfType(Of Button).ToList()
                                      Assert.Equal({"✕", "▸"}, buttons.Select(Function(b) b.Text)) ' clear, and the right arrow the page points to
                                      Assert.All(buttons, Sub(b) Assert.True(b.BackColor.GetBrightness() - b.ForeColor.GetBrightness() > 0.5, "the mark shows on its button's face, not on the navy panel"))
                                      MouseClick(buttons(1))
                                      Assert.Equal("*", bar.devButtonEditSearch.Text)
                                      bar.devButtonEditSearch.Text = "staff"
                                      Dim hits = bar.devListSearchResults.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToList()
                                      Assert.Contains("<b>Common Staff</b><br>Practice Profile Tool", hits)
                                      bar.devListSearchResults.SelectedIndex = hits.IndexOf("<b>Common Staff</b><br>Practice Profile Tool")
                                      Dim tool = Assert.IsType(Of PracticeProfileTool)(main.pnlTool.Controls(0))
                                      Assert.IsType(Of CommonStepStaffMix)(tool.LoadedStep)
                                  End Sub)
    End Sub

    <Fact>
    Public Sub TheBarsFavoritesLinkListsTheFavoritesWhenTheBarOpenedOnSearch()
        Dim main = StartMain()
        Using db As New DB
            db.MarkUnMarkPageAsFavorite(True, Common.Tools.PracticeReadiness, 2)
        End Using
        TestSupport.RunForm(main, Sub()
                                      Dim bar = Home(main).FavoritesBarControl1
                                      MouseClick(All(Of LinkLabel)(Home(main).devLinkSearch).Single())
                                      Assert.True(bar.devPanelSearch.Visible)
                                      GetType(FavoritesBarControl).GetMethod("devLinkFavorites_OpenLink", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(bar, {bar, New DevExpress.XtraEditors.Controls.OpenLinkEventArgs("Favorites")})
                                      Assert.True(bar.devPanelFavorites.Visible)
                                      Assert.Equal(1, bar.devListBoxFavorites.Items.Count)
                                  End Sub)
    End Sub

    <Fact>
    Public Sub AGroupsIntroductionLinkLiesClearOfTheHeaderAndOpensThatPhasesIntroduction()
        Dim main = StartMain()
        TestSupport.RunForm(main, Sub()
                                      Home(main).TileItemPracticeProfile.PerformItemClick()
                                      Press(main.pnlTool.Controls(0), "Home")
                                      Dim home_ = Home(main)
                                      Dim group = CType(home_.TileControl, DevExpress.XtraEditors.ITileControl).ViewInfo.Groups(0)
                                      Dim link = New Drawing.Point(group.TextBounds.X + 20, group.TextBounds.Y + 25)
                                      Assert.Same(home_.TileControl, home_.GetChildAtPoint(link))
                                      TestSupport.Answering(DialogResult.OK, Sub() MouseClick(home_.TileControl, link))
                                      Assert.IsType(Of DocumentViewer)(main.pnlTool.Controls(0))
                                      home_.TileControl.Refresh() ' a paint that reaches the home screen after it is left
                                  End Sub)
    End Sub

    <Fact>
    Public Sub EveryHomeTileOpensItsToolAndTheToolsHomeButtonReturnsHome()
        Dim main = StartMain()
        TestSupport.RunForm(main, Sub()
                                      Dim tiles = Home(main).TileControl.Groups.SelectMany(Function(g) g.Items).Where(Function(i) i.Visible).Select(Function(i) i.Name).ToList()
                                      Assert.Equal(12, tiles.Count)
                                      For Each name In tiles
                                          Dim tile = Home(main).TileControl.Groups.SelectMany(Function(g) g.Items).Single(Function(i) i.Name = name)
                                          Assert.Empty(TestSupport.Answering(DialogResult.OK, Sub() tile.PerformItemClick()))
                                          Dim tool = Assert.IsAssignableFrom(Of ToolControl)(main.pnlTool.Controls(0))
                                          Assert.Empty(TestSupport.Answering(DialogResult.OK, Sub() Press(tool, "Home")))
                                          Assert.Equal("Practice Transformation Toolkit", main.Text)
                                          Home(main)
                                      Next
                                  End Sub)
    End Sub

End Class
