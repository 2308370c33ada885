Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Utils.Controls
Imports DevExpress.Utils.Layout
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors.Controls

''' <summary>
''' Both fields feed loading, print preview and export, so changing the document name or format here
''' changes all three together.
''' </summary>
Public Class ChangeManagementPrimerStepStage1ToStage25
    Inherits ToolStepControl

    'Name of documents to load
    Private stepDocumentName As String = "CMPrimerStepStage1ToStage2Overview.htm"
    Private stepDocumentFormat As DocumentFormat = DocumentFormat.Html

    ''' <summary>
    ''' The tool instance goes to the ToolStepControl constructor before InitializeComponent builds
    ''' this page's controls.
    ''' </summary>
    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Actions to perform when page is loaded
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PracticeProfileStepWStage1ToStage25_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.StepTitle = "Stage 1 to Stage 2 MU Guide"

        Me.HidePageTitleInToolBanner = True

        ' The document is loaded before AutoConfigureTaggedControls runs, so the AUTO_EMBEDDEDDOC
        ' editor already holds its content when the tagged controls are configured.
        LoadData()

        'This call will autoconfigure all controls tagged as AUTO_xxxx
        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

    ''' <summary>
    ''' Loads the step document into the read-only editor
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub LoadData()
        ' The file is found by name alone inside the application documents folder.
        Dim docLocation As String = Path.Combine(Common.GetApplicationDocumentsFolderLocation(), stepDocumentName)

        Common.LoadReadOnlyDocument(Me.RichEditControl1, docLocation, stepDocumentFormat)
    End Sub

    ''' <summary>
    ''' Nothing to save for this step
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub SaveData()

    End Sub

    ''' <summary>
    ''' Method is called when we are navigating to the "Back" or "Next" step
    ''' Code to validate current step is included in this method
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function ValidateData() As Boolean
        ' Always true because this page has no input to check, so it never blocks Back or Next.
        Return True
    End Function

    ''' <summary>
    ''' Printing methods for all steps (except for the home page)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub devHyperLinkPrint_OpenLink(ByVal sender As Object, ByVal e As OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        ' Marking the event handled stops the hyperlink's default open-link action, so only the
        ' print preview runs.
        e.Handled = True
        ' Print preview is given the document name and format, not RichEditControl1, so it does
        ' not work from the editor.
        Common.PrintPreviewDocument(stepDocumentName, stepDocumentFormat)
    End Sub

    ''' <summary>
    ''' Export method to populate the document for all steps except for the home page
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub devHyperLinkEditExport_OpenLink(ByVal sender As Object, ByVal e As OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink
        e.Handled = True
        ' Export likewise gets the same name and format rather than the editor.
        Common.ExportDocument(stepDocumentName, stepDocumentFormat)
    End Sub
End Class
