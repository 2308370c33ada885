''' <summary>
''' Step page that shows one RTF guide: LoadData fills RichEditControl1, and the Print and Export
''' links pass the document name and format to Common.
''' </summary>
Public Class VendorManagementBestPractices2
    Inherits RendaVia.ToolStepControl

    ''' <summary>
    ''' Used only by the print and export handlers; LoadData repeats the same file name as a
    ''' literal, so a rename must change both.
    ''' </summary>
    Dim stepDocumentName As String = "ConsiderationsforContractBreaches2.rtf"
    Dim stepDocumentFormat As DevExpress.XtraRichEdit.DocumentFormat = DevExpress.XtraRichEdit.DocumentFormat.Rtf

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Sets the title, loads the guide, then configures the tagged controls.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        StepTitle = "Considerations for Contract Breaches"
        LoadData()
        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

    Public Overrides Sub LoadData()
        Dim stepDocumentLocation As String = IO.Path.Combine(Common.GetApplicationDocumentsFolderLocation(), "ConsiderationsforContractBreaches2.rtf")
        Common.LoadReadOnlyDocument(RichEditControl1, stepDocumentLocation, stepDocumentFormat)
    End Sub

    ''' <summary>
    ''' Empty because this step keeps no editable state.
    ''' </summary>
    Public Overrides Sub SaveData()

    End Sub

    ''' <summary>
    ''' Always True, so this step never blocks moving on.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    Private Sub devHyperLinkPrint_OpenLink(sender As System.Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        ' Marking the event handled stops the link's default open action.
        e.Handled = True
        Common.PrintPreviewDocument(stepDocumentName, stepDocumentFormat)
    End Sub

    Private Sub devHyperLinkEditExport_OpenLink(sender As System.Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink
        e.Handled = True
        Common.ExportDocument(stepDocumentName, stepDocumentFormat)
    End Sub

End Class
