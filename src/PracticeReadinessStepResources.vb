Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports System.Data

''' <summary>
''' Read-only wizard step: SaveData does nothing and ValidateData always returns True, so this step
''' never blocks navigation.
''' </summary>
Public Class PracticeReadinessStepResources
    Inherits ToolStepControl


    Public Sub New(ByRef toolInstance As RendaVia.ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' While True, gridView1_FocusedRowChanged ignores focus changes, so focus set from code is not
    ''' redirected.
    ''' </summary>
    Private _OverrideFocusedRowEventHander As Boolean = False

    ''' <summary>
    ''' Runs LoadData before AutoConfigureTaggedControls so the grid is bound before tagged controls
    ''' are configured.
    ''' </summary>
    Private Sub Introduction_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        StepTitle = "Step 4 - Resources"
        HidePageTitleInToolBanner = True
        LoadData() 'repopulate datasources in case the user changed a value on a previous form of the step 
        AutoConfigureTaggedControls(True, True, False, False, False)
        ' Top 139 puts the grid one pixel above the collapse and expand buttons at Y 140. Sending
        ' the grid back keeps the buttons visible over its top-left corner.
        devGrid.Top = 139
        devGrid.Height = 365

        devGrid.SendToBack()
        devButtonCollapse.BringToFront()
        devButtonExpand.BringToFront()

        ' Row 0 is focused with the redirect logic suppressed, then the flag is cleared so user
        ' navigation is handled again.
        _OverrideFocusedRowEventHander = True
        devGrid.Focus()
        GridView1.FocusedRowHandle = 0
        _OverrideFocusedRowEventHander = False


    End Sub
    ''' <summary>
    ''' Rebinds the grid to fresh database rows on every call. Section is given a custom sort mode
    ''' so GridView1_CustomColumnSort orders sections, while Topic sorts by its own value.
    ''' </summary>
    Public Overrides Sub LoadData()

        devGrid.DefaultView.ViewCaption = " Practice Readiness Resources "
        devGrid.DataSource = ToolInstance.DB.GetPracticeReadinessResources()

        'sort group fieldNames
        GridView1.Columns.Item("Section").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        Dim sortInfo As DevExpress.XtraGrid.Columns.GridColumnSortInfo() = _
        New DevExpress.XtraGrid.Columns.GridColumnSortInfo() _
            {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridView1.Columns.Item("Section"), DevExpress.Data.ColumnSortOrder.Ascending), _
             New DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridView1.Columns.Item("Topic"), DevExpress.Data.ColumnSortOrder.Ascending) _
            }
        ' The second argument makes both sort columns group columns, giving Section groups with
        ' Topic groups nested inside them.
        GridView1.SortInfo.ClearAndAddRange(sortInfo, 2)


        ' A failure while focusing the first row is shown in a message box instead of propagating
        ' to the caller.
        Try
            devGrid.Focus()
            GridView1.FocusedRowHandle = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Public Overrides Sub SaveData()

    End Sub
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
    Public Sub Print()
        Common.PrintGrid(devGrid, ToolInstance.DB, "Practice Readiness Resources", False)
    End Sub
    Public Sub Export()
        Common.ExportGridToExcelFile(Me.devGrid, "PracticeReadinessResources.xls")
    End Sub

    ''' <summary>
    ''' Keeps focus off group rows, which have negative handles. On a click, focus returns to the
    ''' previous data row. With no previous row (Integer.MinValue), focus goes to row 0. On keyboard
    ''' moves, focus steps one handle in the direction of travel.
    ''' </summary>
    Private Sub gridView1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        If Not _OverrideFocusedRowEventHander Then
            Dim newFocusedRowHandle As Integer = -1
            ' The new-item and auto-filter rows also have negative handles, so they are left
            ' alone.
            If e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle OrElse e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then Exit Sub

            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            If e.FocusedRowHandle < 0 Then
                If e.PrevFocusedRowHandle = Integer.MinValue Then
                    newFocusedRowHandle = 0
                ElseIf Control.MouseButtons = MouseButtons.Left OrElse Control.MouseButtons = MouseButtons.Right Then
                    newFocusedRowHandle = e.PrevFocusedRowHandle
                Else
                    ' Example: the previous handle is 5 and the key press moves down onto a group
                    ' row, so the new handle is 6. If DataRowCount is 6, it is clamped back to 5.
                    Dim prevVisibleIndex As Integer = view.GetVisibleIndex(e.PrevFocusedRowHandle)
                    Dim visibleIndex As Integer = view.GetVisibleIndex(e.FocusedRowHandle)
                    If prevVisibleIndex > visibleIndex Then
                        newFocusedRowHandle = e.PrevFocusedRowHandle - 1
                    Else
                        newFocusedRowHandle = e.PrevFocusedRowHandle + 1
                    End If
                    If newFocusedRowHandle < 0 Then
                        newFocusedRowHandle = 0
                    End If
                    If newFocusedRowHandle >= view.DataRowCount Then
                        newFocusedRowHandle = view.DataRowCount - 1
                    End If
                End If
                ' With no data rows the clamp gives -1, so focus falls back to 0.
                If newFocusedRowHandle < 0 Then
                    view.FocusedRowHandle = 0
                Else
                    view.FocusedRowHandle = newFocusedRowHandle
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only Section is handled here, comparing SectionTopicID as numbers and treating null or empty
    ''' as 0. Example: IDs 2 and 10 give -1, so 2 sorts first. For other columns, Handled stays
    ''' False and the default sort applies.
    ''' </summary>
    Private Sub GridView1_CustomColumnSort(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs) Handles GridView1.CustomColumnSort
        ' Rows are fetched from the bound DataView by list-source index, not by grid row handle.
        Dim row1 As DataRowView = TryCast(GridView1.DataSource, DataView)(e.ListSourceRowIndex1)
        Dim row2 As DataRowView = TryCast(GridView1.DataSource, DataView)(e.ListSourceRowIndex2)
        If e.Column.FieldName = "Section" Then
            Dim ID1 As Single = CSng(IIf(Common.IsDBNullOrNothingOrEmpty(row1.Item("SectionTopicID")), 0, (row1.Item("SectionTopicID"))))
            Dim ID2 As Single = CSng(IIf(Common.IsDBNullOrNothingOrEmpty(row2.Item("SectionTopicID")), 0, (row2.Item("SectionTopicID"))))
            e.Handled = True
            e.Result = System.Collections.Comparer.Default.Compare(ID1, ID2)
        End If
    End Sub

    Private Sub devButtonCollapse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devButtonCollapse.Click
        GridView1.CollapseAllGroups()
    End Sub

    Private Sub devButtonExpand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devButtonExpand.Click
        GridView1.ExpandAllGroups()
    End Sub
End Class
