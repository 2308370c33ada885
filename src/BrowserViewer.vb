Imports System.IO
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors

''' <summary>
''' Hosts an embedded browser between a header and a bottom button bar, and turns button presses
''' into events that the host screen handles.
''' </summary>
Public Class BrowserViewer
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Events"
    ''' <summary>
    ''' Of these events, Button_Exit is raised only by the first button of the exit panel, and
    ''' Button_MarkChecked by any click on the mark-read panel.
    ''' </summary>
    Friend Event Button_Exit()
    Friend Event Button_Print()
    Friend Event Button_Next()
    Friend Event Button_Previous()
    Friend Event Button_Help()
    Friend Event Button_MarkChecked()
#End Region

#Region "Properties"
    Protected Property Heading() As String
        Get
            Return Me.lblHeading.Text
        End Get
        Set(ByVal value As String)
            Me.lblHeading.Text = value

        End Set
    End Property
    ''' <summary>
    ''' The tooltip repeats the text because the subheading label has a fixed width and ellipsis
    ''' turned on, so long text is cut off on screen but can still be read by hovering.
    ''' </summary>
    Protected Property SubHeading() As String
        Get
            Return Me.lblSubHeading.Text
        End Get
        Set(ByVal value As String)
            Me.lblSubHeading.Text = value
            Me.lblSubHeading.ToolTip = value
        End Set
    End Property

#End Region

#Region "Fields"
    Private bookMarkStack As New Stack(Of DevExpress.XtraRichEdit.API.Native.DocumentPosition)
    ''' <summary>
    ''' Either a file name resolved against the Documents folder or a full address, depending on
    ''' _documentIsURL; both are set once by the constructor and read again on every load.
    ''' </summary>
    Private _documentName As String = ""
    Private _documentIsURL As Boolean = False
#End Region

#Region "Methods"

    ''' <summary>
    ''' InitializeComponent has to run first, because the heading setters write to labels it creates
    ''' and LoadDocument navigates the browser it creates; navigation starts here, before the
    ''' control is shown.
    ''' </summary>
    Public Sub New(documentNameOrURL As String, heading As String, subheading As String, Optional documentIsURL As Boolean = False)

        InitializeComponent()
        Me._documentName = documentNameOrURL
        Me._documentIsURL = documentIsURL
        Me.Heading = heading
        Me.SubHeading = subheading
        Me.LoadDocument()
    End Sub

    Friend Sub HelpContainer_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' For a file, the path is built as application folder, then "Documents", then the name, so
    ''' "Guide.htm" becomes &lt;app folder&gt;\Documents\Guide.htm; a web address is passed to
    ''' Navigate as given.
    ''' </summary>
    Friend Sub LoadDocument()
        ShowLoadingMessage(True)
        Try
            Dim appFolder As String = GetApplicationFolderLocation()
            Dim documentsDirectory As String = IO.Path.Combine(appFolder, "Documents")
            If Not _documentIsURL Then
                ' Path.Combine returns the second argument unchanged when it is already a rooted
                ' path, so an absolute file name skips the Documents folder.
                Me.WebBrowser.Navigate(IO.Path.Combine(documentsDirectory, Me._documentName))
            Else
                Me.WebBrowser.Navigate(Me._documentName)
            End If
        Catch ex As Exception
            ' Any exception from the folder lookup or from Navigate ends here and is not rethrown,
            ' so the constructor still completes and the control shows an empty browser.
            MsgBox("Document '" + Me._documentName + "' not found.", MsgBoxStyle.Exclamation, "Practice Transformation Toolkit")
        Finally
            ' Finally runs this on success and on failure alike, and because Navigate returns
            ' before the page has finished loading, it runs as soon as the request is issued.
            ShowLoadingMessage(False)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the Documents-folder path to the shell with Process.Start, so the file opens in
    ''' whatever application is registered for it; any failure is reported in a message box.
    ''' </summary>
    Private Sub ButtonPanelOpen_ButtonClick(sender As System.Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)
        Try
            Dim appFolder As String = GetApplicationFolderLocation()
            Dim documentsDirectory As String = IO.Path.Combine(appFolder, "Documents")
            If _documentIsURL Then
                Process.Start(Me._documentName)
            Else
                Process.Start(IO.Path.Combine(documentsDirectory, Me._documentName))
            End If
        Catch ex As Exception
            MsgBox("Unable to open document in external application.", MsgBoxStyle.Exclamation, "Practice Transformation Toolkit")
        End Try
    End Sub

    Private Sub WindowsUIButtonPanelNavigation_ButtonClick(sender As System.Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles ButtonPanelNavigation.ButtonClick
    End Sub

    Private Sub ButtonPanelFind_ButtonClick(sender As System.Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles ButtonPanelFind.ButtonClick
    End Sub

    Private Sub ButtonPanelNextPage_ButtonChecked(sender As System.Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles ButtonPanelNextPage.ButtonClick
    End Sub

    Private Sub ButtonPanelPreviousPage_ButtonClick(sender As System.Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles ButtonPanelPreviousPage.ButtonClick
    End Sub

    Friend Sub WindowsUIButtonPanelHome_ButtonClick(sender As System.Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles ButtonPanelTop.ButtonClick
    End Sub

    Friend Sub WindowsUIButtonPanelExit_ButtonClick(sender As System.Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles ButtonPanelExit.ButtonClick
        ' ButtonClick fires for every button in the panel, so comparing against Buttons(0) limits
        ' the event to the Exit button itself.
        If e.Button Is Me.ButtonPanelExit.Buttons(0) Then
            RaiseEvent Button_Exit()
        End If
    End Sub

    Friend Sub WindowsUIButtonPanelPrint_ButtonClick(sender As System.Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles ButtonPanelPrint.ButtonClick
        ' Printing is handled here through the browser's own print dialog for the page currently
        ' loaded, and no event is raised to the host.
        If e.Button Is Me.ButtonPanelPrint.Buttons(0) Then WebBrowser.ShowPrintDialog()
    End Sub

    Private Sub ZoomTrackBar_EditValueChanged_1(sender As Object, e As System.EventArgs) Handles ZoomTrackBar.EditValueChanged
        ' The browser takes focus first so that the keystrokes queued by SendKeys reach it rather
        ' than the track bar: Ctrl+0 resets the page to 100%, the bar's lowest position (1), and
        ' Ctrl+keypad-plus then zooms in one step for each position above it.
        WebBrowser.Focus()
        SendKeys.Send("^0^{ADD " & (ZoomTrackBar.Value - 1) & "}")

    End Sub

    Private Sub devButtonNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Me.ButtonPanelNavigation.Buttons(1).Properties.Enabled Then Exit Sub
        RaiseEvent Button_Next()
    End Sub

    Private Sub devButtonPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Me.ButtonPanelNavigation.Buttons(0).Properties.Enabled Then Exit Sub
        RaiseEvent Button_Previous()
    End Sub

    Private Sub devButtonExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RaiseEvent Button_Exit()
    End Sub

    Private Sub devButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RaiseEvent Button_Print()
    End Sub

    Private Sub ButtonPanelMarkRead_ButtonClick(sender As Object, e As ButtonEventArgs) Handles ButtonPanelMarkRead.ButtonClick
        RaiseEvent Button_MarkChecked()
    End Sub

    ''' <summary>
    ''' Hiding both bars lets the browser, which is docked to Fill, take the whole control; a
    ''' 21-pixel strip docked to the top becomes the only way back.
    ''' </summary>
    Private Sub ButtonPanelFullScreen_ButtonClick(sender As Object, e As ButtonEventArgs) Handles ButtonPanelFullScreen.ButtonClick
        Me.PanelHeader.Visible = False
        Me.PanelButtons.Visible = False
        Dim exitFullScreenPanel As New PanelControl
        Dim exitFullScreenLabel As New LabelControl
        exitFullScreenLabel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        exitFullScreenLabel.BackColor = Color.Transparent
        exitFullScreenLabel.Text = " Exit full screen "
        exitFullScreenLabel.Font = New Font("Segoe UI", 9)
        exitFullScreenLabel.ForeColor = Color.WhiteSmoke
        ' ExitFullScreen finds the strip to remove by this name.
        exitFullScreenPanel.Name = "PanelFullScreen"
        exitFullScreenPanel.Height = 21
        exitFullScreenPanel.Dock = DockStyle.Top
        exitFullScreenPanel.BackColor = Color.FromArgb(0, 19, 55)
        exitFullScreenPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        AddHandler exitFullScreenPanel.Click, AddressOf ExitFullScreen
        ' The label covers part of the strip and receives its own clicks, so both the label and
        ' the panel are wired to ExitFullScreen.
        AddHandler exitFullScreenLabel.Click, AddressOf ExitFullScreen
        exitFullScreenPanel.Controls.Add(exitFullScreenLabel)
        Me.Controls.Add(exitFullScreenPanel)
    End Sub

    Private Sub ExitFullScreen(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This removes the strip and disposes it once the click has finished; showing the bars
        ' again brings the layout back to how it was before full screen.
        Dim fullScreenPanel As Control = Me.Controls("PanelFullScreen")
        Me.Controls.RemoveByKey("PanelFullScreen")
        If fullScreenPanel IsNot Nothing Then
            For Each child As Control In fullScreenPanel.Controls
                Dim childFont As Font = child.Font
                Me.BeginInvoke(New Action(AddressOf childFont.Dispose))
            Next
            Me.BeginInvoke(New Action(AddressOf fullScreenPanel.Dispose))
        End If
        Me.PanelHeader.Visible = True
        Me.PanelButtons.Visible = True
    End Sub

#End Region

End Class
