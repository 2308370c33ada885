Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraGrid.Views.Layout

''' <summary>
''' Drives a find box against one XtraGrid view, either a GridView or a LayoutView, and reports how
''' many data rows remain. When both views are assigned, the GridView always wins for filtering. The
''' record-count label still updates from whichever view raises RowCountChanged.
''' </summary>
Public Class GridFindControl

    ''' <summary>
    ''' Declared WithEvents so the RowCountChanged handlers below follow whatever view is assigned
    ''' through the property. Assigning a new view detaches the old one.
    ''' </summary>
    Private WithEvents _gridView As DevExpress.XtraGrid.Views.Grid.GridView = Nothing 'the grid this control is associated too
    Private WithEvents _layoutView As DevExpress.XtraGrid.Views.Layout.LayoutView = Nothing
    Public Property GridView() As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return _gridView
        End Get
        Set(value As DevExpress.XtraGrid.Views.Grid.GridView)
            _gridView = value
        End Set
    End Property
    Public Property LayoutView() As DevExpress.XtraGrid.Views.Layout.LayoutView
        Get
            Return _layoutView
        End Get
        Set(value As DevExpress.XtraGrid.Views.Layout.LayoutView)
            _layoutView = value
        End Set
    End Property

    ''' <summary>
    ''' When either label is left empty, UpdateRecordCount falls back to "record" or "records".
    ''' </summary>
    Private _rowCountSingleLabel As String = "" 'an optional label to display when there is only one result/matched record
    Private _rowCountPluralLabel As String = "" 'an optional label to display if there is more than one result/matched record
    Public Property RowCountSingleLabel() As String
        Get
            Return _rowCountSingleLabel
        End Get
        Set(value As String)
            _rowCountSingleLabel = value
        End Set
    End Property
    Public Property RowCountPluralLabel() As String
        Get
            Return _rowCountPluralLabel
        End Get
        Set(value As String)
            _rowCountPluralLabel = value
        End Set
    End Property


    Public Property FilterText() As String 'return the string in the text adit box
        Get
            Return devTextFind.Text
        End Get
        Set(value As String)
            devTextFind.Text = value
        End Set
    End Property


    ''' <summary>
    ''' Every edit reapplies the find filter to the assigned view and colours the box: light pink
    ''' for no rows, light green otherwise. If neither view is set, nothing is filtered and only the
    ''' empty-text reset below applies.
    ''' </summary>
    Private Sub devTextFind_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devTextFind.EditValueChanged
        Try
            If Not _gridView Is Nothing Then
                _gridView.ApplyFindFilter(devTextFind.Text)
                ' Colour is chosen from RowCount, while the label text comes from DataRowCount in
                ' the RowCountChanged handlers.
                If _gridView.RowCount = 0 Then devTextFind.BackColor = Color.LightPink Else devTextFind.BackColor = Color.LightGreen
            ElseIf Not _layoutView Is Nothing Then
                _layoutView.ApplyFindFilter(devTextFind.Text)
                If _layoutView.RowCount = 0 Then devTextFind.BackColor = Color.LightPink Else devTextFind.BackColor = Color.LightGreen
            End If

            ' Runs after the colouring, so an empty box always ends white even though the filter
            ' was reapplied with empty text.
            If devTextFind.Text.Length = 0 Then devTextFind.BackColor = Color.White

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub devButtonFindClear_Click(sender As System.Object, e As System.EventArgs) Handles devButtonFindClear.Click
        ' Setting Text raises EditValueChanged, so this reapplies an empty filter and turns the
        ' box white.
        devTextFind.Text = ""
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        devTextFind.Top = lblFind.Top
        ' Aligns the button with the text box and matches its height, overriding the designer's
        ' positions.
        devButtonFindClear.Top = devTextFind.Top
        devButtonFindClear.Height = devTextFind.Height
        ' Shows "0 records displayed" until an assigned view first raises RowCountChanged.
        UpdateRecordCount(0)
    End Sub

    Private Sub GridViewRowCountChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _gridView.RowCountChanged
        Dim recCount As Integer = _gridView.DataRowCount
        UpdateRecordCount(recCount)
    End Sub
    Private Sub LayoutViewRowCountChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _layoutView.RowCountChanged
        Dim recCount As Integer = _layoutView.DataRowCount
        UpdateRecordCount(recCount)
    End Sub

    ''' <summary>
    ''' A count of exactly 1 uses the single label and any other count, including 0, uses the plural
    ''' label. For example, 1 with RowCountSingleLabel "patient" gives "1 patient displayed", and 0
    ''' with no plural label gives "0 records displayed".
    ''' </summary>
    Private Sub UpdateRecordCount(ByVal recCount As Object)
        If recCount = 1 Then
            If _rowCountSingleLabel = "" Then
                devLabelRecordCount.Text = recCount.ToString & " record displayed"
            Else
                devLabelRecordCount.Text = recCount.ToString & " " & _rowCountSingleLabel & " displayed"
            End If
        Else
            If _rowCountPluralLabel = "" Then
                devLabelRecordCount.Text = recCount.ToString & " records displayed"
            Else
                devLabelRecordCount.Text = recCount.ToString & " " & _rowCountPluralLabel & " displayed"
            End If
        End If
        ' Keeps the label's right edge 10 px inside the control as the text length changes. For
        ' example, width 959 minus label width 141 minus 10 gives x = 808, the designer position.
        devLabelRecordCount.Location = New Point(Me.Width - devLabelRecordCount.Bounds.Width - 10, devLabelRecordCount.Top)
    End Sub

End Class
