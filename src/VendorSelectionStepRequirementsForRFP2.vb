''' <summary>
''' Loads an RTF template into the embedded editor, merged with vendor-selection data from the
''' tool's database, and saves the user's edits back. The Load handler first points the settings
''' control at the editor. It then calls LoadData, so the document is filled before the tagged
''' controls are configured. Print and export both call SaveData first, so edits are saved before
''' the document is opened by its file name.
''' </summary>
Public Class VendorSelectionStepRequirementsForRFP2
    Inherits RendaVia.ToolStepControl

    Private Const stepDocumentName As String = "rfp_template.rtf"
    Private stepDocumentFormat As DevExpress.XtraRichEdit.DocumentFormat = DevExpress.XtraRichEdit.DocumentFormat.Rtf

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StepTitle = "Request for Proposal"
        ' The designer leaves RichEditControl as Nothing, so it is linked here to the editor's own
        ' control.
        EmbeddedDocumentSettingsControl1.RichEditControl = EditableDocControl1.RichEditControl
        LoadData()
        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

    Public Overrides Sub LoadData()
        EditableDocControl1.LoadDocument(stepDocumentName, stepDocumentFormat, getMergeData())
    End Sub

    Public Overrides Sub SaveData()
        EditableDocControl1.SaveDocument()
    End Sub

    Public Overrides Function ValidateData() As Boolean
        ' No checks are made, so this step never reports invalid data.
        Return True
    End Function

    Private Function getMergeData() As DataTable
        Return ToolInstance.DB.GetVendorSelectionMergeData()
    End Function

    Private Sub devHyperLinkPrint_OpenLink(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        ' Marking the link handled keeps the editor from trying to open the "Print" text as a link
        ' itself.
        e.Handled = True
        SaveData()
        Common.PrintPreviewDocument(Common.TemplateDocumentEditableFQN(VendorSelectionStepRequirementsForRFP2.stepDocumentName), stepDocumentFormat)
    End Sub

    Private Sub devHyperLinkEditExport_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink
        e.Handled = True
        SaveData()
        Common.ExportDocument(Common.TemplateDocumentEditableFQN(VendorSelectionStepRequirementsForRFP2.stepDocumentName), stepDocumentFormat)
    End Sub

End Class
