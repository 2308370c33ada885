Imports System.ComponentModel
Imports System.IO
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraRichEdit

Public Class VendorSelectionStepDemos8

    ''' <summary>
    ''' The base constructor runs first with the tool instance, and InitializeComponent must follow
    ''' it so the designer controls exist before the Load handler touches them.
    ''' </summary>
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' LoadData, the print handler and the export handler all use this name and format, so changing
    ''' either value here changes all three together.
    ''' </summary>
    Dim stepDocumentName As String = "vendor_reference.docx"
    ''' <summary>
    ''' OpenXml matches the .docx content of the file named above; a format that disagrees with the
    ''' file would break the load.
    ''' </summary>
    Dim stepDocumentFormat As DocumentFormat = DocumentFormat.OpenXml

    'Help settings
    Dim helpTopic As String = "vendor_selection_demo_reference_doc"
    Dim helpTitle As String = "Reference Checking"
    ''' <summary>
    ''' The step wires its document and help when Load fires: the sentence is appended to the
    ''' label's designer text, LoadData fills the editor, and only then is the help panel enabled
    ''' and pointed at this step's topic.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        'Set Step Title
        Me.StepTitle = "Step 5: Reference Checking"

        'Do paragraph level updates here
        lblInstruction.Text += " See Help for detailed instructions and guidance."

        'Load Here
        LoadData()

        'Enable Help Panel
        ToolInstance.HelpPanelAvailable = True

        'Set the associated help topic
        ToolInstance.SetHelpTopic(helpTopic, helpTitle)

        'Execute if you want to auto-configure controls.
        AutoConfigureTaggedControls(False, False, True, True, True)

    End Sub

    ''' <summary>
    ''' The file is looked up by name in the application documents folder and shown read-only.
    ''' </summary>
    Public Overrides Sub LoadData()

        'Load Vendor Selection Document into the RichEditControl control

        'Vendor Selection File Path
        Dim vendorSelectionFilePath As String = Path.Combine(Common.GetApplicationDocumentsFolderLocation(), stepDocumentName)

        'Load File
        Common.LoadReadOnlyDocument(RichEditControl1, vendorSelectionFilePath, stepDocumentFormat)

    End Sub

    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean

        ' Always valid, since the step takes no input.
        Return True

    End Function

#Region "Print and Export Page Link Events"

    ''' <summary>
    ''' Setting Handled first stops the hyperlink from trying to open its own text, "Print Page", as
    ''' a link.
    ''' </summary>
    Private Sub devHyperLinkPrint_OpenLink(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink

        'Prevent Default Hyperlink Event from Occuring
        e.Handled = True

        'Print Preview Page
        Common.PrintPreviewDocument(stepDocumentName, stepDocumentFormat)

    End Sub

    Private Sub devHyperLinkEditExport_OpenLink(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink

        'Prevent Default Hyperlink Event from Occuring
        e.Handled = True

        'Export Document
        Common.ExportDocument(stepDocumentName, stepDocumentFormat)

    End Sub

#End Region

#Region "Help Functions"

    'Hide the Help Link if the help panel is visible to prevent overlap and confusion
    Private Sub ShowHideHelpLink(sender As Object, e As ToolControl.HelpPanelVisibilityChangedArgs) Handles MyBase.ToolInstanceHelpPanelVisibilityChanged

        ' The link is visible exactly when the panel is hidden.
        If e.HelpPanelVisible = False Then
            Me.lblHelpLink.Visible = True
        Else
            Me.lblHelpLink.Visible = False
        End If

    End Sub

    Private Sub lblHelpLink_Click_1(sender As Object, e As EventArgs) Handles lblHelpLink.Click

        ' Opens the same topic and title registered during Load.
        ToolInstance.DisplayHelp(helpTopic, helpTitle)

    End Sub

#End Region

End Class
