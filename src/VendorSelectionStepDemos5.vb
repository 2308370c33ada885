Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports RendaVia.Common
''' <summary>
''' Lets staff score one vendor demonstration at a time, where an evaluation is identified only by
''' the vendor name and staff member name held in two fields. Every load, save and delete is keyed
''' on that pair. Choosing an evaluation, through the add dialog or the existing-evaluations lookup,
''' sets the pair; LoadData then fills a fresh DataSet and binds it to the grid, which is grouped by
''' question category. Edits go back through a single OleDb UPDATE, and SaveData runs on every
''' focused-row change and before another evaluation is loaded or added. While printing, the score
''' track bar is swapped for a text editor.
''' </summary>
Public Class VendorSelectionStepDemos5
    Inherits ToolStepControl

#Region " Module Level Declarations "

    ''' <summary>
    ''' Reused across loads; LoadData replaces its SelectCommand and UpdateCommand every time an
    ''' evaluation is opened.
    ''' </summary>
    Private _dataAdapter As New OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Starts with no tables, which is why SaveData checks Tables.Count before calling Update.
    ''' </summary>
    Private _dataSet As New DataSet
    Private helpTopic As String = "vendor_selection_demo_evaluation_scoring_entry"
    Private helpTitle As String = "Vendor EHR Evaluation Scoring"
    ''' <summary>
    ''' Together with _vendorName this identifies the open evaluation; both stay empty until Add or
    ''' the lookup sets them, and Delete does not clear them.
    ''' </summary>
    Private _staffMemberName As String = ""
    Private _vendorName As String = ""

#End Region

#Region " Constrcutor "

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)


        ' This call is required by the Windows Form Designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region " Form Events "

    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StepTitle = "Step 3: Vendor EHR Evaluation Scoring"
        ' Appends to the designer text, so the full instruction is only complete after Load has
        ' run.
        lblInstruction.Text &= " See Help for detailed instructions and guidance."

        ToolInstance.HelpPanelAvailable = True

        ToolInstance.SetHelpTopic(helpTopic, helpTitle)
        LoadDropdowns()

        AutoConfigureTaggedControls(False, False, True, False, False)
    End Sub

    Public Sub LoadDropdowns()
        devLookupExistingEvaluations.Properties.DataSource = ToolInstance.DB.VendorSelectionVendorScoringExistingEvaluationsList()

    End Sub

    Private Sub RefreshDropDowns()
        devLookupExistingEvaluations.Properties.DataSource = ToolInstance.DB.VendorSelectionVendorScoringExistingEvaluationsList()

    End Sub

    Public Overrides Sub LoadData()
        ' Pending edits must be written first, because _dataSet is replaced a few lines below and
        ' unsaved rows would be lost.
        If _dataSet.HasChanges Then SaveData()

        ' Uses the names already stored in the fields, so callers must set _vendorName and
        ' _staffMemberName before calling.
        Me.GridView1.ViewCaption = "Vendor Scoring for " & _vendorName & " by " & _staffMemberName

        _dataSet = New DataSet
        Dim sql As String = ToolInstance.DB.VendorSelectionVendorScoringQuestionsSelectSQL(_staffMemberName, _vendorName)

        Me._dataAdapter.SelectCommand = New OleDb.OleDbCommand(sql, ToolInstance.DB.DBData.Connection)

        ' Only an UpdateCommand is configured; question rows are created and removed through the
        ' ToolInstance.DB calls in the Add and Delete handlers, not through this adapter.
        Me._dataAdapter.UpdateCommand = _
         New OleDb.OleDbCommand( _
            "Update VS_VendorEvaluationScore set [Score] = ?, [Note] = ? where VendorSelectionVendorEvaluationScoreID = ?", _
            ToolInstance.DB.DBData.Connection)

        ' OleDb uses positional ? markers, so parameters must be added in the order Score, Note,
        ' ID to match the SQL text.
        Me._dataAdapter.UpdateCommand.Parameters.Add( _
            "@Score", _
            OleDb.OleDbType.Integer, _
            16, _
            "Score")

        Me._dataAdapter.UpdateCommand.Parameters.Add( _
            "@Note", _
            OleDb.OleDbType.VarChar, _
            4096, _
            "Note")

        ' Setup the primary keys for the Updates to data
        Dim parameter As OleDb.OleDbParameter = _
            Me._dataAdapter.UpdateCommand.Parameters.Add( _
                "@VendorSelectionVendorEvaluationScoreID", _
                OleDb.OleDbType.Integer)

        parameter.SourceColumn = "VendorSelectionVendorEvaluationScoreID"
        ' Binds the WHERE clause to the key as loaded, so the row is matched by its original ID
        ' even if the current value differs.
        parameter.SourceVersion = DataRowVersion.Original

        ' Fill the DataSet.
        _dataAdapter.Fill(_dataSet)

        devGrid.DataSource = _dataSet.Tables(0)
        devGrid.RefreshDataSource()

        'Force the first question to be targeted
        Try
            devGrid.Focus()
            ' Row handle 0 is the first data row; group rows have negative handles.
            GridView1.FocusedRowHandle = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub


    Public Overrides Sub SaveData()
        Try

            'End grid editing 
            Dim view As DevExpress.XtraGrid.Views.Base.BaseView = devGrid.FocusedView
            ' PostEditor pushes the active cell editor's value into the row and UpdateCurrentRow
            ' commits it; if either reports failure, nothing is saved.
            If Not view.PostEditor() OrElse Not view.UpdateCurrentRow() Then Return

            'Save data
            If _dataSet.Tables.Count > 0 Then
                ' Sends only modified rows, one UPDATE each, and calls AcceptChanges on success,
                ' so later calls resend nothing.
                _dataAdapter.Update(_dataSet)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub devButtonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devButtonAdd.Click

        Dim formAdd As New FormVSAddEvaluation(FormVSAddEvaluation.AddType.VendorEvaluation, _
                                                ToolInstance.DB)

        ' Only a Yes result from the dialog creates an evaluation; any other result leaves the
        ' current one open.
        If formAdd.ShowDialog() = Windows.Forms.DialogResult.Yes Then
            ' Saves the open evaluation while the fields still name it, before they are
            ' overwritten below.
            SaveData()

            _vendorName = formAdd.devtxtVendorName.Text.Trim
            _staffMemberName = formAdd.devTxtStaffOrReferenceName.Text.Trim

            ' Creates the question rows in the database before LoadData selects them by the same
            ' name pair.
            ToolInstance.DB.AddVendorSelectionVendorScoringQuestions(_staffMemberName, _vendorName)

            LoadData()
            RefreshDropDowns()
            devButtonDelete.Enabled = True

            'Clear out dropdown incase user selects the same item in the dropdown later
            devLookupExistingEvaluations.EditValue = Nothing

        End If
        formAdd.Dispose()

    End Sub



    Private Sub devLookupExistingEvaluations_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devLookupExistingEvaluations.EditValueChanged

        ' Setting EditValue to Nothing, as the Add handler does, also raises this event, and this
        ' check keeps that from reloading anything.
        If Not devLookupExistingEvaluations.EditValue Is Nothing Then
            SaveData()

            ' The lookup value is its display text, split on commas: "VendorX, StaffY" gives
            ' vendor "VendorX" and staff "StaffY". A name that itself contains a comma yields more
            ' than two parts and is rejected below.
            Dim tempArray As String() = devLookupExistingEvaluations.EditValue.ToString.Split(","c)

            If tempArray.Count <> 2 Then
                MsgBox("Could not load evaluation.")
                Exit Sub
            End If

            _vendorName = tempArray(0).Trim
            _staffMemberName = tempArray(1).Trim

            LoadData()
            devButtonDelete.Enabled = True
        End If


    End Sub


    Private Sub devButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devButtonDelete.Click


        If ShowMessage(Tools.VendorSelection, "Delete the current evaluation?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ToolInstance.DB.DeleteVendorSelectionVendorScoringQuestions(_staffMemberName, _vendorName)
            Me.GridView1.ViewCaption = " "
            ' Discards pending edits so HasChanges is false and no later SaveData sends UPDATEs
            ' for the rows just deleted.
            _dataSet.RejectChanges()
            devGrid.DataSource = Nothing
            ' Stays disabled until another evaluation is added or picked from the lookup.
            devButtonDelete.Enabled = False
            RefreshDropDowns()
        End If

    End Sub

    ''' <summary>
    ''' Capture when the data grids focus changes so we can automatically save their data
    ''' </summary>
    Private Sub gridView1_FocusedRowChanged(ByVal sender As Object, _
        ByVal e As FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        'Save any data before focus is changed to a new row
        SaveData()

        ' this provides the correct behavior when row filtering
        'and searching is applied
        Const InvalidRow As Integer = -999997
        ' Group rows have negative handles; this block moves focus off a group row onto a data
        ' row, and every row change also autosaves.
        Dim newFocusedRow As Integer = -1
        If e.FocusedRowHandle = GridControl.InvalidRowHandle OrElse _
            e.FocusedRowHandle = InvalidRow Then
        Else
            Dim View As GridView = CType(sender, GridView)
            If e.FocusedRowHandle >= 0 Then
                ' A data row was focused, so there is nothing to redirect.
                Return
            End If
            If e.PrevFocusedRowHandle = Integer.MinValue Then
                ' Integer.MinValue as the previous handle means nothing was focused before, so the
                ' first data row is used.
                newFocusedRow = 0
            ElseIf Control.MouseButtons = MouseButtons.Left OrElse Control.MouseButtons = MouseButtons.Right Then
                ' A mouse click on a group row sends focus back to the row that was focused
                ' before.
                newFocusedRow = e.PrevFocusedRowHandle
            Else
                ' For keyboard moves, direction is taken from visible indexes. Example: previous
                ' handle 3, moving down onto a group row, gives 4; moving up gives 2, and the
                ' result is clamped to 0..DataRowCount-1.
                Dim prevVisible As Integer = View.GetVisibleIndex(e.PrevFocusedRowHandle), _
                    visible As Integer = View.GetVisibleIndex(e.FocusedRowHandle)
                If prevVisible > visible Then
                    newFocusedRow = e.PrevFocusedRowHandle - 1
                Else
                    newFocusedRow = e.PrevFocusedRowHandle + 1
                End If
                If newFocusedRow < 0 Then
                    newFocusedRow = 0
                End If
                If newFocusedRow >= View.DataRowCount Then
                    newFocusedRow = View.DataRowCount - 1
                End If
            End If
            ' With no data rows the clamp above yields -1, so handle 0 is used. Setting
            ' FocusedRowHandle raises this event again, which saves and then returns at the
            ' non-negative check.
            If newFocusedRow < 0 Then
                View.FocusedRowHandle = 0
            Else
                View.FocusedRowHandle = newFocusedRow
            End If
        End If

    End Sub

    ''' <summary>
    ''' Custom draw the grid's row footer cells with the app's background color
    ''' </summary>
    Private Sub GridView1_CustomDrawgroup(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles GridView1.CustomDrawRowFooterCell
        Dim brush2 As Brush = e.Cache.GetSolidBrush(Common.ApplicationBackColor)

        Dim r1 As Rectangle = e.Bounds
        ' The fill is shrunk 1 pixel on each side, then the text box a further 2 pixels
        ' horizontally; Handled stops the grid drawing its default footer over it.
        r1.Inflate(-1, -1)
        e.Graphics.FillRectangle(brush2, r1) ' adjust & update rect
        r1.Inflate(-2, 0)

        Dim text As String = e.Info.DisplayText
        e.Appearance.DrawString(e.Cache, text, r1)
        e.Handled = True
    End Sub


    Private Sub GridView1_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell

        'Draw borders around editable cells

        If e.Column.FieldName = "Note" Then
            ' Only the Note column gets the border; Handled is not set, so the grid still draws
            ' the cell text over this background.
            Dim cellBounds = CType(e.Cell, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo).Bounds
            Dim brush As New SolidBrush(Common.FieldBorderColor)

            DrawCellBorders(e.Graphics, brush, cellBounds, 1)
            brush.Dispose()
        End If
    End Sub

    Private Sub DrawCellBorders(ByVal g As Graphics, ByVal borderbrush As Brush, ByVal cellbounds As Rectangle, ByVal borderThickness As Integer)
        ' The border is whatever is left after filling the full cell with the border brush and the
        ' inset rectangle with the background: a 100x20 cell with thickness 1 leaves a 98x18 inner
        ' box at offset 1.
        Dim textbounds As Rectangle = Rectangle.Inflate(cellbounds, -borderThickness, -borderThickness)
        g.FillRectangle(borderbrush, cellbounds)
        Dim backbrush As New SolidBrush(Common.FieldBackgroundColor)
        g.FillRectangle(backbrush, textbounds)
        backbrush.Dispose()
    End Sub


    ''' <summary>
    ''' Translates track bar numbers into text for user
    ''' </summary>
    Private Function TranslateTrackBarValuesToText(ByVal TrackValue As Integer) As String
        ' Values 0 to 4 match the track bar's Maximum of 4 and its five labels; any other value
        ' gives an empty string.
        Select Case TrackValue
            Case 0
                Return "Not Available"
            Case 1
                Return "Very Dissatisfied"
            Case 2
                Return "Dissatisfied"
            Case 3
                Return "Satisfied"
            Case 4
                Return "Very Satisfied"
            Case Else
                Return ""
        End Select
    End Function

    Private Sub TrackBarControl1_BeforeShowValueToolTip(ByVal sender As Object, ByVal e As TrackBarValueToolTipEventArgs) Handles RepositoryItemTrackBar1.BeforeShowValueToolTip
        ' The tooltip appears while the track bar is the grid's active editor, so the value is
        ' read from it rather than from the row.
        e.ShowArgs.ToolTip = String.Format("{0}", TranslateTrackBarValuesToText(CInt(GridView1.ActiveEditor.EditValue)))
    End Sub

    Public Sub Print()
        ' During this call IsPrinting is true, which makes gridView1_CustomRowCellEdit replace the
        ' Score track bar with a text editor.
        Common.PrintGrid(Me.devGrid, ToolInstance.DB, "Vendor Scoring", False)
    End Sub

    Private Sub devHyperLinkPrint_OpenLink(sender As System.Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        e.Handled = True
        ' Previews a document file rather than the grid, so it prints a blank form that does not
        ' depend on any loaded evaluation.
        Common.PrintPreviewDocument("Vendor Demonstration Evaluation.docx", DevExpress.XtraRichEdit.DocumentFormat.OpenXml)
    End Sub


    Public Overrides Function ValidateData() As Boolean
        'Nothing to validate.  Just return True.
        Return True

    End Function


    Private Sub ShowHideHelpLink(ByVal sender As Object, ByVal e As ToolControl.HelpPanelVisibilityChangedArgs) _
            Handles MyBase.ToolInstanceHelpPanelVisibilityChanged

        If e.HelpPanelVisible = True Then
            ' While the help panel is open the inline link is hidden; lblHelpLink_Click opens the
            ' same topic and title.
            lblHelpLink.Visible = False
        Else
            lblHelpLink.Visible = True
        End If

    End Sub

    Private Sub lblHelpLink_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblHelpLink.Click

        ToolInstance.DisplayHelp(helpTopic, helpTitle)

    End Sub


    Private Sub gridView1_CustomRowCellEdit(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit
        Dim view As GridView = CType(sender, GridView)

        ' Applies only while the grid is printing; on screen the Score column keeps the track bar
        ' set in the designer.
        If view.GridControl.IsPrinting AndAlso e.Column.FieldName = "Score" Then
            e.RepositoryItem = RepositoryItemTextEditPrintScore
        End If
    End Sub
#End Region

End Class
