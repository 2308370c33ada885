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
        Dim seen As New List(Of String)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                           If f.Modal AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then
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
