Imports DevExpress.XtraEditors.Controls

Public Class CQIPrimerStepWhichStrategy : Inherits ToolStepControl

    '*** Constants used by this step ***
    Dim stepDocumentName As String = "CQIPrimerStepChartWhichStrategy.htm" 'document name to use
    ''' <summary>
    ''' Shared by LoadData and both link handlers, so all three use the same file and HTML format.
    ''' </summary>
    Dim stepDocumentFormat As DevExpress.XtraRichEdit.DocumentFormat = DevExpress.XtraRichEdit.DocumentFormat.Html 'format of the document

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs through Handles Me.Load, so the method name need not match the class. The document is
    ''' loaded before the tagged controls are auto-configured.
    ''' </summary>
    Private Sub PracticeProfileStepWhichStrategy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        'Setup page titles
        Me.StepTitle = "Which CQI Strategy Is Right For Me"

        Me.HidePageTitleInToolBanner = True

        'Load data.
        Me.LoadData()

        'Auto configure any controls with tags starting with AUTO_
        Me.AutoConfigureTaggedControls(False, False, False, False, False)

    End Sub

    Public Overrides Sub LoadData()
        ' The path point to our document file.
        Dim documentPath As String = System.IO.Path.Combine(GetApplicationDocumentsFolderLocation(), _
            Me.stepDocumentName)

        ' The full path is the documents folder joined with the name, for example
        ' folder\CQIPrimerStepChartWhichStrategy.htm.
        LoadReadOnlyDocument(RichEditControl1, documentPath, stepDocumentFormat)
    End Sub
    Public Overrides Sub SaveData()

    End Sub

    ''' <summary>
    ''' Always passes, because the guide is read-only and the page takes no input.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    Private Sub devHyperLinkPrint_OpenLink(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        ' Marking the event handled stops the editor's default action of opening EditValue
        ' ("Print") as a link.
        e.Handled = True
        ' Passes the bare file name and format, not the combined path that LoadData builds.
        PrintPreviewDocument(stepDocumentName, stepDocumentFormat)
    End Sub

    Private Sub devHyperLinkEditExport_OpenLink(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink
        ' As in the print handler, this blocks the default opening of "Export" before the export
        ' runs.
        e.Handled = True
        ExportDocument(stepDocumentName, stepDocumentFormat)
    End Sub

End Class
