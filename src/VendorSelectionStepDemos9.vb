Imports System.Drawing.Drawing2D
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports Process = System.Diagnostics.Process
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.Data
Imports DevExpress.XtraRichEdit.Layout
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Shows and saves the reference-scoring rows for one vendor and reference pair, held in
''' _vendorName and _referenceName. LoadData uses those names to fill a fresh DataSet through the
''' OLE DB adapter and binds its first table to the grid, and SaveData writes Score and Note back
''' through the adapter's UpdateCommand. Any action that switches to another pair calls SaveData
''' first, so edits are saved under the pair that was loaded. The focused-row handler saves after
''' every row move. It also steers focus off group rows, because the grid groups its rows by
''' category.
''' </summary>
Public Class VendorSelectionStepDemos9
    Inherits ToolStepControl
    ''' <summary>
    ''' Both commands are rebuilt on each LoadData, so Update always targets the pair loaded most
    ''' recently.
    ''' </summary>
    Private _dataAdapter As New OleDb.OleDbDataAdapter
    ''' <summary>
    ''' This object is replaced on every load; before the first load it has no tables.
    ''' </summary>
    Private _dataSet As New DataSet
    ''' <summary>
    ''' The topic and title are shared by the Load handler and the Help link, so both open the same
    ''' help page.
    ''' </summary>
    Dim helpTopic As String = "vendor_selection_demo_reference_scoring_entry"
    Dim helpTitle As String = "Vendor Reference Scoring"

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        StepTitle = "Step 3: Vendor Reference Scoring"

        ' The text is appended, so each run of Load adds the sentence again.
        lblInstruction.Text &= " See Help for detailed instructions and guidance."

        ToolInstance.HelpPanelAvailable = True
        ToolInstance.SetHelpTopic(helpTopic, helpTitle)

        LoadDropdowns()

        AutoConfigureTaggedControls(False, False, True, False, False)

    End Sub

    ''' <summary>
    ''' The lookup's ValueMember is ListBoxDisplayText, so its EditValue is that display string; the
    ''' EditValueChanged handler splits it on a comma.
    ''' </summary>
    Public Sub LoadDropdowns()

        Me.devLookupExistingEvaluations.Properties.DataSource = ToolInstance.DB.VendorSelectionReferenceScoringExistingEvaluationsList()

    End Sub

    ''' <summary>
    ''' Does the same as LoadDropdowns; it is called after an add or delete so the list matches the
    ''' database.
    ''' </summary>
    Private Sub RefreshDropDowns()

        Me.devLookupExistingEvaluations.Properties.DataSource = ToolInstance.DB.VendorSelectionReferenceScoringExistingEvaluationsList()

    End Sub

    ''' <summary>
    ''' These stay empty until Add or the lookup picks an evaluation. Delete also uses them.
    ''' </summary>
    Private _referenceName As String = ""
    Private _vendorName As String = ""

    Public Overrides Sub LoadData()

        ' Will save existing dataset changes automatically
        If _dataSet.HasChanges Then Me.SaveData()

        GridView1.ViewCaption = "Reference Scoring for " & _vendorName & " by " & _referenceName

        'RESET DATA SET YO!
        _dataSet = New DataSet

        Dim sqlSelect As String = ToolInstance.DB.VendorSelectionReferenceScoringQuestionsSelectSQL(_referenceName, _vendorName)

        _dataAdapter.SelectCommand = New OleDb.OleDbCommand(sqlSelect, ToolInstance.DB.DBData.Connection)

        ' OLE DB matches ? markers by position, so the parameters must be added in the order
        ' Score, Note, ID.
        _dataAdapter.UpdateCommand = New OleDb.OleDbCommand("Update VS_ReferenceEvaluationScore " & _
                                                     "set [Score] = ?, [Note] = ? where VendorSelectionReferenceEvaluationScoreID = ?", _
                                                     ToolInstance.DB.DBData.Connection)

        _dataAdapter.UpdateCommand.Parameters.Add("@Score", OleDb.OleDbType.Integer, 16, "Score")
        _dataAdapter.UpdateCommand.Parameters.Add("@Note", OleDb.OleDbType.VarChar, 4096, "Note")

        Dim oleDbParameter As OleDb.OleDbParameter = _
             _dataAdapter.UpdateCommand.Parameters.Add("@VendorSelectionReferenceEvaluationScoreID", OleDb.OleDbType.Integer)

        oleDbParameter.SourceColumn = "VendorSelectionReferenceEvaluationScoreID"
        ' The row is found by its original key value, not by any edited copy of it.
        oleDbParameter.SourceVersion = DataRowVersion.Original

        ' Fill creates Tables(0). SaveData relies on the table count to know whether anything has
        ' been loaded.
        _dataAdapter.Fill(_dataSet)

        devGrid.DataSource = _dataSet.Tables(0)
        devGrid.RefreshDataSource()
        Try
            devGrid.Focus()
            ' Moving focus can raise FocusedRowChanged, which calls SaveData on the data just
            ' filled.
            GridView1.FocusedRowHandle = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The active editor is committed first, then the current row. If either refuses, for example
    ''' because validation fails, nothing is written. Or does not short-circuit, so both calls
    ''' always run.
    ''' </summary>
    Public Overrides Sub SaveData()
        Try
            Dim view As DevExpress.XtraGrid.Views.Base.BaseView = devGrid.FocusedView

            ' Ensure that a focused row isn't in edit mode 
            If Not view.PostEditor() Or Not view.UpdateCurrentRow() Then
                Return
            End If

            ' Update's return value, the number of rows written, is not used.
            If _dataSet.Tables.Count > 0 Then
                _dataAdapter.Update(_dataSet)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' When the dialog returns Yes, pending edits are saved under the old pair. Then the names are
    ''' replaced, the question rows are created and the new pair is loaded. The lookup is cleared so
    ''' it no longer shows the previous evaluation; EditValueChanged ignores the cleared value.
    ''' </summary>
    Private Sub devButtonNew_Click(sender As Object, e As EventArgs) Handles devButtonAdd.Click
        Dim newEval = New FormVSAddEvaluation(FormVSAddEvaluation.AddType.VendorReference, ToolInstance.DB)

        If newEval.ShowDialog() = Windows.Forms.DialogResult.Yes Then
            SaveData()
            _vendorName = newEval.devtxtVendorName.Text.Trim
            _referenceName = newEval.devTxtStaffOrReferenceName.Text.Trim
            ToolInstance.DB.AddVendorSelectionReferenceScoringQuestions(_referenceName, _vendorName)
            LoadData()
            RefreshDropDowns()
            Me.devButtonDelete.Enabled = True
            Me.devLookupExistingEvaluations.EditValue = Nothing
        End If
        newEval.Dispose()
    End Sub

    ''' <summary>
    ''' The value is expected in the form "vendor, reference". For example, "VendorA, RefB" splits
    ''' into "VendorA" and " RefB", which are trimmed. A name that contains a comma gives more than
    ''' two parts and shows the error instead.
    ''' </summary>
    Private Sub devLookupExistingEvaluations_EditValueChanged(sender As Object, e As EventArgs) Handles devLookupExistingEvaluations.EditValueChanged
        If Not devLookupExistingEvaluations.EditValue Is Nothing Then
            SaveData()

            Dim parsed As String() = devLookupExistingEvaluations.EditValue.ToString.Split(","c)

            If Not parsed.Count = 2 Then
                MsgBox("Could not load evaluation.")
            Else
                _vendorName = parsed(0).Trim
                _referenceName = parsed(1).Trim
                LoadData()
                Me.devButtonDelete.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' RejectChanges discards pending edits, so a later LoadData or SaveData won't try to write
    ''' rows that were just deleted. The names are kept.
    ''' </summary>
    Private Sub devButtonDelete_Click(sender As Object, e As EventArgs) Handles devButtonDelete.Click
        If ShowMessage(Tools.VendorSelection, "Delete the current evaluation?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ToolInstance.DB.DeleteVendorSelectionReferenceScoringQuestions(_referenceName, _vendorName)
            Me.GridView1.ViewCaption = " "
            _dataSet.RejectChanges()
            Me.devGrid.DataSource = Nothing
            Me.devButtonDelete.Enabled = False
            RefreshDropDowns()
        End If
    End Sub

    ''' <summary>
    ''' Every focus change saves first. If focus lands on a group row (a negative handle), it is
    ''' moved to a data row. On first focus (previous handle Integer.MinValue) it goes to row 0.
    ''' After a mouse click it returns to the previous row. After keyboard movement it steps one row
    ''' in the direction of travel, found by comparing visible indexes. For example, previous handle
    ''' 3 at visible index 5 moving to index 6 gives handle 4. The result is clamped to
    ''' 0..DataRowCount-1.
    ''' </summary>
    Private Sub gridView1_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        SaveData()
        Dim navigateRowHandle As Integer = -1

        If e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle OrElse _
           e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle Then Return

        Dim gridView As GridView = DirectCast(sender, GridView)

        If e.FocusedRowHandle < 0 Then
            If e.PrevFocusedRowHandle = Integer.MinValue Then
                navigateRowHandle = 0
            ElseIf Control.MouseButtons = Windows.Forms.MouseButtons.Left OrElse Control.MouseButtons = Windows.Forms.MouseButtons.Right Then
                navigateRowHandle = e.PrevFocusedRowHandle
            Else
                Dim rowVisibleIndexBefore As Integer = gridView.GetVisibleIndex(e.PrevFocusedRowHandle)
                Dim rowVisibleIndexAfter As Integer = gridView.GetVisibleIndex(e.FocusedRowHandle)

                If rowVisibleIndexBefore > rowVisibleIndexAfter Then
                    navigateRowHandle = e.PrevFocusedRowHandle - 1
                Else
                    navigateRowHandle = e.PrevFocusedRowHandle + 1
                End If

                If navigateRowHandle < 0 Then
                    navigateRowHandle = 0
                End If

                If navigateRowHandle >= gridView.DataRowCount Then
                    navigateRowHandle = gridView.DataRowCount - 1
                End If
            End If

            If navigateRowHandle < 0 Then
                gridView.FocusedRowHandle = 0
            Else
                ' Setting the handle raises this event again with a data-row handle, which only
                ' saves.
                gridView.FocusedRowHandle = navigateRowHandle
            End If
        End If

    End Sub

    ''' <summary>
    ''' Row footer cells are painted with the application back colour, inset by 1 pixel. The text
    ''' gets a further 2 pixels of horizontal padding. Setting Handled stops the default painting.
    ''' </summary>
    Private Sub GridView1_CustomDrawgroup(sender As Object, e As FooterCellCustomDrawEventArgs) Handles GridView1.CustomDrawRowFooterCell
        Dim myBrush As Brush = e.Cache.GetSolidBrush(ApplicationBackColor)

        ' Fill the back with a solid color. 
        Dim r As Rectangle = e.Bounds
        r.Inflate(-1, -1)
        e.Graphics.FillRectangle(myBrush, r)


        r.Inflate(-2, 0)

        Dim thisText As String = e.Info.DisplayText
        e.Appearance.DrawString(e.Cache, thisText, r)

        e.Handled = True
    End Sub

    ''' <summary>
    ''' Only Note cells get a border. Handled is left false, so the grid still draws the text over
    ''' it.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        If e.Column.FieldName = "Note" Then
            Dim bounds As Object = DirectCast(e.Cell, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo).Bounds
            Dim lineBrush As New SolidBrush(FieldBorderColor)
            DrawCellBorders(e.Graphics, lineBrush, bounds, 1)
            lineBrush.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The whole cell is filled with the border brush, then the inner area is filled with the
    ''' background colour, leaving a frame borderThickness pixels wide.
    ''' </summary>
    Private Sub DrawCellBorders(g As Graphics, borderbrush As Brush, cellbounds As Rectangle, borderThickness As Integer)
        Dim rInner As Rectangle = Rectangle.Inflate(cellbounds, -borderThickness, -borderThickness)
        g.FillRectangle(borderbrush, cellbounds)
        Dim backBrush As Brush = New SolidBrush(FieldBackgroundColor)
        g.FillRectangle(backBrush, rInner)
        backBrush.Dispose()
    End Sub

    ''' <summary>
    ''' Values 0 to 4 match the track bar's labels N/A, "- -", "-", "+" and "+ +". Any other value
    ''' gives an empty string.
    ''' </summary>
    Private Function TranslateTrackBarValuesToText(TrackValue As Integer) As String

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

    Private Sub TrackBarControl1_BeforeShowValueToolTip(sender As Object, e As TrackBarValueToolTipEventArgs) Handles RepositoryItemTrackBar1.BeforeShowValueToolTip

        ' The text comes from the active editor's current value, which is the value being dragged.
        e.ShowArgs.ToolTip = [String].Format("{0}", TranslateTrackBarValuesToText(GridView1.ActiveEditor.EditValue))
    End Sub

    Public Sub Print()
        PrintGrid(devGrid, ToolInstance.DB, "Reference Scoring", False)
    End Sub
    Private Sub devHyperLinkPrint_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink
        e.Handled = True
        PrintPreviewDocument("vendor_reference.docx", DevExpress.XtraRichEdit.DocumentFormat.OpenXml)
    End Sub
    ''' <summary>
    ''' The step accepts any data, so moving on from it is never blocked here.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' The Help link is visible only while the help panel is hidden.
    ''' </summary>
    Private Sub ShowHideHelpLink(sender As Object, e As ToolControl.HelpPanelVisibilityChangedArgs) Handles Me.ToolInstanceHelpPanelVisibilityChanged
        If (Not e.HelpPanelVisible) Then
            lblHelpLink.Visible = True
        Else
            lblHelpLink.Visible = False
        End If
    End Sub

    Private Sub lblHelpLink_Click_1(sender As Object, e As EventArgs) Handles lblHelpLink.Click
        Me.ToolInstance.DisplayHelp(helpTopic, helpTitle)

    End Sub

    ''' <summary>
    ''' While the grid is printing, Score uses a plain text editor in place of the track bar, so the
    ''' printed score is the number.
    ''' </summary>
    Private Sub gridView1_CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit

        Dim view As GridView = DirectCast(sender, GridView)
        If view.GridControl.IsPrinting AndAlso e.Column.FieldName = "Score" Then
            e.RepositoryItem = RepositoryItemTextEditPrintScore
        End If

    End Sub

End Class
