''' <summary>
''' Lists one tool's pages grouped by section and raises JumpToPageRequested for the chosen data row
''' before closing itself.
''' </summary>
Public Class FormJumpToPage
  Private _toolID As Common.Tools
  ''' <summary>
  ''' Size of the area that OnPaintBackground dims, which can differ from this form's own client
  ''' size.
  ''' </summary>
  Private _mainFormSize As Size
  Private _db As DB
  Public Event CancelClicked()
  ''' <summary>
  ''' Raised with the hyperlink repository item as sender. PageID comes from the row's StepID and
  ''' PageName from its PageTitle.
  ''' </summary>
  Public Event JumpToPageRequested(ByVal sender As Object, ByVal e As JumpToPageEventArgs)
  Public Class JumpToPageEventArgs
    Inherits EventArgs
    Public PageID As Integer
    Public PageName As String
  End Class

  Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Me.Close()
  End Sub

  Public Sub New(ByVal toolID As Common.Tools, ByVal mainFormSize As Size, ByVal db As DB)

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

    _toolID = toolID
    _mainFormSize = mainFormSize
    _db = db

    ' This runs inside the constructor, so _db must be assigned first; GetJumpToPageList is called
    ' on it.
    LoadJumpToPageList(_toolID)

  End Sub

  ''' <summary>
  ''' Binds the tool's page list and sets up the custom sorting. Any exception is shown in a message
  ''' box, and the form stays open with whatever was bound.
  ''' </summary>
  Public Sub LoadJumpToPageList(ByVal toolID As Common.Tools)
    Try
      GridView1.ViewCaption = Common.GetToolName(toolID)
      devGridJumpToPage.DataSource = _db.GetJumpToPageList(toolID)

      ' With Custom sort mode, comparisons for these two columns go to GridView1_CustomColumnSort
      ' instead of comparing the displayed values.
      GridView1.Columns("Section").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
      GridView1.Columns("PageTitle").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
      Dim info(1) As DevExpress.XtraGrid.Columns.GridColumnSortInfo
      info(0) = New DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridView1.Columns("Section"), DevExpress.Data.ColumnSortOrder.Ascending)
      info(1) = New DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridView1.Columns("PageTitle"), DevExpress.Data.ColumnSortOrder.Ascending)
      ' A group count of 1 groups rows by Section. PageTitle then only orders the rows within each
      ' group.
      GridView1.SortInfo.ClearAndAddRange(info, 1)

      GridView1.Focus()

    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
    End Try
  End Sub

  Private Sub GridView1_CustomColumnSort(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs) Handles GridView1.CustomColumnSort
    ' Assumes the grid is bound to a DataView. The ListSourceRowIndex values index straight into
    ' that view.
    Dim row1 As System.Data.DataRowView = TryCast(GridView1.DataSource, DataView)(e.ListSourceRowIndex1)
    Dim row2 As System.Data.DataRowView = TryCast(GridView1.DataSource, DataView)(e.ListSourceRowIndex2)

    If e.Column.FieldName = "Section" Then
      ' A null or empty SectionSortValue compares as 0. For example, a section missing its value
      ' sorts ahead of one with 2.5.
      Dim ssv1 As Single = IIf(Common.IsDBNullOrNothingOrEmpty(row1("SectionSortValue")), 0, row1("SectionSortValue"))
      Dim ssv2 As Single = IIf(Common.IsDBNullOrNothingOrEmpty(row2("SectionSortValue")), 0, row2("SectionSortValue"))
      e.Handled = True
      e.Result = Comparer.Default.Compare(ssv1, ssv2)
    ElseIf e.Column.FieldName = "PageTitle" Then
      ' Pages within a section are ordered by their numeric StepID, not alphabetically by title.
      Dim id1 As Single = IIf(Common.IsDBNullOrNothingOrEmpty(row1("StepID")), 0, row1("StepID"))
      Dim id2 As Single = IIf(Common.IsDBNullOrNothingOrEmpty(row2("StepID")), 0, row2("StepID"))
      e.Handled = True
      e.Result = Comparer.Default.Compare(id1, id2)
    End If

  End Sub

  ''' <summary>
  ''' Drops a one- or two-character prefix plus its space from section names, so "3 Orders" and "12
  ''' Orders" both show as "Orders". Sorting is unaffected because it uses SectionSortValue.
  ''' </summary>
  Private Sub GridView1_CustomColumnDisplayText(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
    If e.Column.Name = "GridColumnSection" Then
      If e.DisplayText.Length > 1 AndAlso e.DisplayText.Substring(1, 1) = " " Then
        e.DisplayText = e.DisplayText.Substring(2)
      ElseIf e.DisplayText.Length > 2 AndAlso e.DisplayText.Substring(2, 1) = " " Then
        e.DisplayText = e.DisplayText.Substring(3)
      End If
    End If
  End Sub

  ''' <summary>
  ''' Acts only when a group row (negative handle) gets focus, and moves focus back onto a data row.
  ''' </summary>
  Private Sub gridView1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
    Dim sameRowFocusedAgain As Integer = -1
    If e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle OrElse e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then Exit Sub
    Dim grid As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
    If e.FocusedRowHandle >= 0 Then Return
    ' On the first focus there is no previous row, so focus goes to row 0.
    If e.PrevFocusedRowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
      sameRowFocusedAgain = 0
    Else
      ' A mouse click returns focus to the row that was focused before.
      If Control.MouseButtons = MouseButtons.Left OrElse Control.MouseButtons = MouseButtons.Right Then
        sameRowFocusedAgain = e.PrevFocusedRowHandle
      Else
        Dim rowVisibleIndexPrev As Integer = grid.GetVisibleIndex(e.PrevFocusedRowHandle)
        Dim rowVisibleIndex As Integer = grid.GetVisibleIndex(e.FocusedRowHandle)
        ' Moving up onto a group row keeps the previous row. Moving down advances to it plus one,
        ' so previous handle 4 becomes 5, clamped to the data row range.
        If rowVisibleIndexPrev > rowVisibleIndex Then
          sameRowFocusedAgain = e.PrevFocusedRowHandle
        Else
          sameRowFocusedAgain = e.PrevFocusedRowHandle + 1
        End If
        If sameRowFocusedAgain < 0 Then sameRowFocusedAgain = 0
        If sameRowFocusedAgain >= grid.DataRowCount Then sameRowFocusedAgain = grid.DataRowCount - 1
      End If
    End If
    If sameRowFocusedAgain < 0 Then
      grid.FocusedRowHandle = 0
    Else
      grid.FocusedRowHandle = sameRowFocusedAgain
    End If
  End Sub

  Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
    Dim intensity = 3
    ' Fills with translucent black: 3 / 10 * 255 = 76.5, which the Integer conversion rounds to 76
    ' alpha, roughly 30% opacity.
    Using brush As New SolidBrush(Color.FromArgb(intensity / 10 * 255, 0, 0, 0))
      e.Graphics.FillRectangle(brush, 0, 0, _mainFormSize.Width, _mainFormSize.Height)
    End Using
  End Sub

  Private Sub RepositoryItemHyperLinkEditJump_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemHyperLinkEditJump.Click
    RaiseJumpToPageEvent()

  End Sub

  Private Sub devGridJumpToPage_ProcessGridKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles devGridJumpToPage.ProcessGridKey
    ' Keys on a group row fall through to the grid's default handling, so Enter there never raises
    ' the jump event.
    If GridView1.IsGroupRow(GridView1.FocusedRowHandle) Then
      Exit Sub
    End If

    If e.KeyCode = Keys.Enter Then
      e.Handled = True
      RaiseJumpToPageEvent()
    End If

    ' Steps by data row handle, which skips group rows. At either end the key is left unhandled
    ' for the grid.
    If e.KeyCode = Keys.Down Then
      If GridView1.FocusedRowHandle < GridView1.DataRowCount - 1 Then
        GridView1.FocusedRowHandle += 1
        e.Handled = True
      End If
    End If
    If e.KeyCode = Keys.Up Then
      If GridView1.FocusedRowHandle > 0 Then
        GridView1.FocusedRowHandle -= 1
        e.Handled = True
      End If
    End If
  End Sub

  Private Sub RaiseJumpToPageEvent()
    ' Reads the focused data row, and does nothing when no data row is focused.
    Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
    If row Is Nothing Then Return
    Dim args As New JumpToPageEventArgs

    args.PageID = row("StepID")
    args.PageName = row("PageTitle")
    ' The event is raised before Close, so handlers run while this form is still open.
    RaiseEvent JumpToPageRequested(RepositoryItemHyperLinkEditJump, args)
    Me.Close()

  End Sub

  Private Sub devButtonCollapse_Click(sender As System.Object, e As System.EventArgs) Handles devButtonCollapse.Click
    GridView1.CollapseAllGroups()
  End Sub

  Private Sub devButtonExpand_Click(sender As System.Object, e As System.EventArgs) Handles devButtonExpand.Click
    GridView1.ExpandAllGroups()
  End Sub
End Class
