Imports System.Drawing.Printing
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports RendaVia.Common

''' <summary>
''' Designer-built viewer panel: loads a file from the application's Documents folder into a
''' read-only rich edit control, drives paging, search, zoom, printing and full screen itself, and
''' raises events so the host screen can act on exit, Mark Read and link clicks.
''' </summary>
Public Class DocumentViewer

    ''' <summary>
    ''' Carries the tool ID with Button_MarkChecked, so a handler shared by several viewers can tell
    ''' which tool's document was marked as read.
    ''' </summary>
    Public Class DocumentViewerEventArgs
        Inherits EventArgs
        Private _toolID As Tools

        Public Sub New(toolid As Tools)
            _toolID = toolid

        End Sub
        Public ReadOnly Property ToolID() As Tools
            Get
                Return _toolID
            End Get
        End Property
    End Class


#Region "Attributes"

    Private bookMarkStack As New Stack(Of DocumentPosition) 'Maintains the amount of backwards hyperlinks.
    Friend Event Button_Exit()
    Friend Event Button_Print()
    Friend Event Button_Next()
    Friend Event Button_Previous()
    Friend Event Button_Help()
    ''' <summary>
    ''' Raised by the Mark Read button with this viewer as sender and the tool ID given to the
    ''' constructor.
    ''' </summary>
    Friend Event Button_MarkChecked(sender As Object, e As DocumentViewerEventArgs)
    ''' <summary>
    ''' Forwards the rich edit control's HyperlinkClick with its original sender and arguments, so
    ''' the host decides what a clicked link does.
    ''' </summary>
    Protected Friend Event LinkClick(ByVal sender As Object, ByVal e As DevExpress.XtraRichEdit.HyperlinkClickEventArgs)

#End Region
#Region "Properties"
    ''' <summary>
    ''' File name relative to the Documents folder under the application folder; LoadDocument and
    ''' PrintDocument both build on it.
    ''' </summary>
    Private _documentName As String = ""
    ''' <summary>
    ''' Not read inside this class except to fill DocumentViewerEventArgs when Mark Read is clicked.
    ''' </summary>
    Private _toolID As Common.Tools
    Protected Property Heading() As String
        Get
            Return lblHeading.Text
        End Get
        Set(ByVal value As String)
            lblHeading.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The setter copies the text into the tooltip as well, because the label has AutoEllipsis on
    ''' and a long subtitle is cut off on screen.
    ''' </summary>
    Protected Property SubHeading() As String
        Get
            Return lblSubHeading.Text
        End Get
        Set(ByVal value As String)
            lblSubHeading.Text = value
            lblSubHeading.ToolTip = value
        End Set
    End Property
#End Region

#Region "Methods"
    ''' <summary>
    ''' InitializeComponent must run first: the Heading and SubHeading setters write to the labels,
    ''' and LoadDocument uses devRichEditControl. The document is loaded here, before the Load
    ''' event, so the view settings in DocumentViewer_Load are applied to an already loaded
    ''' document.
    ''' </summary>
    Sub New(ByVal toolID As Common.Tools, ByVal documentName As String, ByVal heading As String, ByVal subheading As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        _toolID = toolID
        _documentName = documentName

        Me.Heading = heading
        Me.SubHeading = subheading


        LoadDocument()
    End Sub

    ''' <summary>
    ''' Needs the control to be on a form already, because FindForm is dereferenced to copy its
    ''' size.
    ''' </summary>
    Friend Sub DocumentViewer_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Size = Me.FindForm.Size


        ' The header and button panels stay hidden while the editor view and zoom track bar get
        ' their settings, then are shown again.
        PanelHeader.Visible = False
        PanelButtons.Visible = False

        Common.SetRichEditControlDefaultSettings(devRichEditControl, 1.0F)
        devRichEditControl.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.PrintLayout
        devRichEditControl.Views.PrintLayoutView.BackColor = Color.White
        devRichEditControl.Views.PrintLayoutView.PageHorizontalAlignment = HorizontalAlignment.Center
        Common.SetTrackBarDefaultSettings(ZoomTrackBar)

        PanelHeader.Visible = True
        PanelButtons.Visible = True

        ' Alt+T on the main form now takes the same print path as the Print button.
        AddHandler FormMain.AltTPressed, AddressOf PrintShortCutKeyPressed

    End Sub

    Private Sub DocumentViewer_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        RemoveHandler FormMain.AltTPressed, AddressOf PrintShortCutKeyPressed
    End Sub

    Private Sub PrintShortCutKeyPressed()
        Me.PrintDocument()

    End Sub
    ''' <summary>
    ''' Any exception here, not only a missing file, ends in the same "not found" message box, and
    ''' the editor keeps whatever content it had.
    ''' </summary>
    Friend Sub LoadDocument()
        Try


            Dim applicationPath As String = Common.GetApplicationFolderLocation()
            Dim folderPath As String = System.IO.Path.Combine(applicationPath, "Documents")

            ' The fit-page value is divided by 100 before it goes into ZoomFactor, where 1.0 means
            ' actual size; for example a value of 85 gives a ZoomFactor of 0.85.
            devRichEditControl.Views.PrintLayoutView.ZoomFactor = Common.CalcFitPageInWindowZoomFactor(devRichEditControl) / 100
            devRichEditControl.LoadDocument(System.IO.Path.Combine(folderPath, _documentName))
            devRichEditControl.Focus()

        Catch ex As Exception
            MsgBox("Document '" + _documentName + "' not found.", MsgBoxStyle.Exclamation, "Practice Transformation Toolkit")
        End Try


    End Sub
    Private Sub devRichEditControl_HyperlinkClick(ByVal sender As Object, ByVal e As DevExpress.XtraRichEdit.HyperlinkClickEventArgs) Handles devRichEditControl.HyperlinkClick
        RaiseEvent LinkClick(sender, e)
    End Sub
    Private Sub ButtonPanelOpen_ButtonClick(sender As Object, e As ButtonEventArgs)
        Try

            Dim applicationPath As String = Common.GetApplicationFolderLocation()
            Dim folderPath As String = System.IO.Path.Combine(applicationPath, "Documents")

            System.Diagnostics.Process.Start(System.IO.Path.Combine(folderPath, _documentName))

        Catch ex As Exception
            MsgBox("Unable to open document in external application.", MsgBoxStyle.Exclamation, "Practice Transformation Toolkit")
        End Try
    End Sub
    Private Sub ScrollToPosition(ByVal pos As DevExpress.XtraRichEdit.API.Native.DocumentPosition)
        devRichEditControl.Document.CaretPosition = pos
        devRichEditControl.ScrollToCaret()
        devRichEditControl.Focus()
    End Sub
    ''' <summary>
    ''' ShowSearchForm raises SearchFormShowing, which is handled below so that the search window is
    ''' built here and kept in searchForm.
    ''' </summary>
    Private Sub ButtonPanelFind_ButtonClick(sender As Object, e As ButtonEventArgs) Handles ButtonPanelFind.ButtonClick
        devRichEditControl.ShowSearchForm()
    End Sub
    Private Sub ButtonPanelNextPage_ButtonChecked(sender As Object, e As ButtonEventArgs) Handles ButtonPanelNextPage.ButtonClick
        Dim cmd As New DevExpress.XtraRichEdit.Commands.NextPageCommand(devRichEditControl)
        ' The command runs only when it reports it can.
        If cmd.CanExecute() Then
            cmd.Execute()
        End If
    End Sub
    Private Sub ButtonPanelPreviousPage_ButtonClick(sender As Object, e As ButtonEventArgs) Handles ButtonPanelPreviousPage.ButtonClick
        Dim cmd As New DevExpress.XtraRichEdit.Commands.PreviousPageCommand(devRichEditControl)
        If cmd.CanExecute() Then
            cmd.Execute()
        End If

    End Sub
    Friend Sub WindowsUIButtonPanelHome_ButtonClick(sender As Object, e As ButtonEventArgs) Handles ButtonPanelTop.ButtonClick
        Dim cmd As New DevExpress.XtraRichEdit.Commands.StartOfDocumentCommand(devRichEditControl)
        If cmd.CanExecute() Then
            cmd.Execute()
        End If
    End Sub
    Friend Sub WindowsUIButtonPanelExit_ButtonClick(sender As System.Object, e As ButtonEventArgs) Handles ButtonPanelExit.ButtonClick

        ' Only the panel's first button counts, so any other button later added to this panel does
        ' not exit.
        If e.Button Is ButtonPanelExit.Buttons(0) Then

            ' The search window is closed before Button_Exit is raised; it is owned by the editor,
            ' not placed inside this control.
            If searchForm IsNot Nothing Then
                searchForm.Close()
            End If
            RaiseEvent Button_Exit()
        End If
    End Sub
    Friend Sub WindowsUIButtonPanelPrint_ButtonClick(sender As System.Object, e As ButtonEventArgs) Handles ButtonPanelPrint.ButtonClick
        If e.Button Is ButtonPanelPrint.Buttons(0) Then
            PrintDocument()
        End If
    End Sub
    Private Sub PrintDocument()
        ' Only the file name and the OpenXml format are passed on, not the editor's current
        ' content.
        PrintPreviewDocument(_documentName, DocumentFormat.OpenXml)
    End Sub

    Private Sub ZoomTrackBar_EditValueChanged_1(sender As System.Object, e As System.EventArgs) Handles ZoomTrackBar.EditValueChanged
        ' The designer limits the track bar to 40–200 with 100 in the middle; at 150 the label
        ' reads "150%" and 150 is passed on as an integer.
        devlblZoomValue.Text = ZoomTrackBar.EditValue.ToString & "%"
        SetRichEditZoomDocumentViewer(devRichEditControl, CInt(ZoomTrackBar.EditValue))

    End Sub

    Private Sub devButtonExit_Click(sender As System.Object, e As System.EventArgs)
        RaiseEvent Button_Exit()
    End Sub

    Private Sub devButtonPrint_Click(sender As System.Object, e As System.EventArgs)
        RaiseEvent Button_Print()

    End Sub
    ''' <summary>
    ''' Stays Nothing until the first search; after that it refers to the most recent search window.
    ''' </summary>
    Private searchForm As Form
    Private Sub devRichEditControl_SearchFormShowing(sender As System.Object, e As SearchFormShowingEventArgs) Handles devRichEditControl.SearchFormShowing
        ' The window is shown with the editor as owner and without blocking, and setting Handled
        ' stops the control from showing its own search form as well.
        searchForm = New DevExpress.XtraRichEdit.Forms.SearchTextForm(e.ControllerParameters)
        searchForm.Show(devRichEditControl)
        e.Handled = True

    End Sub
    Private Sub DocumentViewer_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        ' The width follows the control: at the designer's width of 1006 the subtitle label gets
        ' 906.
        lblSubHeading.Width = Me.Width - 100
    End Sub

    Private Sub ButtonPanelMarkRead_ButtonClick(sender As System.Object, e As ButtonEventArgs) Handles ButtonPanelMarkRead.ButtonClick
        RaiseEvent Button_MarkChecked(Me, New DocumentViewerEventArgs(_toolID))
    End Sub
    Private Sub ButtonPanelFullScreen_ButtonClick(sender As System.Object, e As ButtonEventArgs) Handles ButtonPanelFullScreen.ButtonClick
        ' With the header and button panels hidden, the docked-fill editor takes their space.
        PanelHeader.Visible = False
        PanelButtons.Visible = False

        Dim pnlFullScreen As New PanelControl()
        Dim lblExit As New LabelControl()
        lblExit.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        lblExit.BackColor = Color.Transparent
        lblExit.Text = " Click here to exit full screen "
        lblExit.Font = New Font("Segoe UI", 9)
        lblExit.ForeColor = Color.White
        lblExit.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        lblExit.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        lblExit.Height = 26
        ' Both the strip and its label take their width from ParentForm, so this needs the control
        ' to be on a form.
        lblExit.Width = Me.ParentForm.Width
        lblExit.Size = New System.Drawing.Size(Me.ParentForm.Width, 26)
        ' ExitFullScreen finds the strip by this name, so the name and the key it uses must match.
        pnlFullScreen.Name = "PanelFullScreen"
        pnlFullScreen.Height = 26
        pnlFullScreen.Width = Me.ParentForm.Width
        pnlFullScreen.Size = New System.Drawing.Size(Me.ParentForm.Width, 26)
        pnlFullScreen.Dock = DockStyle.Top
        pnlFullScreen.BackColor = Color.FromArgb(0, 19, 55)
        pnlFullScreen.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' A click on the strip or on its label leaves full screen.
        AddHandler pnlFullScreen.Click, AddressOf ExitFullScreen
        AddHandler lblExit.Click, AddressOf ExitFullScreen
        pnlFullScreen.Controls.Add(lblExit)

        Me.Controls.Add(pnlFullScreen)
    End Sub
    Private Sub ExitFullScreen(sender As Object, e As EventArgs)
        ' Removes the strip that has this name from this control's Controls collection, then
        ' brings back the header and button panels that full screen hid.
        Dim oldStrips() As Control = Me.Controls.Find("PanelFullScreen", False)
        Me.Controls.RemoveByKey("PanelFullScreen")
        If oldStrips.Length > 0 Then
            Dim oldFonts As New List(Of Font)
            For Each child As Control In oldStrips(0).Controls
                oldFonts.Add(child.Font)
            Next
            oldStrips(0).Dispose()
            For Each oldFont As Font In oldFonts
                oldFont.Dispose()
            Next
        End If
        PanelHeader.Visible = True
        PanelButtons.Visible = True

    End Sub
#End Region
End Class
