Imports DevExpress.XtraEditors.Controls

Public Class VendorManagementTrackingCumm1
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)
        'This call is required by the designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.

    End Sub

    Private stepDocumentName As String = "ChangeRequestForm.rtf"
    Private stepDocumentFormat As DevExpress.XtraRichEdit.DocumentFormat = DevExpress.XtraRichEdit.DocumentFormat.Rtf

    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StepTitle = "Change Request Form"

        ' The settings control is pointed at the editor's rich-edit control before LoadData runs,
        ' so it is attached to the editor when the form document is loaded.
        EmbeddedDocumentSettingsControl1.RichEditControl = EditableDocControl1.RichEditControl

        LoadData()

        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub


    Public Overrides Sub LoadData()
        ' Only the bare document name and the RTF format are passed here; the third argument is
        ' Nothing.
        EditableDocControl1.LoadDocument(stepDocumentName, stepDocumentFormat, Nothing)
    End Sub

    Public Overrides Sub SaveData()
        EditableDocControl1.SaveDocument()
    End Sub

    Public Overrides Function ValidateData() As Boolean
        ' Returns True unconditionally, so this step accepts any document state.
        Return True
    End Function

    Private Sub devHyperLinkPrint_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        ' Marking the event handled stops the hyperlink's default handling of its "Print" text.
        e.Handled = True
        ' Saves first because the preview is handed a file path rather than the editor, so unsaved
        ' edits would otherwise be missing.
        SaveData()
        Common.PrintPreviewDocument(Common.TemplateDocumentEditableFQN(stepDocumentName), stepDocumentFormat)
    End Sub

    Private Sub devHyperLinkEditExport_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink
        e.Handled = True
        ' Saves before exporting for the same reason as the print link.
        SaveData()
        Common.ExportDocument(Common.TemplateDocumentEditableFQN(stepDocumentName), stepDocumentFormat)
    End Sub

End Class
