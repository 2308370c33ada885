''' <summary>
''' " <TopicStepName step="5">Paper to EHR Guide</TopicStepName>"
''' </summary>
Public Class ChangeManagementPrimerStepPaperToEHR5
    Inherits ToolStepControl
    ''' <summary>
    ''' The bare file name is combined with the documents folder for display, while print and export
    ''' receive only this name, so a rename applies to all three uses at once.
    ''' </summary>
    Dim stepDocumentName As String = "CMPrimerStepPaperToEHROverview.htm"
    ''' <summary>
    ''' The same format goes to loading, printing and exporting, so it must match the actual content
    ''' of the file named above.
    ''' </summary>
    Dim stepDocumentFormat As DevExpress.XtraRichEdit.DocumentFormat = DevExpress.XtraRichEdit.DocumentFormat.Html

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub


    ''' <summary>
    ''' On each Load the banner title is set and the page title hidden, the document is loaded, and
    ''' then the tagged controls are configured through the base class.
    ''' </summary>
    Private Sub PracticeProfileStepWhichStrategy_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        StepTitle = "Paper to EHR Guide"
        HidePageTitleInToolBanner = True
        LoadData()
        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub


    ''' <summary>
    ''' Loads the step document from the application documents folder as a read-only document.
    ''' </summary>
    Public Overrides Sub LoadData()
        ' For example, a documents folder of D:\Docs gives
        ' D:\Docs\CMPrimerStepPaperToEHROverview.htm.
        Dim strDocPathFileName As String = IO.Path.Combine(Common.GetApplicationDocumentsFolderLocation(), stepDocumentName)
        Common.LoadReadOnlyDocument(RichEditControl1, strDocPathFileName, stepDocumentFormat)
    End Sub


    ''' <summary>
    ''' Nothing is saved because the document is shown read-only.
    ''' </summary>
    Public Overrides Sub SaveData()

    End Sub


    ''' <summary>
    ''' The page has no user input, so it always passes validation.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        Return True
    End Function

    Private Sub devHyperLinkPrint_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        ' Marking the event handled stops the hyperlink's default action on its text, so only the
        ' print preview runs.
        e.Handled = True
        Common.PrintPreviewDocument(stepDocumentName, stepDocumentFormat)
    End Sub

    Private Sub devHyperLinkEditExport_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink
        ' Handled for the same reason, so only the export runs.
        e.Handled = True
        Common.ExportDocument(stepDocumentName, stepDocumentFormat)
    End Sub
End Class
