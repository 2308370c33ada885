Imports System.Data.OleDb
Imports RendaVia.Common
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks

''' <summary>
''' Lists the incentive program's menu measures and saves the practice's results for them. LoadData
''' fills a DataSet from CI_MeasuresGoalsObjectives through an OleDb adapter, and the grid is bound
''' to and edits that table directly. The radio group filters the rows by Stage. The grid's per-row
''' events use each row's MeasureType to pick the editor and the display text, and colour a Practice
''' result red when it falls short of its Threshold. SaveData closes any open edit and pushes only
''' the Practice column back through the same adapter, so LoadData must have run first.
''' </summary>
Public Class ContinuousImprovementStepMUMenuSet
    Inherits ToolStepControl

    ''' <summary>
    ''' The connection this object holds is shared by the select and update commands, and it is
    ''' closed after each save.
    ''' </summary>
    Private _dbData As New DBData
    ''' <summary>
    ''' Created in LoadData. SaveData calls it without a null check.
    ''' </summary>
    Private _dataAdapter As OleDbDataAdapter
    ''' <summary>
    ''' Fill puts the query result in Tables(0). The grid's edits land in that table, so Update
    ''' finds the modified rows there.
    ''' </summary>
    Private _dataSet As New DataSet
    Private pageHelpTitle As String = "Help - Meaningful Use Menu Measures"

#Region "Tool Step Overrides"

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Runs once when the control loads: instruction text, lookup source and grid data first, then
    ''' the stage selection that applies the filter.
    ''' </summary>
    Private Sub PracticeProfileStepDemographics_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        StepTitle = "Menu Measures"

        ' Set the tool help panel as present
        ' for this step
        ToolInstance.HelpPanelAvailable = True

        LoadInstructions()

        LoadDropDowns()

        ' The result is used as an item index: 0 selects the "MU Stage 1" item and 1 selects "MU
        ' Stage 2". Changing the selection raises EditValueChanged, which applies the filter.
        LoadData()

        ' Select the default MU Stage radio button
        devRadioMUStage.SelectedIndex = ContinuousImprovementCommon.GetDefaultStage()

        ' Configure the tagged controls
        ' for this step
        AutoConfigureTaggedControls(False, False, False, False, False)

    End Sub

    Public Sub LoadInstructions()

        ' Load the instruction on top of the grid
        lblInstruction.Text = ToolInstance.DB.GetLookupValue(Tools.ContinuousImprovement, "continuous_improvement_meaningful_use_menuset_instruction")

    End Sub

#End Region

#Region "Other Loads"

    Public Sub LoadDropDowns()

        ' The Yes/No editor stores the row's "Value" member into Practice and shows its "Display"
        ' member.
        RepositoryItemLookUpEditYesNo.DataSource = ToolInstance.DB.GetYesNoValues

    End Sub

#End Region

    ''' <summary>
    ''' EditValue is the item's Short value, and VB compares it numerically against Case 1 or 2. Any
    ''' other value, including none, leaves the filter and help topic as they were.
    ''' </summary>
    Private Sub devRadioMUStage_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devRadioMUStage.EditValueChanged

        ' filter the menu list based on the corresponding radio button selected
        ' Set the relevant help topic for each

        Select Case devRadioMUStage.EditValue
            Case 1
                ' Stage is matched as text, so the filter compares against '1' rather than the
                ' number 1.
                GridView1.ActiveFilterString = "[Stage] = '1'"
                ToolInstance.SetHelpTopic("CI_MU_MenuSet_Stage_1", pageHelpTitle)
            Case 2
                GridView1.ActiveFilterString = "[Stage] = '2'"
                ToolInstance.SetHelpTopic("CI_MU_MenuSet_Stage_2", pageHelpTitle)
        End Select


    End Sub

#Region "Load/Save/Validate Data Overrides"

    Public Overrides Sub LoadData()

        Try

            ' Load the data adapter to get the table info
            _dataAdapter = New OleDbDataAdapter

            ' LIKE matches any Type that contains MU_MenuSet. The grid then applies its own sort
            ' on the MU number columns.
            _dataAdapter.SelectCommand = New OleDbCommand("Select * from CI_MeasuresGoalsObjectives where Type like '%MU_MenuSet%' order by MUNumber asc", _dbData.Connection)

            ' Only Practice is written back, keyed by ID. Edits to any other column are never
            ' persisted, and no insert or delete command exists.
            _dataAdapter.UpdateCommand = New OleDbCommand("Update CI_MeasuresGoalsObjectives set Practice = ? where ID = ?", _dbData.Connection)

            ' OleDb parameters are positional, so they must be added in the order of the ? marks:
            ' Practice first, then ID.
            _dataAdapter.UpdateCommand.Parameters.Add("@Practice", OleDbType.[Single], 8, "Practice")

            Dim param As OleDbParameter = _dataAdapter.UpdateCommand.Parameters.Add("@ID", OleDbType.Integer)
            param.SourceColumn = "ID"
            ' Uses the ID as it was loaded, so the WHERE clause matches the database row.
            param.SourceVersion = DataRowVersion.Original

            ' Fill the dataset and load the datasource
            _dataAdapter.Fill(_dataSet)
            devGrid.DataSource = _dataSet.Tables(0)

            ' Focus on grid and set the first
            ' row as current cell for editing
            Try
                ' Focus problems are swallowed here so they don't trigger the load error box.
                devGrid.Focus()
                GridView1.FocusedRowHandle = 0
            Catch ex As Exception
            End Try

        Catch ex As Exception
            ' On failure the grid stays unbound or keeps its previous data.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Public Overrides Sub SaveData()

        Try

            ' ========== SAVE GRID ====================
            '
            ' Close the editor
            Dim gv As DevExpress.XtraGrid.Views.Base.BaseView
            ' Uses the focused view, which is GridView1 here.
            gv = devGrid.FocusedView

            ' Ensure editor is closed
            If (gv.PostEditor And gv.UpdateCurrentRow) = False Then Exit Sub

            ' Save the grid data
            _dataAdapter.Update(_dataSet)
            _dbData.Connection.Close()

        Catch ex As Exception
            ' Errors go to the caller instead of being shown here.
            Throw ex
        End Try

    End Sub

    Public Overrides Function ValidateData() As Boolean

        ' No checks are made, so any Practice value the editors accept is saved.
        Return True

    End Function

#End Region

    ''' <summary>
    ''' The grid raises this while it assigns cell editors, so it runs as rows are drawn.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender

        ' When the practice yes/no value is empty upon starting the tool
        ' we end up with errors when the user leaves the cell.  Need to setup a default value of 0 (No) to resolve.
        If e.Column.FieldName = "Practice" Then
            If IsDBNull(e.CellValue) Then
                ' Writing 0 marks the row as modified. The default is therefore saved on the next
                ' SaveData even if the user never edits the cell, and it shows as "No" or "0%".
                View.SetRowCellValue(e.RowHandle, "Practice", 0)
                View.UpdateCurrentRow()
                View.PostEditor()
            End If
        End If

    End Sub

    Private Sub GridView1_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText

        'Format value based on column content
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender
        Dim ColumnText As String

        ' convert 0/1 value in column 'practice' to yes/no text -- only for rows where the measure type is 'YESNO'
        If Not IsDBNull(View.GetRowCellValue(e.RowHandle, "MeasureType")) Then
            ' Only "YesNo" and "Value" rows are reformatted. Other types show the raw value.
            ColumnText = View.GetRowCellValue(e.RowHandle, "MeasureType")
            If ColumnText = "YesNo" And e.Column.FieldName = "Practice" And Not IsDBNull(e.Value) Then
                ' Any non-zero value displays as "Yes".
                If e.Value = 0 Then
                    e.DisplayText = "No"
                Else
                    e.DisplayText = "Yes"
                End If
            ElseIf ColumnText = "Value" And e.Column.FieldName = "Practice" Then
                ' A stored 75 is shown as "75%".
                e.DisplayText = e.Value & "%"
            End If
        End If

        If Not IsDBNull(View.GetRowCellValue(e.RowHandle, "MeasureType")) Then
            ColumnText = View.GetRowCellValue(e.RowHandle, "MeasureType")
            If ColumnText = "Value" And e.Column.FieldName = "Threshold" Then
                ' Threshold gets a % sign only on Value rows. On YesNo rows it is shown as stored.
                e.DisplayText = e.Value & "%"
            End If
        End If

    End Sub

    Private Sub GridView1_CustomRowCellEditForEditing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEditForEditing

        'Load the row specific Edit type
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender
        Dim MeasureType As String

        If Not IsDBNull(View.GetRowCellValue(e.RowHandle, "MeasureType")) Then
            MeasureType = View.GetRowCellValue(e.RowHandle, "MeasureType")
            ' Load the Yes/No repositority item for measures with the field of Yes/No
            If MeasureType = "YesNo" And e.Column.FieldName = "Practice" Then
                ' Each row gets its own editor, because one Practice column holds both yes/no
                ' answers and percentages.
                e.RepositoryItem = RepositoryItemLookUpEditYesNo
                ' Load the percentage repositority item for applicable measures with the field %
            ElseIf MeasureType = "Value" And e.Column.FieldName = "Practice" Then
                ' The spin editor takes whole numbers only, capped at 100.
                e.RepositoryItem = RepositoryItemSpinEditValue
            End If
        End If

    End Sub

    Private Sub GridView1_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender

        ' VB's And evaluates both reads. Rows missing either value keep their normal colour.
        If Not IsDBNull(View.GetRowCellValue(e.RowHandle, "Threshold")) And Not IsDBNull(View.GetRowCellValue(e.RowHandle, "Practice")) Then
            ' Set the red color for any practice value 
            ' that is lower than the threshold
            Dim ThresholdString As String = View.GetRowCellValue(e.RowHandle, "Threshold")
            Dim PracticeString As String = View.GetRowCellValue(e.RowHandle, "Practice")

            ' A Yes/No threshold marks a yes/no measure. There, only a stored 0 (No) counts as
            ' failing.
            If ThresholdString = "Yes" Or ThresholdString = "No" Then
                If PracticeString = "0" Then
                    ' set the red color for a practice answer of No
                    If e.Column.FieldName = "Practice" Then e.Appearance.ForeColor = Color.Red
                End If
            ElseIf IsNumeric(ThresholdString) Then
                ' set the red color if the entry is lower than the threshold
                If CInt(PracticeString) < CInt(ThresholdString) Then
                    If e.Column.FieldName = "Practice" Then e.Appearance.ForeColor = Color.Red
                End If
            End If

        End If

    End Sub

    Private Sub lblHelpLink_Click(sender As System.Object, e As System.EventArgs) Handles lblHelpLink.Click
        ' Show the Help for the selected step

        Select Case devRadioMUStage.EditValue
            Case 1
                ToolInstance.DisplayHelp("CI_MU_MenuSet_Stage_1", pageHelpTitle)
            Case 2
                ToolInstance.DisplayHelp("CI_MU_MenuSet_Stage_2", pageHelpTitle)
        End Select

    End Sub

    Private Sub ShowHideHelpLink(sender As Object, e As ToolControl.HelpPanelVisibilityChangedArgs) Handles Me.ToolInstanceHelpPanelVisibilityChanged
        ' Hide the help link in the layout
        ' when the tool help panel is visible
        If e.HelpPanelVisible = False Then
            lblHelpLink.Visible = True
        Else
            lblHelpLink.Visible = False
        End If

    End Sub

    Public Sub Print()
        PrintGrid(devGrid, ToolInstance.DB, "Meaningful Use Menu", False)

    End Sub

    Public Sub Export()
        ' Always suggests the same file name.
        ExportGridToExcelFile(devGrid, "MeaningfulUseMenu.xls")

    End Sub

End Class
