' The Vendor Selection Tool's document pages: the user's editable copy with its merge data, and export.
<Collection("Program")>
Public Class RichEditTests

    <Fact>
    Public Sub TheCharterPageEditsACopyShowingTheAnswersThatItsPrintAndExportCarryAndMergesTheAnswersAgainWhenReopened()
        TestSupport.FreshDataFolders()
        Using db As New DB
            ' The answer is saved before the form opens, so the page's first load already merges
            ' it.
            db.SaveResponse(Common.Tools.VendorSelection, "charter_purpose", "Replace the paper charts")
        End Using
        Dim copy = Common.TemplateDocumentEditableFQN("ProjectCharterScope_v2.doc")
        Dim exported = Path.Combine(Common.UserDocumentsFolder(), "our charter.doc")
        ' A unique temp name keeps the print-to-file output apart from other runs.
        Dim printed = Path.Combine(Path.GetTempPath(), "charter-" & Guid.NewGuid().ToString("N") & ".ps")
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = VendorSelectionDriving.Open(main)
                                      VendorSelectionDriving.ClickNext(tool)
                                      Driving.ClickLink(CType(tool.LoadedStep, VendorSelectionStepCharterAndScope).devRichEditControl, "Projectcharterstep4")
                                      Dim page = Assert.IsType(Of VendorSelectionStepCharterAndScope4)(tool.LoadedStep)
                                      Dim rich = page.EditableDocControl1.RichEditControl
                                      ' Opening the page is enough to write the editable copy to
                                      ' disk.
                                      Assert.True(File.Exists(copy))
                                      Assert.Contains("Replace the paper charts", rich.Text)
                                      Assert.DoesNotContain("«charter_purpose»", rich.Text)
                                      ' Typed while zoomed in; the zoom is then set back.
                                      page.EmbeddedDocumentSettingsControl1.ZoomTrackBar.EditValue = 150
                                      ' A zero-length selection at TextLength puts the caret at
                                      ' the end, so SelectedText appends.
                                      rich.Select(rich.TextLength, 0)
                                      rich.SelectedText = vbLf & "Our own closing note"
                                      page.EmbeddedDocumentSettingsControl1.ZoomTrackBar.EditValue = 100
                                      ' Print Page and Export Page save the copy and read it back with no merge data.
                                      SavingAs(exported, Sub() Driving.Click(page.devHyperLinkExport))
                                      Driving.WhenShown(Of PrintPreviewDialog)(Sub(preview)
                                                                                   preview.Document.PrinterSettings.PrintToFile = True
                                                                                   preview.Document.PrinterSettings.PrintFileName = printed
                                                                                   ' The first button of the preview's toolbar is the
                                                                                   ' print button. Its click is raised through
                                                                                   ' OnButtonClick because the button has no click
                                                                                   ' method of its own.
                                                                                   Dim bar = preview.Controls.OfType(Of ToolBar).Single()
                                                                                   Driving.Invoke(bar, "OnButtonClick", New ToolBarButtonClickEventArgs(bar.Buttons(0)))
                                                                                   preview.Close()
                                                                               End Sub,
                                                                               Sub() Driving.Click(page.devHyperLinkPrint))
                                      ' The answer is changed after the print and export, so the
                                      ' checks after RunForm still expect the old text.
                                      tool.DB.SaveResponse(Common.Tools.VendorSelection, "charter_purpose", "Go paperless")
                                      VendorSelectionDriving.ClickNext(tool)
                                      ' Next then Previous reloads the page, which merges the new
                                      ' answer and keeps the note typed earlier.
                                      VendorSelectionDriving.ClickPrevious(tool)
                                      rich = Assert.IsType(Of VendorSelectionStepCharterAndScope4)(tool.LoadedStep).EditableDocControl1.RichEditControl
                                      Assert.Contains("Go paperless", rich.Text)
                                      Assert.Contains("Our own closing note", rich.Text)
                                  End Sub)
        Assert.Contains("Replace the paper charts", Driving.PostScriptText(printed))
        ' The exported file keeps the merge field code, but the old answer is stored as its shown
        ' text, as the load below shows.
        Assert.Contains("MERGEFIELD charter_purpose", File.ReadAllText(exported))
        Using saved As New DevExpress.XtraRichEdit.RichEditControl
            saved.LoadDocument(exported)
            Assert.Contains("Replace the paper charts", saved.Text)
            Assert.DoesNotContain("«charter_purpose»", saved.Text)
            Assert.Contains("Our own closing note", saved.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ExportingTheReferenceCheckDocumentWritesADocx()
        TestSupport.FreshDataFolders()
        Dim target = Path.Combine(Common.UserDocumentsFolder(), "our references.docx")
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      Dim tool = VendorSelectionDriving.Open(main)
                                      Driving.ClickSection(tool, "Demonstrations")
                                      Driving.ClickLink(CType(tool.LoadedStep, VendorSelectionStepDemos).devRichEditControl, "Referencechecking")
                                      Dim page = Assert.IsType(Of VendorSelectionStepDemos8)(tool.LoadedStep)
                                      SavingAs(target, Sub() Driving.Click(page.devHyperLinkExport))
                                  End Sub)
        Dim bytes = File.ReadAllBytes(target)
        ' "PK" is the ZIP signature that begins every .docx file.
        Assert.Equal("PK", Text.Encoding.ASCII.GetString(bytes, 0, 2))
    End Sub

    ' Runs action; the Save As dialog it opens is given fileName and its Save button clicked.
    Private Sub SavingAs(fileName As String, action As Action)
        ' The Save As dialog is modal, so it is filled from timer ticks while action waits inside
        ' it.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                           If Not f.Modal OrElse Not f.Visible OrElse f.Tag Is timer Then Continue For
                                           ' Marking the form with this timer keeps later ticks
                                           ' from filling and clicking it again.
                                           f.Tag = timer
                                           Dim controls = Driving.Descendants(f).ToList()
                                           ' The file-name box is found as the combo box whose
                                           ' text already ends with the target's extension.
                                           controls.OfType(Of ComboBox).First(Function(c) c.Text.EndsWith(Path.GetExtension(fileName))).Text = fileName
                                           ' Save is clicked once the tick has returned; the "&"
                                           ' of its access key is removed before the match.
                                           f.BeginInvoke(Sub() controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Save").PerformClick())
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
    End Sub

End Class
