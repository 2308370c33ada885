' What the tests share: fresh databases as a first start makes them, and answers to the modal dialogs a job opens.
' The user's data file lives in Common.UserDocumentsFolder ($HOME/Practice Transformation Toolkit): run with HOME
' pointing at a temporary folder, as .ci/run does. Test classes that make databases join the "Program" collection,
' so they run one after another on that file.
<CollectionDefinition("Program", DisableParallelization:=True)>
Public Class ProgramCollection
End Class

Public Module TestSupport

    Public ReadOnly Property UserDataFile As String
        Get
            Return Path.Combine(Common.UserDocumentsFolder(), "DB_RendaVia_Data.mdb")
        End Get
    End Property

    ''' <summary>
    ''' Copies the two databases the build made from src/App_Data/*.sql into the data directory that
    ''' Common.SetDataDirectoryLocation chooses for this process (two folders above it) and the documents into the
    ''' folder beside the running exe, empties the user's folder and lets ApplicationSetup make the user's data file
    ''' again from the template, as a first start does.
    ''' </summary>
    Public Sub FreshDataFolders()
        Dim source As String = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(source, "src", "App_Data", "DB_RendaVia_Content.mdb"))
            source = Path.GetDirectoryName(source.TrimEnd("/"c, "\"c))
        End While
        Common.SetDataDirectoryLocation()
        Dim appData As String = CStr(AppDomain.CurrentDomain.GetData("DataDirectory")).Replace("\", "/")
        Directory.CreateDirectory(appData)
        For Each name In {"DB_RendaVia_Content.mdb", "DB_RendaVia_Data_TEMPLATE.mdb"}
            File.Copy(Path.Combine(source, "src", "App_Data", name), Path.Combine(appData, name), True)
        Next
        ' The program reads its documents beside the running exe (here the test host's): the build's copy goes there.
        Dim documents = Common.GetApplicationDocumentsFolderLocation().Replace("\", "/")
        Directory.CreateDirectory(documents)
        For Each document In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Documents"))
            File.Copy(document, Path.Combine(documents, Path.GetFileName(document)), True)
        Next
        Dim userFolder = Common.UserDocumentsFolder()
        If Directory.Exists(userFolder) Then
            If Not userFolder.StartsWith(Path.GetTempPath()) Then Throw New InvalidOperationException("Run the tests with HOME set to a temporary folder; " & userFolder & " exists.")
            Directory.Delete(userFolder, True)
        End If
        ApplicationSetup.CreateUserDataDatabaseIfMissing()
    End Sub

    ''' <summary>Fresh data folders, and the program's DB opened on them.</summary>
    Public Function FreshDatabases() As DB
        FreshDataFolders()
        Return New DB
    End Function

    ''' <summary>
    ''' Runs action; every modal dialog it opens (message boxes included) is answered with answer, by its button for that
    ''' answer where it has one. Returns each
    ''' dialog's caption and text, as "caption|text".
    ''' </summary>
    Public Function Answering(answer As DialogResult, action As Action) As List(Of String)
        Dim seen As New List(Of String), before = Application.OpenForms.Cast(Of Form).ToList()
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                           If f.Modal AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None AndAlso Not before.Contains(f) Then
                                               seen.Add(f.Text & "|" & DialogText(f))
                                               Dim button = f.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.DialogResult = answer)
                                               If button IsNot Nothing Then button.PerformClick() Else f.DialogResult = answer
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return seen
    End Function

    ' A message box keeps its text in a field of Mono's form; other dialogs show theirs in their controls.
    Private Function DialogText(f As Form) As String
        Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        If field IsNot Nothing Then Return CStr(field.GetValue(f))
        Return String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text))
    End Function

    ''' <summary>
    ''' Runs form as the program runs its main form, in Application.Run, and does steps once it is shown; the form is
    ''' closed (without its prompt) when the steps are done. An exception from the steps is thrown again here.
    ''' </summary>
    Public Sub RunForm(form As Form, steps As Action)
        Dim failure As Exception = Nothing
        AddHandler form.Shown, Sub()
                                   form.BeginInvoke(Sub()
                                                        Try
                                                            steps()
                                                        Catch ex As Exception
                                                            failure = ex
                                                        End Try
                                                        If Not form.IsDisposed Then form.Dispose()
                                                        Application.ExitThread()
                                                    End Sub)
                               End Sub
        Application.Run(form)
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Closes form as its window's close button does: the window manager's WM_CLOSE reaches the form's WndProc.
    ''' (Form.Close from code takes another path on Mono, which asks again after a cancelled FormClosing.)
    ''' </summary>
    Public Sub CloseByWindowButton(form As Form)
        Const WM_CLOSE As Integer = &H10
        Dim wndProc = GetType(Form).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        wndProc.Invoke(form, {Message.Create(form.Handle, WM_CLOSE, IntPtr.Zero, IntPtr.Zero)})
    End Sub

End Module

''' <summary>The user's ways through the program's windows, shared by the tests.</summary>
Friend Module Driving

    ''' <summary>FormMain on fresh data, with the tutorial's start-up window turned off as its check box does.</summary>
    Sub WithHome(steps As Action(Of FormMain, Home_Screen))
        TestSupport.FreshDataFolders()
        Using db As New DB
            db.SaveResponse(Common.Tools.WelcomeAndTutorial, "ShowTutorialAtStartUp", "0")
        End Using
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub() steps(main, CType(main.pnlTool.Controls(0), Home_Screen)))
    End Sub

    ''' <summary>Presses the button with this caption on a button panel.</summary>
    Sub Press(panel As Control, caption As String)
        panel.Controls.OfType(Of Button).Single(Function(b) b.Text = caption).PerformClick()
    End Sub

    ''' <summary>Clicks the section menu's entry with this title.</summary>
    Sub ClickSection(tool As ToolControl, title As String)
        Click(Descendants(tool.ToolSectionMenuControl1).OfType(Of Label).First(Function(l) l.Visible AndAlso l.Text.Trim() = title))
    End Sub

    ''' <summary>A click on a control, as the mouse gives it (Click raised through OnClick).</summary>
    Sub Click(c As Control)
        Invoke(c, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>A click on a control as the mouse gives it: button down and up, at its middle or at point.</summary>
    Sub MouseClick(c As Control, Optional point As Drawing.Point? = Nothing)
        Dim wndProc = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Dim p = If(point, New Drawing.Point(c.Width \ 2, c.Height \ 2))
        Dim at = New IntPtr(p.Y << 16 Or p.X)
        wndProc.Invoke(c, {Message.Create(c.Handle, &H201, New IntPtr(1), at)})
        If Not c.IsDisposed Then wndProc.Invoke(c, {Message.Create(c.Handle, &H202, IntPtr.Zero, at)})
    End Sub

    ''' <summary>Picks an item of an editor's drop-down list with the mouse: the list dropped down, the item clicked.</summary>
    Sub PickFromList(edit As Control, item As String)
        Dim combo = Descendants(edit).OfType(Of ComboBox).Single()
        combo.DroppedDown = True
        Dim list = CType(GetType(ComboBox).GetField("listbox_ctrl", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(combo), Control)
        MouseClick(list, New Drawing.Point(5, combo.ItemHeight * combo.FindStringExact(item) + combo.ItemHeight \ 2))
    End Sub

    ''' <summary>Types text key by key over an editor's text (selected, as a double click does), then leaves it with Tab.</summary>
    Sub TypeAndLeave(edit As Control, text As String)
        Dim box = Descendants(edit).OfType(Of TextBox).First()
        box.Focus()
        box.SelectAll()
        Dim wndProc = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        For Each key In text
            wndProc.Invoke(box, {Message.Create(box.Handle, &H102, New IntPtr(AscW(key)), IntPtr.Zero)})
        Next
        edit.Parent.SelectNextControl(edit, True, True, False, True)
    End Sub

    ''' <summary>Opens a date editor's calendar with its drop-down button and clicks where the calendar shows a day (or Today).</summary>
    Sub ClickCalendar(edit As Control, area As MonthCalendar.HitArea, Optional day As Date = Nothing)
        Dim picker = Descendants(edit).OfType(Of DateTimePicker).Single()
        MouseClick(picker, New Drawing.Point(picker.Width - 8, picker.Height \ 2))
        Dim calendar = CType(GetType(DateTimePicker).GetField("month_calendar", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(picker), MonthCalendar)
        Dim at = (From y In Enumerable.Range(0, calendar.Height) From x In Enumerable.Range(0, calendar.Width)
                  Let hit = calendar.HitTest(x, y)
                  Where hit.HitArea = area AndAlso (area <> MonthCalendar.HitArea.Date OrElse hit.Time.Date = day)
                  Select New Drawing.Point(x, y)).First()
        MouseClick(calendar, at)
    End Sub

    ''' <summary>Clicks the middle of the text shown (a link's text) in a rich-edit control, with no key held.</summary>
    Sub ClickLink(edit As DevExpress.XtraRichEdit.RichEditControl, linkText As String)
        Dim i = edit.Text.IndexOf(linkText, StringComparison.Ordinal)
        Assert.True(i >= 0, linkText & " is not shown")
        Dim at = edit.GetPositionFromCharIndex(i + linkText.Length \ 2)
        edit.Select(0, 0)
        Invoke(edit, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, at.X + 1, at.Y + 3, 0))
    End Sub

    ''' <summary>The control and all the controls inside it.</summary>
    Function Descendants(c As Control) As IEnumerable(Of Control)
        Return {c}.Concat(c.Controls.Cast(Of Control).SelectMany(Function(x) Descendants(x)))
    End Function

    ''' <summary>Runs action, which opens a modal form of type T; steps drive that form once it is shown.</summary>
    Sub WhenShown(Of T As Form)(steps As Action(Of T), action As Action)
        Dim failure As Exception = Nothing, shown = False
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                       If f Is Nothing Then Return
                                       timer.Stop()
                                       shown = True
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
        Assert.True(shown, GetType(T).Name & " was not shown")
    End Sub

    ''' <summary>Calls a control's protected On… method, as Windows Forms does when the user acts.</summary>
    Sub Invoke(target As Object, method As String, e As EventArgs)
        Dim m = target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing)
        m.Invoke(target, {e})
    End Sub

    ''' <summary>Runs action, which opens a print preview; prints it to a file and returns the printed text.</summary>
    Function PrintedText(action As Action) As String
        Dim file = Path.Combine(Path.GetTempPath(), "printed-" & Guid.NewGuid().ToString("N") & ".ps")
        WhenShown(Of PrintPreviewDialog)(Sub(preview)
                                             preview.PrintPreviewControl.Refresh() ' its pages shown, as the user sees them
                                             preview.Document.PrinterSettings.PrintToFile = True
                                             preview.Document.PrinterSettings.PrintFileName = file
                                             Dim bar = preview.Controls.OfType(Of ToolBar).Single()
                                             Invoke(bar, "OnButtonClick", New ToolBarButtonClickEventArgs(bar.Buttons(0)))
                                             preview.Close()
                                         End Sub, action)
        Return PostScriptText(file)
    End Function

    ''' <summary>The text of a printer's file: it is PostScript, which ghostscript (the PDF printer uses it) reads back.</summary>
    Function PostScriptText(file As String) As String
        Using gs = Process.Start(New ProcessStartInfo("ps2ascii", """" & file & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim text = gs.StandardOutput.ReadToEnd()
            gs.WaitForExit()
            IO.File.Delete(file)
            Return text
        End Using
    End Function

End Module
