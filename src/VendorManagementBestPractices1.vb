Imports DevExpress.XtraEditors
Imports System.IO
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit
Imports DevExpress.Utils

Public Class VendorManagementBestPractices1

    ''' <summary>
    ''' Bare file name; LoadData joins it to the application documents folder, while the print and
    ''' export handlers pass it on unchanged.
    ''' </summary>
    Private stepDocumentName As String = "VendorManagementBestPractices_step1.rtf"
    Private stepDocumentFormat As DocumentFormat = DocumentFormat.Rtf

#Region "Standard Functions and Methods"
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Runs on Load, after the constructor's InitializeComponent has created RichEditControl1,
    ''' which LoadData fills.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set StepTitle
        StepTitle = "Overall Best Practices"

        'Load Data in Controls
        LoadData()

        ' Runs after the document is loaded, with all five flags False; the designer gives the
        ' page's controls AUTO_ tags.
        AutoConfigureTaggedControls(False, False, False, False, False)

    End Sub

    Public Overrides Sub LoadData()
        Dim fullFilePath As String = Path.Combine(Common.GetApplicationDocumentsFolderLocation(), stepDocumentName)
        Common.LoadReadOnlyDocument(RichEditControl1, fullFilePath, stepDocumentFormat)
    End Sub


    ''' <summary>
    ''' Nothing is written back, as the page has no input of its own.
    ''' </summary>
    Public Overrides Sub SaveData()

    End Sub


    ''' <summary>
    ''' Always returns True, since there is no input to check.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function


#End Region

#Region "Local Control Functionality"

    Private Sub devHyperLinkPrint_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        ' Marking the event handled stops the editor from opening its "Print" text as a link.
        e.Handled = True
        Common.PrintPreviewDocument(stepDocumentName, stepDocumentFormat)
    End Sub

    Private Sub devHyperLinkEditExport_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink
        e.Handled = True
        Common.ExportDocument(stepDocumentName, stepDocumentFormat)
    End Sub
#End Region

End Class
