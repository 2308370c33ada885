Public Class VendorManagementChart3
    Inherits RendaVia.ToolStepControl
    ''' <summary>
    ''' The same name locates the document for loading, printing and exporting, so all three act on
    ''' one file.
    ''' </summary>
    Dim stepDocumentName As String = "Scanning and Preloadv2.docx"

    ''' <summary>
    ''' OpenXml matches the .docx name and is passed to every load, print and export call.
    ''' </summary>
    Dim stepDocumentFormat As DevExpress.XtraRichEdit.DocumentFormat = DevExpress.XtraRichEdit.DocumentFormat.OpenXml

    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StepTitle = "Scanning and Preload"
        ' The designer leaves the settings control's RichEditControl as Nothing, so it is linked
        ' here to the editor's own control before the document loads.
        Me.EmbeddedDocumentSettingsControl1.RichEditControl = Me.EditableDocControl1.RichEditControl
        LoadData()
        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

    Public Overrides Sub LoadData()
        Me.EditableDocControl1.LoadDocument(stepDocumentName, stepDocumentFormat, Nothing)
    End Sub


    Public Sub New(ByRef toolInstance As RendaVia.ToolControl)
        MyBase.New(toolInstance)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.     
    End Sub

    Public Overrides Sub SaveData()
        Me.EditableDocControl1.SaveDocument()
    End Sub

    ''' <summary>
    ''' No check is made on the document, so this step always reports valid.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

    Private Sub devHyperLinkPrint_OpenLink(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        ' Marking the event handled stops the hyperlink editor's default link action; printing is
        ' done here instead.
        e.Handled = True
        ' Saves first so the file printed from the editable-template path holds the latest edits.
        SaveData()
        Common.PrintPreviewDocument(Common.TemplateDocumentEditableFQN(stepDocumentName), stepDocumentFormat)
    End Sub

    Private Sub devHyperLinkEditExport_OpenLink(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink
        e.Handled = True
        ' Saves first so the exported file includes unsaved changes.
        SaveData()
        Common.ExportDocument(Common.TemplateDocumentEditableFQN(stepDocumentName), stepDocumentFormat)
    End Sub

End Class
