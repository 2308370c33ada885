Imports System.IO
Imports DevExpress.XtraRichEdit

''' <summary>
''' Shows a fixed HTML guide in the rich edit control and lets staff print-preview or export it. On
''' Load the step sets its banner title, fills the control via Common.LoadReadOnlyDocument from the
''' application documents folder, then auto-configures its tagged controls. The two link handlers
''' pass the same file name and format to shared helpers, so nothing is saved and validation always
''' passes.
''' </summary>
Public Class ChangeManagementPrimerStepSuccessStrategies2

    Public Sub New(toolInstance As ToolControl)
        MyBase.New(toolInstance)

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' LoadData repeats this name as a literal, so keep both equal or the printed or exported file
    ''' will differ from the one shown.
    ''' </summary>
    Dim stepDocumentName As String = "CMPrimerStepSuccessStrategies2.htm"
    Dim stepDocumentFormat As DevExpress.XtraRichEdit.DocumentFormat = DevExpress.XtraRichEdit.DocumentFormat.Html

#Region "Form level events"

    Private Sub PracticeProfileStepSuccessStrategies2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StepTitle = "Managing Change Guide"
        HidePageTitleInToolBanner = True
        LoadData()
        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub
#End Region

#Region "Data methods"
    Public Overrides Sub LoadData()
        Dim filePath As String = Path.Combine(Common.GetApplicationDocumentsFolderLocation, "CMPrimerStepSuccessStrategies2.htm")
        Common.LoadReadOnlyDocument(RichEditControl1, filePath, stepDocumentFormat)

    End Sub

    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

#End Region

#Region "Hyperlinks"

    Private Sub devHyperLinkPrint_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        ' Setting Handled stops the hyperlink control's default processing of its "Print" text as
        ' a link target.
        e.Handled = True
        Common.PrintPreviewDocument(stepDocumentName, stepDocumentFormat)
    End Sub

    Private Sub devHyperLinkEditExport_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink
        ' Set for the same reason as in the print handler.
        e.Handled = True
        Common.ExportDocument(stepDocumentName, stepDocumentFormat)
    End Sub

#End Region

End Class
