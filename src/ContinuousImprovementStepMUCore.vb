Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Data.OleDb
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils

''' <summary>
''' A wizard step that fills one DataSet with the core measure rows, binds its first table to the
''' grid, and writes only the edited Practice and ExclusionSelected values back through the same
''' data adapter.
''' </summary>
Public Class ContinuousImprovementStepMUCore
    Inherits ToolStepControl

    ''' <summary>
    ''' Supplies the OleDb connection shared by the adapter's select and update commands; SaveData
    ''' closes it after each save.
    ''' </summary>
    Private _dbData As New DBData 'just for connection to db for dataadapter command
    ''' <summary>
    ''' Created only in LoadData, so SaveData depends on LoadData having run first.
    ''' </summary>
    Private _dataAdapter As OleDbDataAdapter 'for grid 1
    ''' <summary>
    ''' Fill puts the query result in Tables(0), which is both the grid's data source and what
    ''' Update later scans for changed rows.
    ''' </summary>
    Private _dataSet As New DataSet
    Private pageHelpTitle As String = "Help - Meaningful Use Core Measures"

#Region "  Page Settings - Leave As Is "

    Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Order matters here: the lookup data source and the rows are loaded before the stage is
    ''' selected. Selecting it raises EditValueChanged, which then filters the bound grid. Radio
    ''' items are index 0 to value 1 and index 1 to value 2, so a default index of 1 shows Stage 2.
    ''' </summary>
    Private Sub PracticeProfileStepDemographics_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.StepTitle = "Core Measures"
        Me.ToolInstance.HelpPanelAvailable = True
        LoadInstructions()
        Me.LoadDropDowns()
        Me.LoadData()
        Me.devRadioMUStage.SelectedIndex = ContinuousImprovementCommon.GetDefaultStage()
        Me.AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub


#End Region


    Public Sub LoadInstructions()
        Me.lblInstruction.Text = Me.ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_meaningful_use_core_instruction")
    End Sub

    'Load data into dropdowns
    Public Sub LoadDropDowns()
        Me.RepositoryItemLookUpEditYesNo.DataSource = Me.ToolInstance.DB.GetYesNoValues()
    End Sub

    'Stage indicator changes which grid rows are visible
    Private Sub devRadioMUStage_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devRadioMUStage.EditValueChanged
        ' EditValue holds a boxed Short, which compares equal to these Integer cases. Any other
        ' value matches no case, so the filter and help topic stay as they were.
        Select Case devRadioMUStage.EditValue
            Case 1
                Me.GridView1.ActiveFilterString = "[Stage] = 1"
                Me.ToolInstance.SetHelpTopic("CI_MU_Core_Stage_1", Me.pageHelpTitle)
            Case 2
                Me.GridView1.ActiveFilterString = "[Stage] = 2"
                Me.ToolInstance.SetHelpTopic("CI_MU_Core_Stage_2", Me.pageHelpTitle)
        End Select
    End Sub

#Region "  Data functions    "

    'Load data. Setup database connection and dataadapter
    Public Overrides Sub LoadData()
        Try
            Me._dataAdapter = New OleDbDataAdapter
            ' The grid also sorts by MUNumber ascending, so the display order stays the same after
            ' a column re-sort is cleared.
            Me._dataAdapter.SelectCommand = New OleDbCommand("Select * from CI_MeasuresGoalsObjectives where Type like '%MU_Core%' order by MUNumber asc", _dbData.Connection)

            ' OleDb binds "?" placeholders by position, not by name. The parameters below must
            ' therefore be added in the same order as the placeholders: exclusion, practice, then
            ' ID.
            Me._dataAdapter.UpdateCommand = New OleDbCommand("Update CI_MeasuresGoalsObjectives set ExclusionSelected = ?, Practice = ? where ID = ?", _dbData.Connection)

            'Define the command parameters
            Me._dataAdapter.UpdateCommand.Parameters.Add("@ExclusionSelected", OleDbType.Boolean, 1, "ExclusionSelected")
            Me._dataAdapter.UpdateCommand.Parameters.Add("@Practice", OleDbType.[Single], 8, "Practice")
            Dim parm As OleDbParameter = Me._dataAdapter.UpdateCommand.Parameters.Add("@ID", OleDbType.Integer)
            parm.SourceColumn = "ID"
            ' The row is found by the ID it had when loaded, so the WHERE clause targets that
            ' record even if the ID value changed in the row.
            parm.SourceVersion = DataRowVersion.Original

            ' Fill opens a closed connection and closes it again afterwards.
            Me._dataAdapter.Fill(Me._dataSet)
            Me.devGrid.DataSource = Me._dataSet.Tables(0)

            ' A focus failure, such as setting row 0 on an empty table, is ignored and does not
            ' count as a load error.
            Try
                Me.devGrid.Focus()
                Me.GridView1.FocusedRowHandle = 0
            Catch ex As Exception
            End Try

        Catch ex As Exception
            ' On failure the message is shown and the grid is left unbound.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.[Error], MessageBoxDefaultButton.Button1)
        End Try
    End Sub


    'Save the data
    Public Overrides Sub SaveData()
        Dim view As BaseView
        Try
            view = Me.devGrid.FocusedView
            ' "And" does not short-circuit, so both the editor post and the row update always run.
            ' If either reports failure, for example because an edited value failed validation,
            ' the save is skipped without any message.
            If (view.PostEditor And view.UpdateCurrentRow) = False Then
                Exit Sub
            End If
            ' Sends an UPDATE for each modified row only. The adapter has no insert or delete
            ' commands, which matches the grid disallowing added and deleted rows.
            Me._dataAdapter.Update(Me._dataSet)
            Me._dbData.Connection.Close()
        Catch ex As Exception
            ' Errors go to the caller rather than being shown here.
            Throw ex
        End Try
    End Sub


#End Region


#Region " ValidateData "

    ''' <summary>
    ''' Always True, so this step never blocks moving to the next one.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        'You must return true to progress to the next step and false to prevent the wizard from moving forward
        Return True
    End Function

#End Region


    ''' <summary>
    ''' Runs while cells are drawn. A null Practice is set to 0 and committed, which marks the row
    ''' as modified, so SaveData writes that 0 even if the user never edited it.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEdit(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit
        Dim view As GridView = DirectCast(sender, GridView)
        If e.Column.FieldName = "Practice" Then
            If IsDBNull(e.CellValue) Then
                view.SetRowCellValue(e.RowHandle, "Practice", 0)
                view.UpdateCurrentRow()
                view.PostEditor()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Formats Practice and Threshold by MeasureType. For a "Value" row, 75 is shown as "75%". For
    ''' a "YesNo" Practice, 0 is shown as "No" and any other value as "Yes".
    ''' </summary>
    Private Sub GridView1_CustomColumnDisplayText(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        Dim view As GridView = DirectCast(sender, GridView)
        If Not IsDBNull(view.GetRowCellValue(e.RowHandle, "MeasureType")) Then
            Dim practiceMeasureType As String = CType(view.GetRowCellValue(e.RowHandle, "MeasureType"), String)
            If practiceMeasureType = "YesNo" And e.Column.FieldName = "Practice" Then
                If IsDBNull(e.Value) OrElse e.Value = 0 Then
                    e.DisplayText = "No"
                Else
                    e.DisplayText = "Yes"
                End If
            ElseIf practiceMeasureType = "Value" And e.Column.FieldName = "Practice" Then
                e.DisplayText = e.Value & "%"
            End If
        End If

        If Not IsDBNull(view.GetRowCellValue(e.RowHandle, "MeasureType")) Then
            Dim thresholdMeasureType As String = CType(view.GetRowCellValue(e.RowHandle, "MeasureType"), String)
            If thresholdMeasureType = "Value" And e.Column.FieldName = "Threshold" Then
                e.DisplayText = e.Value & "%"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Picks the editor used while editing Practice: the yes/no lookup, or the whole-number spin
    ''' edit capped at 100. Other measure types keep the column's default editor.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEditForEditing(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEditForEditing
        Dim view As GridView = DirectCast(sender, GridView)
        If Not IsDBNull(view.GetRowCellValue(e.RowHandle, "MeasureType")) Then
            Dim measureTypeText As String = CType(view.GetRowCellValue(e.RowHandle, "MeasureType"), String)
            If measureTypeText = "YesNo" And e.Column.FieldName = "Practice" Then
                e.RepositoryItem = Me.RepositoryItemLookUpEditYesNo
            ElseIf measureTypeText = "Value" And e.Column.FieldName = "Practice" Then
                e.RepositoryItem = Me.RepositoryItemSpinEditValue
            End If
        End If
    End Sub


    ''' <summary>
    ''' Only the Practice cell turns red, and only when both values are present. With a "Yes" or
    ''' "No" threshold, a Practice of "0" is red. With a threshold of "50", a Practice of 40 is red
    ''' but 50 is not.
    ''' </summary>
    Private Sub GridView1_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        Dim view As GridView = DirectCast(sender, GridView)
        If Not IsDBNull(view.GetRowCellValue(e.RowHandle, "Threshold")) And Not IsDBNull(view.GetRowCellValue(e.RowHandle, "Practice")) Then
            Dim thresholdText As String = CType(view.GetRowCellValue(e.RowHandle, "Threshold"), String)
            Dim practiceText As String = CType(view.GetRowCellValue(e.RowHandle, "Practice"), String)
            If thresholdText = "Yes" Or thresholdText = "No" Then
                If practiceText = "0" Then
                    If e.Column.FieldName = "Practice" Then
                        e.Appearance.ForeColor = System.Drawing.Color.Red
                    End If
                End If
            ElseIf IsNumeric(thresholdText) Then
                If CType(practiceText, Integer) < CType(thresholdText, Integer) Then
                    If e.Column.FieldName = "Practice" Then
                        e.Appearance.ForeColor = System.Drawing.Color.Red
                    End If
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Uses the same stage-to-topic mapping as the stage filter.
    ''' </summary>
    Private Sub lblHelpLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHelpLink.Click
        Select Case devRadioMUStage.EditValue
            Case 1
                ToolInstance.DisplayHelp("CI_MU_Core_Stage_1", Me.pageHelpTitle)
            Case 2
                ToolInstance.DisplayHelp("CI_MU_Core_Stage_2", Me.pageHelpTitle)
        End Select
    End Sub


    ''' <summary>
    ''' Shows the help link only while the help panel is hidden, so the two never appear together.
    ''' </summary>
    Private Sub ShowHideHelpLink(sender As System.Object, e As RendaVia.ToolControl.HelpPanelVisibilityChangedArgs) Handles Me.ToolInstanceHelpPanelVisibilityChanged
        If e.HelpPanelVisible = False Then
            Me.lblHelpLink.Visible = True
        Else
            Me.lblHelpLink.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Prints the grid, including only the rows that pass the current stage filter.
    ''' </summary>
    Public Sub Print()
        Common.PrintGrid(Me.devGrid, Me.ToolInstance.DB, "Meaningful Use Core", False)
    End Sub

    ''' <summary>
    ''' Writes the grid contents to an Excel file with this file name.
    ''' </summary>
    Public Sub [Export]()
        Common.ExportGridToExcelFile(Me.devGrid, "MeaningfulUseCore.xls")
    End Sub

End Class
