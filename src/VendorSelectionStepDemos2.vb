Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls


Public Class VendorSelectionStepDemos2

    Inherits RendaVia.ToolStepControl

    ''' <summary>
    ''' The same file name is passed as-is to LoadDocument and, through TemplateDocumentEditableFQN,
    ''' to print preview and export, so changing it affects all three.
    ''' </summary>
    Private stepDocumentName As String = "Scenario1.rtf"
    Private stepDocumentFormat As DevExpress.XtraRichEdit.DocumentFormat = DevExpress.XtraRichEdit.DocumentFormat.Rtf
    Private helpTopic As String = "vendor_selection_demo_patient_scenarios"
    Private helpTitle As String = "Develop Patient Scenarios"

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)
        InitializeComponent()
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StepTitle = "Step 2: Develop Patient Scenarios"

        Me.lblInstruction.Text += " See Help for detailed instructions and guidance."
        Me.ToolInstance.HelpPanelAvailable = True
        Me.ToolInstance.SetHelpTopic(Me.helpTopic, Me.helpTitle)


        ' The designer leaves RichEditControl as Nothing, so the settings bar is linked to the
        ' editor's rich edit control here, before the document is loaded.
        Me.EmbeddedDocumentSettingsControl1.RichEditControl = Me.EditableDocControl1.RichEditControl

        LoadData()

        AutoConfigureTaggedControls(False, False, True, True, True)
    End Sub

    ''' <summary>
    ''' Only the bare file name and format are passed; EditableDocControl1 decides where the file is
    ''' read from.
    ''' </summary>
    Public Overrides Sub LoadData()
        Me.EditableDocControl1.LoadDocument(stepDocumentName, stepDocumentFormat, Nothing)
    End Sub


    Public Overrides Sub SaveData()
        Me.EditableDocControl1.SaveDocument()
    End Sub


    ''' <summary>
    ''' Always returns True, so the template's content is never checked.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function


    Private Sub devHyperLinkPrint_OpenLink(ByVal sender As Object, ByVal e As OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        ' Marking the event handled stops the link from trying to open its caption text as an
        ' address.
        e.Handled = True

        ' Print preview reads the saved file by path, so edits are saved first or the preview
        ' would show the old content.
        Me.SaveData()

        PrintPreviewDocument(TemplateDocumentEditableFQN(stepDocumentName), stepDocumentFormat)
    End Sub


    Private Sub devHyperLinkEditExport_OpenLink(ByVal sender As Object, ByVal e As OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink
        e.Handled = True

        ' Export also works from the file, so current edits are saved first.
        Me.SaveData()

        ExportDocument(TemplateDocumentEditableFQN(stepDocumentName), stepDocumentFormat)
    End Sub


    ''' <summary>
    ''' The help link is shown only while the help panel is hidden.
    ''' </summary>
    Private Sub ShowHideHelpLink(ByVal sender As Object, ByVal e As ToolControl.HelpPanelVisibilityChangedArgs) Handles MyBase.ToolInstanceHelpPanelVisibilityChanged
        If e.HelpPanelVisible = False Then
            Me.lblHelpLink.Visible = True
        Else
            Me.lblHelpLink.Visible = False
        End If
    End Sub

    Private Sub lblHelpLink_Click_1(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles lblHelpLink.Click

        Me.ToolInstance.DisplayHelp(Me.helpTopic, Me.helpTitle)

    End Sub

End Class
