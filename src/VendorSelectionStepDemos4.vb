Imports System.IO

''' <summary>
''' One wizard step that loads an RTF template into the editable document control and saves it
''' through SaveData. It writes the document to disk before each print preview or export, so those
''' read the user's latest edits.
''' </summary>
Public Class VendorSelectionStepDemos4
    Inherits RendaVia.ToolStepControl

    ' Set these properties for the step. 
    Private stepDocumentName As String = "VendorSelectionCombo_Scenario3AndAdditionalQxs.rtf"
    ''' <summary>
    ''' Loading, print preview and export all use this format, so it must match the actual format of
    ''' the file named above.
    ''' </summary>
    Private stepDocumentFormat As DevExpress.XtraRichEdit.DocumentFormat = DevExpress.XtraRichEdit.DocumentFormat.Rtf
    ' Help topic and window title for this step.
    Private helpTopic As String = "vendor_selection_demo_evaluate_scenarios"
    ''' <summary>
    ''' The Load handler registers this topic and title with the tool, and the Help link opens the
    ''' same pair on demand, so changing either value affects both.
    ''' </summary>
    Private helpTitle As String = "Evaluate Vendor Demonstrations"

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Order matters here: the settings control is pointed at the rich edit control before the
    ''' document loads, and tagged controls are configured last, once the document is bound.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Set the overall step title.     
        Me.StepTitle = "Step 3: Evaluate Vendor Demonstrations"

        ' Add instruction to view Help.
        lblInstruction.Text &= " See Help for detailed instructions and guidance."

        ' Enable the Help Panel.
        Me.ToolInstance.HelpPanelAvailable = True

        ' Set the Help topic for this step.
        Me.ToolInstance.SetHelpTopic(helpTopic, helpTitle)

        ' Connect the embedded document settings control with the editable document control. 
        EmbeddedDocumentSettingsControl1.RichEditControl = EditableDocControl1.RichEditControl

        ' Bind the embedded doc control with the embedded doc 
        LoadData()

        ' Call the function to automatically configure the behaviors of the step. 
        AutoConfigureTaggedControls(False, False, True, True, True)

    End Sub

    Public Overrides Sub LoadData()
        ' Override LoadData in each child class of ToolStepControl.
        ' Load the data from the data store using the tool-specific code in the child class.
        ' Bind the data to the controls for this step.
        Me.EditableDocControl1.LoadDocument(stepDocumentName, stepDocumentFormat, Nothing)
    End Sub

    Public Overrides Sub SaveData()
        ' Override SaveData in each child class of ToolStepControl.
        ' Save the data for this step to the data store using the tool-specific code in that child class.
        Me.EditableDocControl1.SaveDocument()
    End Sub

    Public Overrides Function ValidateData() As Boolean
        ' No validation for this step.
        Return True
    End Function

    ''' <summary>
    ''' Marking the event handled suppresses the hyperlink editor's default attempt to open its text
    ''' as a link.
    ''' </summary>
    Private Sub devHyperLinkPrint_OpenLink(sender As System.Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        ' Handle the mouse click or keypress
        e.Handled = True
        ' Saving must come before the preview, because the preview reads the editable copy from
        ' disk rather than from the on-screen control.
        SaveData()
        ' This is to print the Edit version so we can save changes the user has made.
        Common.PrintPreviewDocument(Common.TemplateDocumentEditableFQN(stepDocumentName), stepDocumentFormat)
    End Sub

    Private Sub devHyperLinkEditExport_OpenLink(sender As System.Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink
        e.Handled = True
        ' Saving first ensures the exported file includes edits made since the last save.
        SaveData()
        ' This is to export the Edit version so we can save changes the user has made.
        Common.ExportDocument(Common.TemplateDocumentEditableFQN(stepDocumentName), stepDocumentFormat)
    End Sub

    ''' <summary>
    ''' The Help link is visible exactly when the help panel is hidden, so only one way to reach
    ''' help shows at a time.
    ''' </summary>
    Private Sub ShowHideHelpLink(sender As Object, e As ToolControl.HelpPanelVisibilityChangedArgs) Handles MyBase.ToolInstanceHelpPanelVisibilityChanged
        If e.HelpPanelVisible = False Then
            Me.lblHelpLink.Visible = True
        Else
            Me.lblHelpLink.Visible = False
        End If
    End Sub

    Private Sub lblHelpLink_Click_1(sender As System.Object, e As System.EventArgs) Handles lblHelpLink.Click
        ' Opens the same topic and title that Load registered with the tool.
        Me.ToolInstance.DisplayHelp(helpTopic, helpTitle)
    End Sub

End Class
