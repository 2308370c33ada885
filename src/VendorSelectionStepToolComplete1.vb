''' <summary>
''' Shows one fixed RTF guide, read-only, in the rich edit control, and lets the Print and Export
''' links act on that same document. On load it reads the file, sets the step title, then configures
''' the tagged controls. Print and export are passed only the file name, not the on-screen control.
''' </summary>
Public Class VendorSelectionStepToolComplete1
    Inherits ToolStepControl

    ''' <summary>
    ''' The same name is used for the on-screen load (joined to the documents folder) and for print
    ''' and export, so renaming it changes all three.
    ''' </summary>
    Private stepDocumentName As String = "contracting-guidelines-and-checklist-for-ehr-vendor-selection.rtf"
    Private stepDocumentFormat As DevExpress.XtraRichEdit.DocumentFormat = DevExpress.XtraRichEdit.DocumentFormat.Rtf
    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    Private Sub PracticeProfileStepComplete_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        'Load Instructions For This step
        Me.LoadData()
        'Set Step Title
        StepTitle = "Contracting Guidelines"
        'Auto Configure Controls
        Me.AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub
    Public Overrides Sub LoadData()
        'Load it Only
        Dim docPath As String = IO.Path.Combine(Common.GetApplicationDocumentsFolderLocation(), stepDocumentName)
        Common.LoadReadOnlyDocument(Me.RichEditControl1, docPath, stepDocumentFormat)
    End Sub
    ''' <summary>
    ''' Nothing is saved, because the document is opened read-only.
    ''' </summary>
    Public Overrides Sub SaveData()

    End Sub
    Public Overrides Function ValidateData() As Boolean
        ' Always passes, as this step has nothing editable to check.
        Return True
    End Function
    Private Sub devHyperLinkPrint_OpenLink(sender As System.Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        'Handled
        e.Handled = True
        'Print
        Common.PrintPreviewDocument(stepDocumentName, stepDocumentFormat)
    End Sub
    Private Sub devHyperLinkEditExport_OpenLink(sender As System.Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink
        'Handled
        e.Handled = True
        'Export
        Common.ExportDocument(stepDocumentName, stepDocumentFormat)
    End Sub
End Class
