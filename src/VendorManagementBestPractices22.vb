Imports System.IO

''' <summary>
''' Pairs with the designer half, which builds the rich edit viewer, the print and export links and
''' the disabled edit bar items; this half supplies the guide and the link handlers.
''' </summary>
Public Class VendorManagementBestPractices22
    ''' <summary>
    ''' The viewer load, print handler and export handler all read this name and the format below,
    ''' so a change here reaches all three.
    ''' </summary>
    Private stepDocumentName As String = "SystemBuildRolesandResponsibilities.rtf"
    Private stepDocumentFormat As DevExpress.XtraRichEdit.DocumentFormat = DevExpress.XtraRichEdit.DocumentFormat.Rtf

#Region "Initialization and Other Events"
    Public Sub New(ByRef toolInstance As ToolControl)

        MyBase.New(toolInstance)
        InitializeComponent()
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'set step title
        Me.StepTitle = "System Build Roles and Responsibilities"
        LoadData()
        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub
#End Region

#Region "ToolStep Interface Methods"
    Public Overrides Sub LoadData()

        ' Only the bare file name is stored; the folder comes from the application documents
        ' location at load time.
        Dim documentLocation As String = Path.Combine(Common.GetApplicationDocumentsFolderLocation(), stepDocumentName)
        Common.LoadReadOnlyDocument(RichEditControl1, documentLocation, stepDocumentFormat)

    End Sub
    ''' <summary>
    ''' The guide is read-only, so this saves nothing and ValidateData always reports valid.
    ''' </summary>
    Public Overrides Sub SaveData()
        'nothing to save
    End Sub
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
#End Region

#Region "Print and Export Document"
    Private Sub devHyperLinkPrint_OpenLink(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink

        ' Marking the event handled stops the hyperlink editor from trying to open its own text as
        ' a link.
        e.Handled = True

        ' Prints from the stored file name and format rather than from the content shown in
        ' RichEditControl1.
        Common.PrintPreviewDocument(stepDocumentName, stepDocumentFormat)

    End Sub
    Private Sub devHyperLinkEditExport_OpenLink(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink

        e.Handled = True

        Common.ExportDocument(stepDocumentName, stepDocumentFormat)

    End Sub

#End Region

End Class
