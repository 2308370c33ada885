Imports System.Data.OleDb

Partial Public Class DBData
    Implements IDisposable

    ''' <summary>
    ''' Every MessageBox error report puts this fixed advice before the exception's own message, so
    ''' the user sees the guidance first and the provider's details after it.
    ''' </summary>

    ''' <summary>
    ''' Returns one provider's time series for a single measure, practice and period type as
    ''' DateValue/GraphValue pairs, ordered oldest first. Each CI_PerformanceProvider row supplies
    ''' the value, and its joined CI_Performance row supplies the date. On any error the dialog is
    ''' shown and the function returns Nothing, because its result is never assigned.
    ''' </summary>
    Public Function GetTrackPerformanceProviderChartData(ByVal StaffID As Integer, ByVal MeasureTemplateID As Integer, ByVal TrackingPeriod As ContinuousImprovementCommon.TrackingPeriods, ByVal PracticeID As Integer) As DataTable
        Try
            Dim SQL As New System.Text.StringBuilder
            SQL.AppendLine("   SELECT CI_Performance.PerformanceDate as DateValue, ")
            SQL.AppendLine("          CI_PerformanceProvider.AverageValue as GraphValue ")
            SQL.AppendLine("     FROM (CI_PerformanceProvider ")
            SQL.AppendLine("          INNER JOIN CI_Performance ON CI_PerformanceProvider.PerformanceID = CI_Performance.PerformanceID) ")
            ' The filter columns are unqualified, so each of these names must exist in only one of
            ' the two joined tables, or the SQL becomes ambiguous.
            SQL.AppendLine("    WHERE MeasureTemplateID = " & MeasureTemplateID.ToString & " and PracticeID = " & PracticeID.ToString & " and ")
            ' The tracking period is stored in PeriodType as the enum's integer value, so CInt
            ' produces the number the table holds.
            SQL.AppendLine("          PeriodType = " & CInt(TrackingPeriod) & " and StaffID = " & StaffID.ToString & " ")
            SQL.AppendLine(" ORDER BY PerformanceDate asc")
            Dim adapter As New OleDbDataAdapter(SQL.ToString, _connection)

            Dim ds As New DataSet

            ' The prepared table is added before Fill so that it sits at index 0, which is the
            ' table returned. Fill writes into the table named ChartData and creates a new one
            ' only if none has that name. The prepared table must therefore carry that name for
            ' the returned table to receive the rows.
            ds.Tables.Add(ChartData.ChartSeriesDateValueDataTable())
            adapter.Fill(ds, "ChartData")

            GetTrackPerformanceProviderChartData = ds.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Builds the query for the selected action-plan measures of one practice and fiscal year, with
    ''' their type and subtype, but does not run it; the caller executes the text. On error it
    ''' returns Nothing after the dialog.
    ''' </summary>
    Public Function GetActionPlanDataSQL(ByVal TrackingPeriod As ContinuousImprovementCommon.TrackingPeriods, ByVal FiscalYear As FiscalYear, Optional ByVal PracticeID As Integer = 1) As String
        Try
            Dim SQL As New System.Text.StringBuilder
            SQL.AppendLine("SELECT ")
            SQL.AppendLine("          CI_MeasureType.ID as MeasureTypeID, ")
            SQL.AppendLine("          CI_MeasureType.Description as MeasureType, ")
            SQL.AppendLine("          CI_MeasureType.SortValue as MeasureTypeSortValue, ")
            SQL.AppendLine("          CI_MeasureTypeSubtype.ID as MeasureSubtypeID, ")
            SQL.AppendLine("          CI_MeasureTypeSubtype.Description as MeasureSubtype, ")
            SQL.AppendLine("          CI_MeasureTypeSubtype.SortValue as MeasureSubtypeSortValue, ")
            SQL.AppendLine("          CI_GoalSettingActionPlan.GoalSettingActionPlanID, ")
            SQL.AppendLine("          CI_GoalSettingActionPlan.MeasureTemplateID, ")
            SQL.AppendLine("          CI_MeasureTemplate.Measure, ")
            SQL.AppendLine("          CI_GoalSettingActionPlan.DataEntryType, ")
            SQL.AppendLine("          CI_GoalSettingActionPlan.Goal, ")
            SQL.AppendLine("          CI_GoalSettingActionPlan.StepsForImprovement, ")
            ' This correlated subquery runs once per action-plan row. It averages the practice's
            ' PracticeAverage values for that row's measure and period type within the fiscal
            ' year, both ends included, and rounds to a whole number. For example, values 72, 75
            ' and 79 average 75.33 and give 75. With no matching performance rows the result is
            ' Null.
            SQL.AppendLine("          (SELECT ROUND(AVG(PracticeAverage),0) ")
            SQL.AppendLine("           FROM CI_Performance  ")
            SQL.AppendLine("           WHERE PracticeID = " & PracticeID & " and PeriodType = " & CInt(TrackingPeriod) & " and ")
            SQL.AppendLine("           MeasureTemplateID = CI_GoalSettingActionPlan.MeasureTemplateID and ")
            ' The date bounds come from the same FiscalYear whose StartYear selects the plans
            ' below, so the average and the plan rows cover the same year.
            SQL.AppendLine("           PerformanceDate >= #" & FiscalYear.StartDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and PerformanceDate <= #" & FiscalYear.EndDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "#) ")
            SQL.AppendLine("           AS PracticeAverage, ")
            SQL.AppendLine("          CI_MeasureTemplate.SortValue as MeasureSortValue, ")
            SQL.AppendLine("          CI_MeasureTemplate.NQF, ")
            SQL.AppendLine("          CI_MeasureTemplate.MU1ThresholdType, ")
            SQL.AppendLine("          CI_MeasureTemplate.MU2ThresholdType ")
            SQL.AppendLine("     FROM (((CI_GoalSettingActionPlan ")
            SQL.AppendLine("          INNER JOIN CI_MeasureTemplate     ON CI_GoalSettingActionPlan.MeasureTemplateID = CI_MeasureTemplate.MeasureTemplateID) ")
            SQL.AppendLine("          INNER JOIN CI_MeasureTypeSubtype  ON CI_MeasureTemplate.TypeSubTypeID           = CI_MeasureTypeSubtype.ID) ")
            SQL.AppendLine("          INNER JOIN CI_MeasureType         ON CI_MeasureTypeSubtype.MeasureTypeID        = CI_MeasureType.ID) ")
            ' Action-plan rows are keyed by the fiscal year's StartYear, not by a date range.
            SQL.AppendLine("    WHERE CI_GoalSettingActionPlan.YearValue  = " & FiscalYear.StartYear.ToString & " and ")
            SQL.AppendLine("          CI_GoalSettingActionPlan.PracticeID = " & PracticeID.ToString & " and ")
            ' Only plans flagged as selected are returned; unselected goals stay in the table but
            ' are left out of the result.
            SQL.AppendLine("          CI_GoalSettingActionPlan.IsSelected = true ")
            ' The three sort keys match the type, subtype and measure levels, so rows of one type
            ' and subtype come out together.
            SQL.AppendLine(" ORDER BY CI_MeasureType.SortValue asc, CI_MeasureTypeSubtype.SortValue asc, CI_MeasureTemplate.SortValue ASC ")

            Return SQL.ToString
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Returns the whole units-of-measure lookup table in SortValue order. Fill without a table
    ''' name creates a single table at index 0. On error the dialog is shown and Nothing is
    ''' returned.
    ''' </summary>
    Public Function GetCIGoalsObjectivesUnitsOfMeasure() As DataTable
        Try
            Dim SQL As String = "Select * from CI_GoalsObjectivesUnitsOfMeasure order by SortValue asc"
            Dim adapter As New OleDbDataAdapter(SQL, _connection)
            Dim ds As New DataSet
            adapter.Fill(ds)
            Return ds.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Builds query text for measures together with their type and subtype descriptions; both
    ''' filters are optional. MeasureType None and a Selected with no value mean no filter, so
    ''' calling with the defaults lists every measure.
    ''' </summary>
    Public Function GetMeasuresWithTypeAndSubtypeSQL(Optional ByVal MeasureType As ContinuousImprovementCommon.MeasureType = ContinuousImprovementCommon.MeasureType.None, Optional ByVal Selected As Boolean? = Nothing) As String
        Try
            Dim SQL As New System.Text.StringBuilder
            SQL.AppendLine("   SELECT CI_MeasureType.ID                 AS MeasureTypeID, ")
            SQL.AppendLine("          CI_MeasureType.Description        AS MeasureTypeDescription, ")
            SQL.AppendLine("          CI_MeasureType.SortValue          AS MeasureTypeSortValue, ")
            SQL.AppendLine("          CI_MeasureTypeSubtype.Description AS MeasureSubTypeDescription, ")
            SQL.AppendLine("          CI_MeasureTypeSubtype.SortValue   AS MeasureSubTypeSortValue, ")
            SQL.AppendLine("          CI_MeasuresGoalsObjectives.* ")
            SQL.AppendLine("     FROM ((CI_MeasuresGoalsObjectives ")
            SQL.AppendLine("          INNER JOIN CI_MeasureTypeSubtype  ON CI_MeasuresGoalsObjectives.TypeSubTypeID = CI_MeasureTypeSubtype.ID) ")
            SQL.AppendLine("          INNER JOIN CI_MeasureType         ON CI_MeasureTypeSubtype.MeasureTypeID      = CI_MeasureType.ID) ")

            ' WHERE is written only when at least one filter applies, and " and " only when both
            ' do. With a type whose integer value is 3 and Selected True, the clause reads
            ' MeasureTypeID = 3 and CI_MeasuresGoalsObjectives.Selected = True.
            If MeasureType <> ContinuousImprovementCommon.MeasureType.None Or Selected.HasValue Then
                SQL.Append("     WHERE ")
                If MeasureType <> ContinuousImprovementCommon.MeasureType.None Then
                    SQL.AppendLine(" MeasureTypeID = " & CInt(MeasureType).ToString & " ")
                End If
                If Selected.HasValue Then
                    If MeasureType <> ContinuousImprovementCommon.MeasureType.None Then
                        SQL.Append(" and ")
                    End If
                    ' Boolean.ToString writes True or False, which the SQL reads as boolean
                    ' literals.
                    SQL.AppendLine(" CI_MeasuresGoalsObjectives.Selected = " & Selected.Value.ToString & " ")
                End If
            End If
            ' ORDER BY is appended in every case, after any WHERE clause.
            SQL.AppendLine(" ORDER BY CI_MeasureType.SortValue, CI_MeasureTypeSubtype.SortValue ")
            Return SQL.ToString
        Catch ex As Exception
            ' Unlike the other methods here, this one passes errors on to the caller instead of
            ' showing a dialog.
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Reads one stored answer for a tool variable and practice, taking the first matching row's
    ''' value. It returns an empty string when no row matches. A Null value also comes back empty,
    ''' because DBNull.ToString gives an empty string. On error it returns Nothing after the dialog.
    ''' </summary>
    Public Function GetResponse(ByVal toolID As Common.Tools, ByVal variableName As String, Optional ByVal PracticeID As Integer = 1) As String
        Try
            ' OleDb binds ? markers by position, not by name, so the Add calls below must follow
            ' the order of the markers in the SQL.
            Dim SQL As String = "Select response From Responses where (ToolID = ?) and (Variable = ?) and (PracticeID=?)"
            Dim command As New OleDbCommand(SQL, _connection)
            With command.Parameters
                .Add("@ToolID", OleDbType.Integer).Value = toolID
                .Add("@Variable", OleDbType.VarChar).Value = variableName
                .Add("@PracticeID", OleDbType.Integer).Value = PracticeID
            End With

            Dim adapter As New OleDbDataAdapter(command)
            Dim ds As New DataSet
            adapter.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                GetResponse = ds.Tables(0).Rows(0)(0).ToString
            Else
                GetResponse = String.Empty
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Returns the key of the stored response for the same tool, variable and practice, or 0 when
    ''' none exists. SaveResponse reads 0 as "no row" and inserts. An error also leaves the result
    ''' at 0.
    ''' </summary>
    Private Function GetResponseID(ByVal toolID As Common.Tools, ByVal variableName As String, Optional ByVal PracticeID As Integer = 1) As Integer
        Try
            Dim SQL As String = "Select responseid From Responses where (ToolID = ?) and (Variable = ?) and (PracticeID =?)"
            Dim command As New OleDbCommand(SQL, _connection)
            With command.Parameters
                .Add("@ToolID", OleDbType.Integer).Value = toolID
                .Add("@Variable", OleDbType.VarChar).Value = variableName
                .Add("@PracticeID", OleDbType.Integer).Value = PracticeID
            End With

            Dim adapter As New OleDbDataAdapter(command)
            Dim ds As New DataSet
            adapter.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                GetResponseID = CInt(ds.Tables(0).Rows(0)(0))
            Else
                GetResponseID = 0
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Looks up a question's help text by its ID and returns an empty string when the question is
    ''' missing. Errors appear only as the raw message in a plain MsgBox, without the shared prefix
    ''' and caption.
    ''' </summary>
    Public Function GetHelpText(ByVal lookupID As Integer) As String
        Try
            Dim SQL As String = "Select HelpText From Questions where QuestionID = ?"
            Dim command As New OleDbCommand(SQL, _connection)
            With command.Parameters
                .Add("@QuestionID", OleDbType.Integer).Value = lookupID
            End With

            Dim adapter As New OleDbDataAdapter(command)
            Dim ds As New DataSet
            adapter.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                GetHelpText = ds.Tables(0).Rows(0)(0).ToString
            Else
                GetHelpText = String.Empty
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the Comments text of the measure template whose Measure name equals key as passed.
    ''' If several rows match, the first one returned is used; if none match, it returns an empty
    ''' string.
    ''' </summary>
    Public Function GetDescription(ByVal key As String) As String
        Try
            Dim SQL As String = "Select Comments From CI_MeasureTemplate where Measure = ?"
            Dim command As New OleDbCommand(SQL, _connection)
            With command.Parameters
                .Add("@Measure", OleDbType.VarChar).Value = key
            End With

            Dim adapter As New OleDbDataAdapter(command)
            Dim ds As New DataSet
            adapter.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                GetDescription = ds.Tables(0).Rows(0)(0).ToString
            Else
                GetDescription = String.Empty
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Inserts or updates one response, and the ID lookup decides which path runs. This keeps one
    ''' row per tool, variable and practice as long as every write goes through this method.
    ''' </summary>
    Public Sub SaveResponse(ByVal toolID As Common.Tools, ByVal variableName As String, ByVal value As String, Optional ByVal PracticeID As Integer = 1)
        Try
            ' The lookup runs first, on the same connection. A result of 0, whether from no row or
            ' a failed lookup, sends control to the insert branch.
            Dim responseID As Integer = GetResponseID(toolID, variableName, PracticeID)
            Dim SQL As String
            Dim update_count As Integer = 0
            Dim insert_count As Integer = 0

            ' A Nothing value is stored as an empty string, so GetResponse later reads it back the
            ' same way as a missing row.
            If value Is Nothing Then
                value = ""
            End If

            If responseID <> 0 Then
                'update record
                SQL = "update Responses set response = ? where (responseid = ?) and (PracticeID = ?)"
                Dim command As New OleDbCommand(SQL, _connection)
                With command.Parameters
                    .Add("@response", OleDbType.VarChar).Value = value
                    .Add("@responseid", OleDbType.Integer).Value = responseID
                    .Add("@PracticeID", OleDbType.Integer).Value = PracticeID
                End With
                update_count = command.ExecuteNonQuery()

                ' ExecuteNonQuery returns the number of rows affected. Zero is reported in a
                ' message and not retried.
                If update_count = 0 Then
                    MsgBox("Could not update response value.")
                End If
            Else
                'insert record
                SQL = "insert into Responses (toolid, variable, response, practiceid) values (?,?,?,?)"
                Dim command As New OleDbCommand(SQL, _connection)
                With command.Parameters
                    .Add("@toolid", OleDbType.Integer).Value = toolID
                    .Add("@variablename", OleDbType.VarChar).Value = variableName
                    .Add("@value", OleDbType.VarChar).Value = value
                    .Add("@PracticeID", OleDbType.Integer).Value = PracticeID
                End With
                insert_count = command.ExecuteNonQuery()

                If insert_count = 0 Then
                    MsgBox("Could not insert response value.")
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Returns 1 when at least one Answers row exists for the vendor, keyed number and question,
    ''' and 0 otherwise. It does not return the row's ID, so callers only test for non-zero. Errors
    ''' also give 0.
    ''' </summary>
    Private Function GetAnswer(ByVal vendorname As String, ByVal keyednum As Integer, ByVal questionid As Integer) As Integer
        Try
            Dim SQL As String = "Select ID From Answers where vendor = ? and keyednum = ? and questionid = ?"
            Dim command As New OleDbCommand(SQL, _connection)
            With command.Parameters
                .Add("@vendor", OleDbType.VarChar).Value = vendorname
                .Add("@keyednum", OleDbType.Integer).Value = keyednum
                .Add("@questionid", OleDbType.Integer).Value = questionid
            End With

            Dim adapter As New OleDbDataAdapter(command)
            Dim ds As New DataSet
            adapter.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                GetAnswer = 1
            Else
                GetAnswer = 0
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Returns 1 when MUTable already has a row for this question and MU type, and 0 otherwise.
    ''' SaveMU uses this flag to choose between update and insert.
    ''' </summary>
    Private Function GetMUAnswer(ByVal qtype As Integer, ByVal questionid As Integer) As Integer
        Try
            Dim SQL As String = "Select ID From MUTable where QuestionID = ? and MUType = ?"
            Dim command As New OleDbCommand(SQL, _connection)
            With command.Parameters
                ' QuestionID is added before MUType to match the order of the markers in the SQL.
                .Add("@QuestionID", OleDbType.Integer).Value = questionid
                .Add("@MUType", OleDbType.Integer).Value = qtype
            End With

            Dim adapter As New OleDbDataAdapter(command)
            Dim ds As New DataSet
            adapter.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                GetMUAnswer = 1
            Else
                GetMUAnswer = 0
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Returns 1 when any Staff row exists for the practice, year and staff type, and 0 otherwise.
    ''' The staff IDs themselves are discarded.
    ''' </summary>
    Private Function GetStaffStatus(ByVal PracticeID As Integer, ByVal Year As Integer, ByVal StaffTypeID As Integer) As Integer
        Try
            Dim SQL As String = "Select StaffID From Staff where PracticeID = ? and YearValue = ? and StaffTypeID = ?"
            Dim command As New OleDbCommand(SQL, _connection)
            With command.Parameters
                .Add("@PracticeID", OleDbType.Integer).Value = PracticeID
                .Add("@YearValue", OleDbType.Integer).Value = Year
                .Add("@StaffTypeID", OleDbType.Integer).Value = StaffTypeID
            End With

            Dim adapter As New OleDbDataAdapter(command)
            Dim ds As New DataSet
            adapter.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                GetStaffStatus = 1
            Else
                GetStaffStatus = 0
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Stores a vendor's note and score for one question, updating the existing row or inserting a
    ''' new one. The row is identified by vendor, keyednum and questionid together, not by an ID.
    ''' </summary>
    Public Sub SaveAnswer(ByVal vendorname As String, ByVal keyednum As Integer, ByVal questionid As Integer, ByVal note As String, ByVal score As Integer)
        Try
            ' Without a vendor name nothing is saved and no message is shown.
            If vendorname Is Nothing Then
                Exit Sub
            End If

            ' GetAnswer's 1 or 0 only chooses the branch; the update below finds the row again by
            ' its key columns.
            Dim answerid As Integer = GetAnswer(vendorname, keyednum, questionid)
            Dim sql As String
            Dim update_count As Integer = 0
            Dim insert_count As Integer = 0
            If note Is Nothing Then
                note = ""
            End If

            If answerid <> 0 Then
                'update record
                sql = "update Answers set Note_ = ?, Score = ? where vendor = ? and keyednum = ? and questionid = ?"
                Dim command As New OleDbCommand(sql, _connection)
                With command.Parameters
                    .Add("@Note_", OleDbType.VarChar).Value = note
                    .Add("@score", OleDbType.Integer).Value = score
                    .Add("@vendor", OleDbType.VarChar).Value = vendorname
                    .Add("@keyednum", OleDbType.Integer).Value = keyednum
                    .Add("@questionid", OleDbType.Integer).Value = questionid
                End With
                update_count = command.ExecuteNonQuery()

                If update_count = 0 Then
                    MsgBox("Could not update value.")
                End If
            Else
                'insert record
                sql = "insert into Answers (vendor, keyednum, questionid, note_, score) values (?,?,?,?,?)"
                Dim command As New OleDbCommand(sql, _connection)
                With command.Parameters
                    .Add("@vendor", OleDbType.VarChar).Value = vendorname
                    .Add("@keyednum", OleDbType.Integer).Value = keyednum
                    .Add("@questionid", OleDbType.Integer).Value = questionid
                    .Add("@Note_", OleDbType.VarChar).Value = note
                    .Add("@Score", OleDbType.Integer).Value = score
                End With
                insert_count = command.ExecuteNonQuery()

                If insert_count = 0 Then
                    MsgBox("Could not insert value.")
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Saves a readiness checklist answer and its action plan for one question and MU type. It
    ''' updates the existing row when GetMUAnswer finds one and inserts otherwise. A qID below 1
    ''' returns at once without saving or showing a message.
    ''' </summary>
    Public Sub SaveMU(ByVal qID As Integer, ByVal Note As String, ByVal YesNo As String, ByVal qType As Integer)
        Try
            If qID < 1 Then
                Exit Sub
            End If

            Dim mID As Integer = GetMUAnswer(qType, qID)
            Dim sql As String
            Dim update_count As Integer = 0
            Dim insert_count As Integer = 0
            ' Only Note is replaced by an empty string when it is Nothing; YesNo is passed through
            ' exactly as given.
            If Note Is Nothing Then
                Note = ""
            End If

            If mID <> 0 Then
                'update record
                sql = "update MUTable set ActionPlan = ?, YesNo_ = ? where QuestionID = ? and MUType = ?"
                Dim command As New OleDbCommand(sql, _connection)
                With command.Parameters
                    .Add("@ActionPlan", OleDbType.VarChar).Value = Note
                    .Add("@YesNo_", OleDbType.VarChar).Value = YesNo
                    .Add("@QuestionID", OleDbType.Integer).Value = qID
                    .Add("@MUType", OleDbType.Integer).Value = qType
                End With
                update_count = command.ExecuteNonQuery()

                If update_count = 0 Then
                    MsgBox("Could not update value.")
                End If
            Else
                'insert record
                sql = "insert into MUTable (QuestionID, ActionPlan, YesNo_, MUType) values (?,?,?,?)"
                Dim command As New OleDbCommand(sql, _connection)
                With command.Parameters
                    .Add("@QuestionID", OleDbType.Integer).Value = qID
                    .Add("@ActionPlan", OleDbType.VarChar).Value = Note
                    .Add("@YesNo", OleDbType.VarChar).Value = YesNo
                    .Add("@MUType", OleDbType.Integer).Value = qType
                End With
                insert_count = command.ExecuteNonQuery()

                If insert_count = 0 Then
                    MsgBox("Could not insert value.")
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

End Class
