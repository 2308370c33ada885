Imports DevExpress.XtraRichEdit

''' <summary>
''' Shows a bundled HTML guide read-only in RichEditControl1. The Print and Export links pass the
''' file name and format to shared helpers, not the editor's content.
''' </summary>
Public Class ChangeManagementPrimerStepPatientCentered5


    ''' <summary>
    ''' LoadData repeats this name as a literal, so renaming the document means changing both
    ''' places.
    ''' </summary>
    Private stepDocumentName As String = "CMPrimerStepPatientCenteredOverview.htm"
    Private stepDocumentFormat As DocumentFormat = DocumentFormat.Html

    Public Sub New(ByVal toolInstance As RendaVia.ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub PracticeProfileStepPatientCentered5y_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.StepTitle = "Patient Centered Medical Home Guide"
        Me.HidePageTitleInToolBanner = True
        ' The title and banner flag are set before the document loads, and the tagged controls are
        ' configured after it.
        Me.LoadData()

        Me.AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub
    Public Overrides Sub LoadData()
        ' Builds the full path under the application documents folder. Print and Export pass only
        ' the bare name.
        Dim stepDocFullName As String = System.IO.Path.Combine(Common.GetApplicationDocumentsFolderLocation(), "CMPrimerStepPatientCenteredOverview.htm")
        Common.LoadReadOnlyDocument(Me.RichEditControl1, stepDocFullName, stepDocumentFormat)
    End Sub
    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    Private Sub devHyperLinkPrint_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        ' Marks the click handled so the hyperlink does not try to open its own text as a link.
        e.Handled = True
        Common.PrintPreviewDocument(stepDocumentName, stepDocumentFormat)
    End Sub

    Private Sub devHyperLinkEditExport_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink
        e.Handled = True
        Common.ExportDocument(stepDocumentName, stepDocumentFormat)
    End Sub
End Class
