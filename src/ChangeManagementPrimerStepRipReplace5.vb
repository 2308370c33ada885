Imports System.IO
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors.Controls

''' <summary>
''' Shows a fixed guide file read-only in RichEditControl1; the print and export links pass the file
''' name and format to Common, not the control's contents.
''' </summary>
Public Class ChangeManagementPrimerStepRipReplace5
    Inherits ToolStepControl

    'Create a variable to hold the documents name and format. 
    '(For convenience put it with all the other variables at the top of the class)
    Dim stepDocumentName As String = "CMPrimerStepRipReplaceOverview.htm"
    ''' <summary>
    ''' The same name and format are used for loading, printing and exporting, so a replacement file
    ''' must keep the format given here or all three disagree.
    ''' </summary>
    Dim stepDocumentFormat As DevExpress.XtraRichEdit.DocumentFormat = DocumentFormat.Html

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' All five AutoConfigureTaggedControls flags are False, so tagged controls are neither loaded
    ''' from nor saved to the database; the document comes only from the direct LoadData call.
    ''' </summary>
    Private Sub PracticeProfileStepRipReplace5_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.StepTitle = "Replace an Existing EHR Guide"
        Me.HidePageTitleInToolBanner = True

        'Load the page's data. 

        LoadData()

        'Set AutoConfigiureTaggedControls to FALSE unless you really want to save data entered onto this page.
        'SET THE PARAMETERS IN ORDER: OkForAutoLoadData OkForAutoSaveData MustLoadDataFromDb MustAutoSaveDataToDb ReloadScreenAfterSave. 
        'By adding the AUTO_PAGETITLE tag to the screen heading label, we get the advantage of having the text automatically populated with the page's StepTitle. 
        AutoConfigureTaggedControls(False, False, False, False, False)

    End Sub

    'There is nothing to save.

    Public Overrides Sub LoadData()

        'Create a variable to hold the document's path
        Dim sPath As String = Path.Combine(Common.GetApplicationDocumentsFolderLocation(), Me.stepDocumentName)

        'Use the procedure to load the text into the richedit control.
        Common.LoadReadOnlyDocument(Me.RichEditControl1, sPath, stepDocumentFormat)

    End Sub

    ''' <summary>
    ''' Left empty because the page holds no entered data.
    ''' </summary>
    Public Overrides Sub SaveData()

    End Sub

    ''' <summary>
    ''' Always reports valid, since there is no input to check.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True

    End Function

    Private Sub devHyperLinkPrint_OpenLink(sender As System.Object, e As OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        ' Marking the event handled stops the hyperlink editor's default action of opening its
        ' "Print" text as a link.
        e.Handled = True
        Common.PrintPreviewDocument(Me.stepDocumentName, Me.stepDocumentFormat)
    End Sub

    Private Sub devHyperLinkEditExport_OpenLink(sender As System.Object, e As OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink
        ' Handled for the same reason as the print link, so only the export runs.
        e.Handled = True
        Common.ExportDocument(Me.stepDocumentName, Me.stepDocumentFormat)
    End Sub


End Class
