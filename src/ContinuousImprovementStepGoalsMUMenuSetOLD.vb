Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraGrid.Views.Layout.ViewInfo
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraCharts

Public Class ContinuousImprovementStepGoalsMUMenuSetOLD
    Inherits ToolStepControl

    Dim _dbData As New DBData()
    ''' <summary>
    ''' Built in LoadData and reused by SaveData, so a save only works after a load has run.
    ''' </summary>
    Dim _dataAdapter As OleDbDataAdapter
    Dim _dataSet As New DataSet()
    Dim _popupFont As New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point)

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Data is bound before the stage is set, so the filter raised by that change lands on a filled
    ''' grid.
    ''' </summary>
    Private Sub ToolStep_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.StepTitle = "Meaningful Use Menu Set"
        Me.ToolInstance.HelpPanelAvailable = False

        Me.LoadInstruction()
        LoadData()

        ' SelectedIndex is zero-based while the radio item values are 1 and 2, so an index of 1
        ' selects value 2 and the filter "[Stage] = '2'".
        devRadioMUStage.SelectedIndex = ContinuousImprovementCommon.GetDefaultStage()
    End Sub

    Private Sub devRadioMUStage_EditValueChanged(sender As Object, e As EventArgs) Handles devRadioMUStage.EditValueChanged
        ' Any value other than 1 or 2, such as Nothing, leaves the previous filter in place.
        Select Case devRadioMUStage.EditValue
            Case 1
                GridView1.ActiveFilterString = "[Stage] = '1'"
            Case 2
                GridView1.ActiveFilterString = "[Stage] = '2'"
        End Select
    End Sub


    Private Sub LoadInstruction()
        Me.lblInstruction.Text = Me.ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_goals_objectives_mumenu_instruction")
    End Sub


    Public Overrides Sub LoadData()
        Try


            'OPen Dt and fill
            _dataAdapter = New OleDbDataAdapter
            _dataAdapter.SelectCommand = New OleDbCommand("Select * from CI_MeasuresGoalsObjectives WHERE Type = 'MU_MenuSet' order by SortValue asc", _dbData.Connection)
            ' The placeholders are positional, so the parameters below must be added in this same
            ' order; only Selected, Practice and Goal are ever written back.
            _dataAdapter.UpdateCommand = New OleDbCommand("Update CI_MeasuresGoalsObjectives set Selected = ?, Practice = ?, Goal = ? where ID = ?", _dbData.Connection)
            _dataAdapter.UpdateCommand.Parameters.Add("@Selected", OleDbType.Boolean, 1, "Selected")
            _dataAdapter.UpdateCommand.Parameters.Add("@Practice", OleDbType.Single, 8, "Practice")
            _dataAdapter.UpdateCommand.Parameters.Add("@Goal", OleDbType.Single, 8, "Goal")
            ' Matching on the original ID finds the stored row even if the in-memory ID has
            ' changed.
            Dim param As OleDbParameter = _dataAdapter.UpdateCommand.Parameters.Add("@ID", OleDbType.Integer)
            param.SourceColumn = "ID"
            param.SourceVersion = DataRowVersion.Original


            _dataAdapter.Fill(_dataSet)
            ' Binding this table also feeds the grid's unbound Gap column, which computes Practice
            ' minus Average as an integer, e.g. 60 and 75 give -15.
            Me.devGrid.DataSource = _dataSet.Tables(0)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Public Overrides Sub SaveData()
        Try


            'Save the data
            Dim grid = Me.devGrid.FocusedView
            ' Commits the open cell editor and the current row edit into the DataTable; without
            ' this the last typed goal would stay unsaved.
            grid.PostEditor()
            grid.UpdateCurrentRow()

            ' Only rows marked modified go through the update command; no insert or delete command
            ' exists, matching a grid that allows neither.
            _dataAdapter.Update(_dataSet)

        Catch ex As Exception
            ' The error is shown and swallowed, so the caller cannot tell that the save failed.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Public Overrides Function ValidateData() As Boolean
        ' No condition blocks leaving the step.
        Return True
    End Function


    Private Sub GridView1_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs)
        If e.Column.Name = "gridColumnGoalObjective" Then
            Dim lookupCode = CType(GridView1.GetRowCellValue(e.RowHandle, "LookupCode"), String)
            Dim haspopup = CType(GridView1.GetRowCellValue(e.RowHandle, "HasPopup"), Boolean)
            If haspopup Then
                MessageBox.Show("Display popup form for goal: " & lookupCode)
            End If
        End If
    End Sub

    Private Sub GridView1_RowCellStyle(sender As Object, e As RowCellStyleEventArgs)
        If e.Column.Name = "gridColumnGoalObjective" Then
            Dim haspopup = CType(GridView1.GetRowCellValue(e.RowHandle, "HasPopup"), Boolean)
            If haspopup Then
                e.Appearance.ForeColor = System.Drawing.Color.Blue
                e.Appearance.Font = _popupFont
            End If
        End If
    End Sub


End Class
