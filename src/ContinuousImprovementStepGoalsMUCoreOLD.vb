Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel

Public Class ContinuousImprovementStepGoalsMUCoreOLD
    Inherits ToolStepControl

    ''' <summary>
    ''' Supplies the single connection shared by the select and update commands built in LoadData.
    ''' </summary>
    Dim _dbData As New DBData
    ''' <summary>
    ''' Created by LoadData and reused by SaveData, which needs the update command configured there.
    ''' </summary>
    Dim _dataAdapter As OleDbDataAdapter
    ''' <summary>
    ''' Fill puts the rows in Tables(0), which the grid binds to directly, so grid edits change
    ''' these rows in place and Update can write them back.
    ''' </summary>
    Dim _dataSet As New DataSet
    Dim _popupFont As New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point)

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub ToolStep_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Data loads before the stage is set, so setting the stage afterwards raises
        ' EditValueChanged against an already bound table and the filter takes effect.
        StepTitle = "Meaningful Use Core"
        ToolInstance.HelpPanelAvailable = False
        LoadInstruction()
        LoadData()
        'Set default to current MU Stage
        devRadioMUStage.SelectedIndex = ContinuousImprovementCommon.GetDefaultStage()

    End Sub

    Private Sub devRadioMUStage_EditValueChanged(sender As Object, e As EventArgs) Handles devRadioMUStage.EditValueChanged
        ' EditValue holds the Short values given to the radio items, so 1 selects stage 1; the
        ' filter compares Stage as text, and any other value leaves the current filter in place.
        Select Case devRadioMUStage.EditValue
            Case 1
                GridView1.ActiveFilterString = "[Stage] = '1'"
            Case 2
                GridView1.ActiveFilterString = "[Stage] = '2'"
        End Select
    End Sub

    Private Sub LoadInstruction()

        lblInstruction.Text = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_goals_objectives_mucore_instruction")

    End Sub

    Public Overrides Sub LoadData()

        Try
            _dataAdapter = New OleDbDataAdapter()
            _dataAdapter.SelectCommand = New OleDbCommand("Select * from CI_MeasuresGoalsObjectives WHERE Type = 'MU_Core' order by SortValue asc", _dbData.Connection)

            ' OLE DB binds ? placeholders by position, not by name, so the parameters must be
            ' added in this exact order: Selected, Practice, Goal, ID.
            _dataAdapter.UpdateCommand = New OleDbCommand("Update CI_MeasuresGoalsObjectives set Selected = ?, Practice = ?, Goal = ? where ID = ?", _dbData.Connection)

            _dataAdapter.UpdateCommand.Parameters.Add("@Selected", OleDbType.Boolean, 1, "Selected")
            _dataAdapter.UpdateCommand.Parameters.Add("@Practice", OleDbType.Single, 8, "Practice")
            _dataAdapter.UpdateCommand.Parameters.Add("@Goal", OleDbType.Single, 8, "Goal")

            Dim updatCmdIDParam As OleDbParameter = _dataAdapter.UpdateCommand.Parameters.Add("@ID", OleDbType.Integer)
            updatCmdIDParam.SourceColumn = "ID"
            ' Matching on the Original version finds the row by the ID it was loaded with.
            updatCmdIDParam.SourceVersion = DataRowVersion.Original

            ' On any failure the message is shown and the grid stays unbound.
            _dataAdapter.Fill(_dataSet)
            devGrid.DataSource = _dataSet.Tables(0)


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Public Overrides Sub SaveData()

        Try
            Dim view = devGrid.FocusedView
            ' Commits the value still in the active cell editor to the DataTable; without this,
            ' the last edit would not be marked Modified and Update would skip it.
            view.PostEditor()
            view.UpdateCurrentRow()
            ' Only modified rows are written; no insert or delete commands exist, which matches
            ' the grid forbidding added or deleted rows.
            _dataAdapter.Update(_dataSet)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Public Overrides Function ValidateData() As Boolean
        ' This step never blocks navigation.
        Return True
    End Function

    Private Sub GridView1_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs)
        Dim hasPopup As Boolean
        Dim lookupCode As String
        If (e.Column.Name = "gridColumnGoalObjective") Then
            lookupCode = CStr(GridView1.GetRowCellValue(e.RowHandle, "LookupCode"))
            hasPopup = CBool(GridView1.GetRowCellValue(e.RowHandle, "HasPopup"))
            If hasPopup Then
                MessageBox.Show("Display popup form for goal: " & lookupCode)
            End If
        End If
    End Sub

    Private Sub GridView1_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs)
        Dim hasPopup As Boolean
        If (e.Column.Name = "gridColumnGoalObjective") Then
            hasPopup = CBool(GridView1.GetRowCellValue(e.RowHandle, "HasPopup"))
            If hasPopup Then
                e.Appearance.ForeColor = System.Drawing.Color.Blue
                e.Appearance.Font = _popupFont
            End If
        End If
    End Sub
End Class
