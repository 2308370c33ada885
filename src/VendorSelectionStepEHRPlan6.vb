Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.Office.Utils
Imports DevExpress.XtraEditors.Controls

''' <summary>
''' Shows an editable plan document, loaded by name as RTF and merged with the vendor-selection
''' table from the tool's database. On load, the settings control is bound to the document's editor,
''' the document is loaded, and then the base class configures the tagged controls. Print and export
''' both save the edits first. They then preview or export the file at the path
''' Common.TemplateDocumentEditableFQN builds from that same name.
''' </summary>
Public Class VendorSelectionStepEHRPlan6
    Inherits RendaVia.ToolStepControl

    'Constructor
    Public Sub New(ByRef toolInstance As RendaVia.ToolControl)
        MyBase.New(toolInstance)
        InitializeComponent()
    End Sub

#Region "Fields, Properties, Structures"
    ''' <summary>
    ''' The same name is used for loading, saving, previewing and exporting.
    ''' </summary>
    Const stepDocumentName As String = "EHR_Plan.rtf"
    Dim stepDocumentFormat As DocumentFormat = DocumentFormat.Rtf
#End Region

#Region "Custom Events"
    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StepTitle = "EHR Plan"
        ' The designer leaves this unset, so it is bound here before LoadData fills the editor.
        EmbeddedDocumentSettingsControl1.RichEditControl = EditableDocControl1.RichEditControl

        LoadData()

        Me.AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub
#End Region

#Region "External Events"
#End Region

#Region "Subs and Functions"
    Public Overrides Sub LoadData()
        'load document
        EditableDocControl1.LoadDocument(stepDocumentName, stepDocumentFormat, Me.getMergeData())

    End Sub

    Public Overrides Sub SaveData()
        'save document
        EditableDocControl1.SaveDocument()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        ' Any document state is accepted; no checks are made.
        Return True

    End Function

    Private Function getMergeData() As DataTable
        Return ToolInstance.DB.GetVendorSelectionMergeData()
    End Function
    Private Sub devHyperLinkPrint_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        ' Marks the click handled, so the link's default open action does not run.
        e.Handled = True
        ' Saves first so the preview reads the current edits, not the last saved file.
        SaveData()
        Common.PrintPreviewDocument(Common.TemplateDocumentEditableFQN(stepDocumentName), stepDocumentFormat)
    End Sub
    Private Sub devHyperLinkEditExport_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink
        e.Handled = True
        SaveData()
        Common.ExportDocument(Common.TemplateDocumentEditableFQN(stepDocumentName), stepDocumentFormat)
    End Sub
#End Region


End Class
