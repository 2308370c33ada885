Imports System.IO
Imports DevExpress.XtraEditors.Controls

Public Class VendorSelectionStepToolComplete2

    ''' <summary>
    ''' The same file name feeds loading, print preview and export, so renaming it changes all
    ''' three.
    ''' </summary>
    Dim stepDocumentName As String = "Contracting_Checklist.rtf"
    ''' <summary>
    ''' Must match the file's real format; it is passed with the name to every document call.
    ''' </summary>
    Dim stepDocumentFormat As DevExpress.XtraRichEdit.DocumentFormat = DevExpress.XtraRichEdit.DocumentFormat.Rtf

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)
        InitializeComponent()
    End Sub

    Private Sub PracticeProfileStepComplete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StepTitle = "Contracting Checklist"
        LoadData()

        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

    ''' <summary>
    ''' Builds the full path by joining the application documents folder with the file name, then
    ''' shows the file read-only in the rich edit control.
    ''' </summary>
    Public Overrides Sub LoadData()
        Dim docPath As String = Path.Combine(Common.GetApplicationDocumentsFolderLocation(), stepDocumentName)
        Common.LoadReadOnlyDocument(RichEditControl1, docPath, stepDocumentFormat)
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    ''' <summary>
    ''' Always succeeds, so this step never blocks moving on.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    Private Sub devHyperLinkPrint_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        ' Marking the event handled stops the hyperlink editor from trying to open its own text as
        ' a link.
        e.Handled = True
        ' Works from the file name, not from the control's contents.
        Common.PrintPreviewDocument(stepDocumentName, stepDocumentFormat)
    End Sub
    Private Sub devHyperLinkEditExport_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink
        e.Handled = True
        Common.ExportDocument(stepDocumentName, stepDocumentFormat)
    End Sub

End Class
