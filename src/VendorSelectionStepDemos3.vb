Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraRichEdit

''' <summary>
''' Shows an editable rich-text document for one wizard step and keeps it saved before anything
''' reads it from disk. On load it sets the step title, extends the instruction text, registers the
''' help topic, binds the settings control to the editor, loads the document and then
''' auto-configures tagged controls. Print and export first save, then pass the file path
''' Common.TemplateDocumentEditableFQN builds from the document name. The help link shows only while
''' the help panel is hidden.
''' </summary>
Public Class VendorSelectionStepDemos3

    'Inherits from ToolStepControl

#Region "Subs and Functions"

    ''' <summary>
    ''' Used both to load the document and to build the print and export path, so it must match the
    ''' saved file's name and format.
    ''' </summary>
    Private stepDocumentName As String = "Scenario2.rtf"
    Private stepDocumentFormat As DocumentFormat = DevExpress.XtraRichEdit.DocumentFormat.Rtf

    Private helpTopic As String = "vendor_selection_demo_during_demo"
    Private helpTitle As String = "Additional Patient Scenarios"

#Region "Initializing the Control"

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)
        InitializeComponent()
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Initialize StepTitle property
        StepTitle = "Step 2: Additional Patient Scenarios"

        ' Customize the instruction text with information about the help
        lblInstruction.Text &= " See Help for detailed instructions and guidance."

        ToolInstance.HelpPanelAvailable = True
        ToolInstance.SetHelpTopic(helpTopic, helpTitle)

        ' Initialize any embedded RichEditControls if they are automatically tagged with  DevExpress controls
        EmbeddedDocumentSettingsControl1.RichEditControl = EditableDocControl1.RichEditControl
        ' Runs after the binding above, so the settings control and the loaded document share one
        ' RichEditControl.
        LoadData()

        AutoConfigureTaggedControls(False, False, True, True, True)
    End Sub

#End Region

#Region "Overridden Methods"

    ' Load the document

    Public Overrides Sub LoadData()
        EditableDocControl1.LoadDocument(stepDocumentName, stepDocumentFormat, Nothing)
    End Sub

    Public Overrides Sub SaveData()
        EditableDocControl1.SaveDocument()
    End Sub

    ' Perform any validation needed before moving on to the next step. Return False if validation fails.
    Public Overrides Function ValidateData() As Boolean
        ' Always True, so this step never blocks moving on.
        Return True
    End Function

#End Region

#Region "Print, PrintPreview, and Export "

    Private Sub devHyperLinkPrint_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        e.Handled = True
        ' Bypass default processing for hyperlinks in the control
        SaveData()
        ' Saving first means the preview reads the file with the current edits.
        Common.PrintPreviewDocument(Common.TemplateDocumentEditableFQN(stepDocumentName), stepDocumentFormat)
    End Sub


    Private Sub devHyperLinkEditExport_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink
        e.Handled = True
        SaveData()
        Common.ExportDocument(Common.TemplateDocumentEditableFQN(stepDocumentName), stepDocumentFormat)
    End Sub

#End Region

#Region "HelpPanel"
    Private Sub ShowHideHelpLink(sender As Object, e As ToolControl.HelpPanelVisibilityChangedArgs) Handles Me.ToolInstanceHelpPanelVisibilityChanged
        If Not e.HelpPanelVisible Then
            lblHelpLink.Visible = True
        Else
            lblHelpLink.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the same topic registered on load.
    ''' </summary>
    Private Sub lblHelpLink_Click_1(sender As Object, e As EventArgs) Handles lblHelpLink.Click
        ToolInstance.DisplayHelp(helpTopic, helpTitle)
    End Sub
#End Region

#End Region

End Class
