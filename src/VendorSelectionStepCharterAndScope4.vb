Imports DevExpress.XtraRichEdit

''' <summary>
''' Step control that shows the charter template in EditableDocControl1, filled from the
''' vendor-selection merge data, and writes the user's edits back through SaveData.
''' </summary>
Public Class VendorSelectionStepCharterAndScope4
    Inherits ToolStepControl

    ''' <summary>
    ''' The same name feeds LoadDocument and TemplateDocumentEditableFQN, so loading, saving,
    ''' printing and exporting all use one file.
    ''' </summary>
    Private Const stepDocumentName As String = "ProjectCharterScope_v2.doc"
    Private stepDocumentFormat As DocumentFormat = DocumentFormat.Doc

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.StepTitle = "Step 4 – Finalize Project Charter and Scope"

        ' The designer leaves RichEditControl as Nothing, so the settings control is bound to the
        ' editor here, before the document loads.
        Me.EmbeddedDocumentSettingsControl1.RichEditControl = Me.EditableDocControl1.RichEditControl

        LoadData()

        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

    Public Overrides Sub LoadData()
        EditableDocControl1.LoadDocument(stepDocumentName, stepDocumentFormat, getMergeData)
    End Sub

    Public Overrides Sub SaveData()
        EditableDocControl1.SaveDocument()
    End Sub

    ''' <summary>
    ''' Always passes, because this step has no required input.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    Private Function getMergeData() As DataTable


        Return ToolInstance.DB.GetVendorSelectionMergeData()

    End Function

    ''' <summary>
    ''' Setting Handled stops the link's default open action, and SaveData runs first so the printed
    ''' file includes the current edits.
    ''' </summary>
    Private Sub devHyperLinkPrint_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        e.Handled = True
        SaveData()

        Common.PrintPreviewDocument(Common.TemplateDocumentEditableFQN(stepDocumentName), stepDocumentFormat)

    End Sub

    Private Sub devHyperLinkEditExport_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink
        e.Handled = True

        ' Saving before the export means the exported file matches what is on screen.
        SaveData()
        Common.ExportDocument(Common.TemplateDocumentEditableFQN(stepDocumentName), stepDocumentFormat)

    End Sub

End Class
