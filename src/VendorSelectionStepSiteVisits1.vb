Imports DevExpress.XtraEditors.Controls
''' <summary>
''' Step page that shows the site-visit plan in an editable rich-text control and hands the saved
''' file to print preview or export.
''' </summary>
Public Class VendorSelectionStepSiteVisits1
    Inherits ToolStepControl

    ''' <summary>
    ''' The same name is used to load the document and to resolve the file path for print and
    ''' export, so all three stay on one file.
    ''' </summary>
    Private stepDocumentName As String = "sitevisits.rtf"

    ''' <summary>
    ''' This format is passed to loading, print preview and export alike.
    ''' </summary>
    Dim stepDocumentFormat As DevExpress.XtraRichEdit.DocumentFormat = DevExpress.XtraRichEdit.DocumentFormat.Rtf
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The settings control is bound to the editor's RichEditControl before the document loads.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles Me.Load
        StepTitle = "Site Visits"
        EmbeddedDocumentSettingsControl1.RichEditControl = EditableDocControl1.RichEditControl
        Me.LoadData()
        Me.AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub
    Public Overrides Sub LoadData()
        EditableDocControl1.LoadDocument(stepDocumentName, stepDocumentFormat, Nothing)
    End Sub
    ''' <summary>
    ''' Both link handlers call this first.
    ''' </summary>
    Public Overrides Sub SaveData()
        'Save the editable document
        EditableDocControl1.SaveDocument()
    End Sub
    ''' <summary>
    ''' Always True, so this step never blocks on validation.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' The preview reads the file from its path rather than from the live editor, so it shows only
    ''' what SaveData wrote.
    ''' </summary>
    Private Sub devHyperLinkPrint_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        e.Handled = True 'Prevent Hyperlink brouhaha
        'Save the document in case the user clicked Print Page before SAVE
        Me.SaveData()
        'Print View
        Common.PrintPreviewDocument(Common.TemplateDocumentEditableFQN(stepDocumentName), stepDocumentFormat)
    End Sub
    ''' <summary>
    ''' Like printing, the export reads the saved file, so the save has to come first.
    ''' </summary>
    Private Sub devHyperLinkEditExport_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink
        e.Handled = True 'Prevent Hyperlink brouhaha
        'Save the document in case the user clicked Export Page before SAVE
        Me.SaveData()

        'Export
        Common.ExportDocument(Common.TemplateDocumentEditableFQN(stepDocumentName), stepDocumentFormat)
    End Sub
End Class
