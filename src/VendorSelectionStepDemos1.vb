Imports DevExpress.XtraEditors.Controls

Public Class VendorSelectionStepDemos1
    ''' <summary>
    ''' Print, export and LoadData all use this name, so changing it affects every path; LoadData
    ''' resolves it against the application documents folder, and the format below must match the
    ''' file's contents.
    ''' </summary>
    Private stepDocumentName As String = "TipsonSchedulingVendorDemonstrations.rtf"
    Private stepDocumentFormat As DevExpress.XtraRichEdit.DocumentFormat = DevExpress.XtraRichEdit.DocumentFormat.Rtf
    ''' <summary>
    ''' Used both at load and by the help link, so both always show the same topic and title.
    ''' </summary>
    Private helpTopic As String = "vendor_selection_demo_schedule_demo"
    Private helpTitle As String = "Schedule Vendor Demonstrations"

#Region "Initialize"
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)
        ' Builds the designer controls after the base constructor has stored the tool instance, so
        ' the Load handler can use both.
        Me.InitializeComponent()
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.StepTitle = "Step 1: Schedule Vendor Demonstrations"

        ' Appends to the designer's instruction text instead of replacing it.
        Me.lblInstruction.Text &= " See Help for detailed instructions and guidance."

        'The Help Topic must be set since the Instructions panel is already open by the time Help becomes available
        Me.ToolInstance.HelpPanelAvailable = True
        ' The topic is set now because the help panel may already be open.
        Me.ToolInstance.SetHelpTopic(helpTopic, helpTitle)

        'Load form data
        LoadData()

        'Configure Export and Print Buttons, Embedded Docs for use on form
        AutoConfigureTaggedControls(False, False, True, True, True)
    End Sub
#End Region

    Public Overrides Sub LoadData()
        Dim filepath As String = System.IO.Path.Combine(Common.GetApplicationDocumentsFolderLocation(), stepDocumentName)
        ' Loads the file into RichEditControl1 through Common.LoadReadOnlyDocument.
        Common.LoadReadOnlyDocument(RichEditControl1, filepath, stepDocumentFormat)
    End Sub

    Public Overrides Sub SaveData()
    End Sub

    ''' <summary>
    ''' Always returns True, so this step never fails validation.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    Private Sub devHyperLinkPrint_OpenLink(sender As System.Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        'suppress the default behavior of opening the click URL in web browser
        e.Handled = True

        ' Only the file name is passed, so printing works from the file rather than from
        ' RichEditControl1.
        Common.PrintPreviewDocument(stepDocumentName, stepDocumentFormat)
    End Sub

    Private Sub devHyperLinkEditExport_OpenLink(sender As System.Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink
        'suppress the default behavior of opening the click URL in web browser
        e.Handled = True

        Common.ExportDocument(stepDocumentName, stepDocumentFormat)
    End Sub

    Private Sub ShowHideHelpLink(sender As Object, e As RendaVia.ToolControl.HelpPanelVisibilityChangedArgs) Handles Me.ToolInstanceHelpPanelVisibilityChanged
        ' Keeps the link's visibility the inverse of the panel's, so a visible panel hides the
        ' link.
        If e.HelpPanelVisible = False Then
            Me.lblHelpLink.Visible = True
        Else
            Me.lblHelpLink.Visible = False
        End If
    End Sub

    Private Sub lblHelpLink_Click_1(sender As System.Object, e As System.EventArgs) Handles lblHelpLink.Click
        Me.ToolInstance.DisplayHelp(helpTopic, helpTitle)
    End Sub
End Class
