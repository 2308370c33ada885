Public Class EmbeddedWebBrowser

    Public Class WebPage
        Public Title As String
        Public URL As String
    End Class
    Dim _webPages As List(Of WebPage)

    Private Sub LoadWebPages()
        For Each webPage As WebPage In _webPages
        Next

    End Sub

    
    ''' <summary>
    ''' Runs on the control's Load event, and is skipped in design mode so the designer never starts
    ''' a navigation.
    ''' </summary>
    Private Sub WebBrowser_Load(sender As Object, e As EventArgs) Handles Me.Load
        'Do not load the web browser while you are in Design mode
        If Common.IsDesignMode() = False Then
            Common.ShowLoadingMessage(True)
            ' Keeps script errors from the third-party page from raising dialogs.
            Me.WebBrowser1.ScriptErrorsSuppressed = True
            AddHandler Me.WebBrowser1.DocumentCompleted, AddressOf WebBrowser1_DocumentCompleted
            Me.WebBrowser1.Navigate("http://www.healthit.gov/providers-professionals/ehr-incentives-certification")
            ' Navigate returns once the request starts, so the message is hidden when the document
            ' has finished loading.

        End If
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
        Common.ShowLoadingMessage(False)
    End Sub
End Class
