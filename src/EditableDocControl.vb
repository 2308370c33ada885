Imports System.IO
Imports DevExpress.XtraRichEdit

''' <summary>
''' Edits the user's own copy of a template document from the application documents folder.
''' LoadDocument copies the template to Common.TemplateDocumentEditableFQN when that copy is missing
''' and loads the copy, showing any merge data through the editor's mail-merge options; SaveDocument
''' writes the editor back to the same copy, which is the file print and export read.
''' </summary>
Public Class EditableDocControl

    Private _userDocumentFQN As String = ""
    Private _documentFormat As DocumentFormat = DocumentFormat.Rtf

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    '''  Provides a pointer to the rich edit control inside this component.
    ''' </summary>
    Public ReadOnly Property RichEditControl() As DevExpress.XtraRichEdit.RichEditControl
        Get
            Return RichEditControl1
        End Get
    End Property

    ''' <summary>
    '''  Copies the template to the user's folder if needed and loads the user's copy.
    ''' </summary>
    ''' <param name="TemplateDocumentName">The template's name in the application documents folder.</param>
    ''' <param name="format">The format of the template and of its copy.</param>
    ''' <param name="mergeData">Data for the document's merge fields, or Nothing.</param>
    Public Sub LoadDocument(ByVal TemplateDocumentName As String, ByVal format As DocumentFormat, ByVal mergeData As DataTable)
        Try
            Common.ShowLoadingMessage(True)
            _documentFormat = format
            _userDocumentFQN = Common.TemplateDocumentEditableFQN(TemplateDocumentName)

            'if the user document does not exist then copy it from the templated folder
            If Not File.Exists(_userDocumentFQN) Then
                FileIO.FileSystem.CopyFile(Path.Combine(Common.GetApplicationDocumentsFolderLocation(), TemplateDocumentName), _userDocumentFQN)
            End If

            RichEditControl1.LoadDocument(_userDocumentFQN, _documentFormat)

            'show the merge fields filled in from the data, if any
            RichEditControl1.Options.MailMerge.DataSource = mergeData
            RichEditControl1.Options.MailMerge.ViewMergedData = (mergeData IsNot Nothing)
            RichEditControl1.Modified = False

            Common.ShowLoadingMessage(False)
        Catch ex As Exception
            Common.ShowLoadingMessage(False)
            Common.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    '''  Writes the editor back to the user's copy that LoadDocument opened.
    ''' </summary>
    Public Sub SaveDocument()
        If _userDocumentFQN <> "" Then
            RichEditControl1.SaveDocument(_userDocumentFQN, _documentFormat)
        End If
    End Sub

End Class
