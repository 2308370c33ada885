Imports System.IO
Imports DevExpress.XtraBars
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet


''' <summary>
''' LoadDocument must run before SaveDocument or the reload button, because both rely on the file
''' names it stores in the fields below. Cell edits are forwarded to subscribers through
''' CellValueChanged, with the inner spreadsheet as sender.
''' </summary>
Public Class EmbeddedSpreadsheetControl

    'declare an event handler for when cells change
    Public Event CellValueChanged(sender As Object, e As SpreadsheetCellEventArgs)

    ''' <summary>
    ''' All four names are set together by LoadDocument. The template path sits in the application
    ''' documents folder, and the user path comes from the Common helpers.
    ''' </summary>
    Private _templateDocumentName As String = ""
    Private _templateDocumentFQN As String = ""
    Private _userDocumentName As String = ""
    Private _userDocumentFQN As String = ""

    'default the freeze row at 0
    Private _frozenrow As Integer = 0

    ''' <summary>
    '''  Provides a pointer to the SpreadSheet inside this component.
    ''' </summary>
    ''' <value>Nothing</value>
    ''' <returns>A pointer to the spreasheet inside this component. </returns>
    Public ReadOnly Property SpreadsheetControl() As DevExpress.XtraSpreadsheet.SpreadsheetControl
        Get
            ' Hands out the inner control itself, so callers can reach its workbook and events
            ' directly.
            Return SpreadsheetControl1
        End Get
    End Property

    ''' <summary>
    ''' Set the custom row to freeze on the spreadsheet
    ''' </summary>
    ''' <value>value of the row to freeze (0 means don't freeze these is the default)</value>
    ''' <returns>the number of the freeze row</returns>
    ''' <remarks></remarks>
    Public Property FrozenRow() As Integer
        Get
            ' Returns the stored number, not a value read back from the worksheet.
            Return _frozenrow
        End Get
        Set(value As Integer)
            _frozenrow = value
            ' Applies to whichever worksheet is active at the moment of setting. A later
            ' LoadDocument does not reapply it; only the reload handler does.
            SpreadsheetControl1.ActiveWorksheet.FreezeRows(_frozenrow)
        End Set
    End Property

    ''' <summary>
    '''  Common code to execute upon initializing this component.
    ''' </summary>
    ''' <remarks>This code should run in addition to the standard code that runs when the component is initialized.</remarks>    
    Public Sub New()
        InitializeComponent()
    End Sub


    ''' <summary>
    '''  Save method for this component that calls the save method of the SpreadSheet object it embeds.
    ''' </summary>
    ''' <remarks>Internally the SpreadSheet object has a save method...this calls the save of the embedded SpreadSheet</remarks>
    Public Sub SaveDocument()
        ' Builds the same path LoadDocument stored in _userDocumentFQN, so edits always go to the
        ' user's copy and never to the template.
        SpreadsheetControl1.SaveDocument(Common.TemplateDocumentEditableFQN(_templateDocumentName))
    End Sub

    ''' <summary>
    '''  Load method for this component that calls the load method of the SpreadSheet object it embeds.
    ''' </summary>
    ''' <remarks>Internally the SpreadSheet object has a load method...this calls the load of the embedded SpreadSheet</remarks>
    Public Sub LoadDocument(ByVal TemplateDocumentName As String)

        'change the cursor to a wait symbol
        Try
            ' The matching hide call comes after the load, inside the same Try.
            Common.ShowLoadingMessage(True)
            'set up document filenames (so the copy overwrite can work)
            _templateDocumentName = TemplateDocumentName
            _templateDocumentFQN = Path.Combine(Common.GetApplicationDocumentsFolderLocation(), TemplateDocumentName)
            ' The user copy's name is kept separately because the reload handler builds its backup
            ' name from it.
            _userDocumentName = Common.TemplateDocumentEditableName(TemplateDocumentName)
            _userDocumentFQN = Common.TemplateDocumentEditableFQN(TemplateDocumentName)

            'if the user document does not exist then copy it from the templated folder
            If Not File.Exists(_userDocumentFQN) Then
                ' No overwrite flag, and the copy runs only when the file is missing, so a user's
                ' existing edits survive every later load.
                FileIO.FileSystem.CopyFile(_templateDocumentFQN, _userDocumentFQN)
            End If

            'load the user document...
            SpreadsheetControl1.LoadDocument(_userDocumentFQN)

            'note we're not setting the frozen row here because Load document calls .Net's Load document that
            'does not support the DevExpress FreezeRow call. 

            'change the cursor back
            Common.ShowLoadingMessage(False)

        Catch ex As Exception
            ' Failures in copying or loading are reported here and are not passed back to the
            ' caller.
            Common.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    '''  Click handler for the reload template button
    ''' </summary>
    ''' <remarks>Saves the current file and replaces it with the original template</remarks>
    Private Sub BarButtonItemReloadTemplate_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemReloadTemplate.ItemClick

        'check if the user really wants to do this
        'if they do then...
        If Common.ShowMessage(Common.Tools.SharedNotToolSpecific, "Replace this document with the original unedited version?" + vbCrLf + "Any changes will be saved to a backup file.", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            'change the cursor to a wait symbol
            Common.ShowLoadingMessage(True)

            'build a new backup filename
            Dim newDocumentname = Path.GetFileNameWithoutExtension(_userDocumentName) & "_" & Now.ToString("yyyyMMddHHmmss") & Path.GetExtension(_userDocumentName)
            ' The backup name is the user file's stem, an underscore, fourteen timestamp digits
            ' and the original extension. The stamp keeps earlier backups from being overwritten.
            Dim newdocumentFQN = Path.Combine(Common.UserDocumentsFolder(), newDocumentname)

            'save the document to a backup file name
            SpreadsheetControl1.SaveDocument(newdocumentFQN)
            ' The save above has already finished when this message appears, so the path shown
            ' exists before the user copy is replaced.
            Common.ShowMessage(Common.Tools.SharedNotToolSpecific, "A backup of the current document has been saved to " & vbCrLf & newdocumentFQN, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            'copy the document and reload it
            FileIO.FileSystem.CopyFile(_templateDocumentFQN, _userDocumentFQN, True)
            ' The overwrite flag above is required here because the user copy always exists at
            ' this point. The reload then shows the fresh template, not the edits.
            SpreadsheetControl1.LoadDocument(_userDocumentFQN)

            'reset the freeze row... 
            Me.FrozenRow = _frozenrow

            'change the cursor back
            Common.ShowLoadingMessage(False)
        End If

    End Sub


    ''' <summary>
    '''  Counts how many issues are marked "open" in the document.
    ''' </summary>
    ''' <returns>Number of issues marked "open"</returns>
    ''' <remarks></remarks>
    Public Function OpenIssueCount() As Integer

        'create an iterator to count how many "Open" we have
        Dim issueCount As Integer = 0
        ' Scans only column F, rows 7 through 101 (95 cells), on the active worksheet.
        For Each issueCell As Cell In SpreadsheetControl1.ActiveWorksheet.Range("F7:F101")
            ' Uses the displayed text, trimmed and uppercased, so "Open", "OPEN" and " open " all
            ' count. "Opened" and blank cells do not.
            If issueCell.DisplayText.ToUpper.Trim = "OPEN" Then
                'add 1 to the issue count            
                issueCount += 1
            End If
        Next issueCell

        ' Zero when no cell in the range reads open.
        Return issueCount

    End Function

    ''' <summary>
    '''  Event hander for the spreadsheet control's cell value change event
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SpreadsheetControl1_CellValueChanged(ByVal sender As Object, ByVal e As SpreadsheetCellEventArgs) Handles SpreadsheetControl1.CellValueChanged

        'alert any subscribers a cell value has changed
        RaiseEvent CellValueChanged(SpreadsheetControl1, e)

    End Sub

End Class
