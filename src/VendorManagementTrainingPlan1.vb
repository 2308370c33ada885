Imports DevExpress.XtraRichEdit

Public Class VendorManagementTrainingPlan1

    Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "Loaders/First Time"
    ''' <summary>
    ''' Runs on Load rather than in the constructor: it sets the title, fills the editor from the
    ''' RTF file, then lets AutoConfigureTaggedControls format the controls given AUTO_ tags in the
    ''' designer.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.StepTitle = "Training Plan Guidelines"
        LoadData()
        AutoConfigureTaggedControls(False, False, False, False, False) 'Formats and loads any DevEx items that are tagged
    End Sub
#End Region

#Region "Document Loading and Saving"

    ''' <summary>
    ''' This one name is used for loading, printing and exporting, all from the application
    ''' documents folder.
    ''' </summary>
    Private stepDocumentName As String = "Trainingplanchecklist.rtf"

    Private stepDocumentFormat As DevExpress.XtraRichEdit.DocumentFormat = DevExpress.XtraRichEdit.DocumentFormat.Rtf

    ''' <summary>
    ''' Loads the guide read-only into RichEditControl1, the editor the settings control and bar
    ''' items are bound to.
    ''' </summary>
    Public Overrides Sub LoadData()
        Dim templatePath As String = IO.Path.Combine(Common.GetApplicationDocumentsFolderLocation(), stepDocumentName)
        Common.LoadReadOnlyDocument(RichEditControl1, templatePath, stepDocumentFormat)
    End Sub

    Public Overrides Sub SaveData()
        'This is a Read-Only Doc, so there is nothing to save
    End Sub

    ''' <summary>
    ''' Always returns True because the step has no input to check.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

#End Region

#Region "Print/Export"
    Private Sub devHyperLinkPrint_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        ' Marking the event handled stops the hyperlink's default link opening.
        e.Handled = True

        'Save contents of the control to ensure changes are exported to file
        SaveData()

        ' Previews the read-only guide, read in the same RTF format used for loading.
        Common.PrintPreviewDocument(stepDocumentName, stepDocumentFormat)
    End Sub

    Private Sub devHyperLinkEditExport_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink
        e.Handled = True
        SaveData()
        Common.ExportDocument(stepDocumentName, stepDocumentFormat)
    End Sub
#End Region

End Class
