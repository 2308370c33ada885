Imports System.IO
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors

Public Class VendorManagementSystemTesting1
    Inherits ToolStepControl

    ''' <summary>
    ''' The one document name shared by loading, print preview and export, so all three act on the
    ''' same template.
    ''' </summary>
    Dim stepDocumentName As String = "EHRSystemTestingPlanFormatted.rtf"
    ''' <summary>
    ''' Passed together with the name to every load, preview and export call, so it has to match the
    ''' file's real format.
    ''' </summary>
    Dim stepDocumentFormat As DocumentFormat = DocumentFormat.Rtf

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Initial processing when the control loads
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StepTitle = "System Testing Template"
        ' The designer leaves this Nothing, so the settings bar is bound to the editor's inner
        ' RichEditControl here on load.
        Me.EmbeddedDocumentSettingsControl1.RichEditControl = Me.EditableDocControl1.RichEditControl

        ' load the data
        LoadData()

        ' setup autoconfigure: don't show "OK to share..." or "Show on Reports" check boxes
        AutoConfigureTaggedControls(False, False, False, False, False)

    End Sub

    ''' <summary>
    ''' load data from the data tables is needed. Normally only called when the control is created
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub LoadData()

        ' don't need to load any data into the data source

        ' Loads the document by its bare file name in the step's format, with no extra options.
        Me.EditableDocControl1.LoadDocument(stepDocumentName, stepDocumentFormat, Nothing)

    End Sub

    Public Overrides Sub SaveData()

        ' save an edited document
        Me.EditableDocControl1.SaveDocument()

    End Sub

    ''' <summary>
    ''' Always returns True, so this step never blocks moving on.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        ' nothing to check

        Return True
    End Function

    Private Sub devHyperLinkPrint_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink

        ' Marks the click handled so the hyperlink's default link action does not run.
        e.Handled = True

        ' Current edits are saved first, then the editable copy resolved from stepDocumentName is
        ' previewed.
        SaveData()
        Common.PrintPreviewDocument(Common.TemplateDocumentEditableFQN(Me.stepDocumentName), Me.stepDocumentFormat)

    End Sub

    Private Sub devHyperLinkEditExport_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink

        ' As with the print link, the default link action is suppressed.
        e.Handled = True

        ' Edits are saved before export, in the same order as printing.
        SaveData()
        Common.ExportDocument(Common.TemplateDocumentEditableFQN(Me.stepDocumentName), Me.stepDocumentFormat)

    End Sub

End Class
