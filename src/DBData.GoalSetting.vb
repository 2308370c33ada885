Partial Public Class DBData
    Implements IDisposable

#Region "Provider FTE Count"

    ''' <summary>
    ''' Sums FTE over the staff rows for the given year whose staff type is marked as a provider.
    ''' When the sum is missing, null or zero, it returns 1 instead, so the result is never zero.
    ''' For example, two providers at 0.5 and 1.0 give 1.5, and a year with no providers gives 1.
    ''' After an error it shows the message and returns 0, the default for Single.
    ''' </summary>
    Public Function GetProviderFTECount(ByVal year As Integer) As Single
        Try
            Dim sql As String = "SELECT SUM(FTE) FROM Staff INNER JOIN StaffType on Staff.StaffTypeID = StaffType.StaffTypeID where StaffType.IsProvider = true and YearValue = " & year
            Dim Adapter As New OleDb.OleDbDataAdapter(sql, _connection)
            Dim DS As New DataSet
            Adapter.Fill(DS, "Tool")
            If DS.Tables(0).Rows.Count > 0 Then
                ' SUM over no matching rows still returns one row, but its value is null. This
                ' check turns that case into 1.
                If IsDBNullOrNothingOrEmpty(DS.Tables(0).Rows(0)(0)) Then Return 1
                If DS.Tables(0).Rows(0)(0) = 0 Then Return 1
                Return CSng(DS.Tables(0).Rows(0)(0))
            Else
                Return 1
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

#End Region

#Region "Income Statement"

    ''' <summary>
    ''' Reads one row from CI_IncomeStatement whose Code equals the enum member's name in upper
    ''' case. The field type picks which columns are read: Amount, Average, or both. A missing row
    ''' or a non-numeric value gives 0. So does an error, after the message box.
    ''' </summary>
    Public Function GetIncomeStatementValue(ByVal incomeStatementField As IncomeStatementFields, ByVal incomeStatementFieldType As IncomeStatementFieldTypes) As Single
        Try

            Dim sql As String = ""
            Select Case incomeStatementFieldType
                Case IncomeStatementFieldTypes.Amount
                    sql = "Select Amount from CI_IncomeStatement "
                Case IncomeStatementFieldTypes.Average
                    sql = "Select Average from CI_IncomeStatement "
                Case IncomeStatementFieldTypes.AmountOrAverageNonZeroValue
                    sql = "Select Amount, Average from CI_IncomeStatement "
            End Select
            ' The enum name becomes the text key. Renaming an IncomeStatementFields member changes
            ' which Code it matches.
            sql = sql & " where Code = '" & incomeStatementField.ToString.ToUpper & "'"

            Dim Adapter As New OleDb.OleDbDataAdapter(sql, _connection)
            Dim DS As New DataSet
            Adapter.Fill(DS)
            If DS.Tables(0).Rows.Count > 0 Then
                Select Case incomeStatementFieldType
                    Case IncomeStatementFieldTypes.Amount, IncomeStatementFieldTypes.Average
                        If IsNumeric(DS.Tables(0).Rows(0)(0)) Then Return CSng(DS.Tables(0).Rows(0)(0)) Else Return 0
                    Case IncomeStatementFieldTypes.AmountOrAverageNonZeroValue
                        ' Both columns must be numeric. If either is null, the result is 0, even
                        ' when the other holds a number.
                        If IsNumeric(DS.Tables(0).Rows(0)(0)) And IsNumeric(DS.Tables(0).Rows(0)(1)) Then
                            'If amount is zero return average else return amount
                            If CSng(DS.Tables(0).Rows(0)(0)) = 0 Then
                                Return CSng(DS.Tables(0).Rows(0)(1))
                            Else
                                Return CSng(DS.Tables(0).Rows(0)(0))
                            End If
                        Else
                            Return 0
                        End If
                End Select
            Else
                Return 0
            End If

        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Returns the Help text of one income statement template. A missing row, or a Help value that
    ''' is null or empty, gives "". After an error the function returns Nothing.
    ''' </summary>
    Public Function GetIncomeStatementHelp(ByVal incomeStatementTemplateID As Integer) As String
        Try
            Dim Adapter As New OleDb.OleDbDataAdapter("select Help from CI_IncomeStatementTemplate where IncomeStatementTemplateID = " & incomeStatementTemplateID, _connection)
            Dim DS As New DataSet
            Adapter.Fill(DS)
            If DS.Tables(0).Rows.Count > 0 Then
                If Not IsDBNullOrNothingOrEmpty(DS.Tables(0).Rows(0)(0)) Then
                    Return DS.Tables(0).Rows(0)(0)
                Else
                    Return ""
                End If
            Else
                Return ""
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

#End Region

#Region "Goal Setting"

    ''' <summary>
    ''' Counts the plan rows for the year whose IsSelected is true. The count covers all practices,
    ''' because PracticeID is not filtered.
    ''' </summary>
    Public Function GetSelectedGoalCount(ByVal Year As Integer) As Integer
        Dim sql As String
        Try
            sql = "SELECT COUNT(GoalSettingActionPlanID) FROM CI_GoalSettingActionPlan where YearValue = " & Year.ToString & " and IsSelected = true "
            Using Adapter As New OleDb.OleDbDataAdapter(sql, _connection)
                Using DS As New DataSet
                    Adapter.Fill(DS, "Tool")
                    ' COUNT always returns exactly one row, so Rows(0) exists even when nothing
                    ' matches. The value is converted implicitly to Integer.
                    Return DS.Tables(0).Rows(0)(0)
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Reports whether any goal-setting plan row exists for the practice. A Year of 0 means any
    ''' year. Any other value limits the check to that year. It returns False on an error as well as
    ''' on no rows.
    ''' </summary>
    Public Function GoalSettingDataExists(Optional ByVal Year As Integer = 0, Optional ByVal PracticeID As Integer = 1) As Boolean
        Try
            Dim sql As String = ""
            If Year = 0 Then
                sql = "SELECT GoalSettingActionPlanID from CI_GoalSettingActionPlan where PracticeID = " & PracticeID
            Else
                sql = "SELECT GoalSettingActionPlanID from CI_GoalSettingActionPlan where (YearValue = " & Year & ") and (PracticeID = " & PracticeID & ") "
            End If
            Dim Adapter As New OleDb.OleDbDataAdapter(sql, _connection)
            Dim DS As New DataSet
            Adapter.Fill(DS)
            If DS.Tables(0).Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Creates one CI_GoalSettingActionPlan row for each row in CI_MeasureTemplate, for the given
    ''' year and practice, copying DataEntryType from the template. When CopyYear is given, each new
    ''' row also takes Goal and IsSelected from that template's row in CopyYear. All inserts run in
    ''' one transaction, so an error rolls back the rows inserted before it.
    ''' </summary>
    Public Sub AddGoalSetting(ByVal Year As Integer, Optional ByVal CopyYear As Integer? = Nothing, Optional ByVal PracticeID As Integer = 1)
        Dim rowcount As Integer
        Dim nonqueryreturn As Integer = 0
        Dim ds As New DataSet
        Dim sql As String
        Try
            sql = "SELECT MeasureTemplateID, DataEntryType From CI_MeasureTemplate"
            Dim adapter As New OleDb.OleDbDataAdapter(sql, _connection)
            adapter.Fill(ds, "TemplateIDs")
            _transaction = _connection.BeginTransaction()

            For Each row As DataRow In ds.Tables(0).Rows
                If CopyYear.HasValue Then
                    ' The copy variant adds the Goal and IsSelected columns. Without it, those
                    ' columns get the table's defaults.
                    sql = "insert into CI_GoalSettingActionPlan (MeasureTemplateID, YearValue, PracticeID, DataEntryType, Goal, IsSelected) values (?,?,?,?,?,?)"
                Else
                    sql = "insert into CI_GoalSettingActionPlan (MeasureTemplateID, YearValue, PracticeID, DataEntryType) values (?,?,?,?)"
                End If

                Dim commandInsert As New OleDb.OleDbCommand(sql, _connection, _transaction)
                ' OLE DB binds parameters by position, not by name. The order of these Add calls
                ' must match the order of the ? marks in the insert text.
                With commandInsert.Parameters
                    .Add("@MeasureTemplateID", OleDb.OleDbType.Integer).Value = row(0)
                    .Add("@YearValue", OleDb.OleDbType.Integer).Value = Year
                    .Add("@PracticeID", OleDb.OleDbType.Integer).Value = PracticeID
                    .Add("@DataEntryType", OleDb.OleDbType.VarChar).Value = row(1)
                    If CopyYear.HasValue Then
                        ' The lookup matches on template, year and practice, and takes the
                        ' first row found. If CopyYear has no row for this template, it
                        ' returns Nothing, and Goal and IsSelected are bound as null.
                        Dim copyrow As DataRow = GetGoalSettingRecord(CInt(row(0)), CopyYear.Value, PracticeID)
                        If copyrow Is Nothing OrElse IsDBNullOrNothingOrEmpty(copyrow("Goal")) Then
                            .Add("@Goal", OleDb.OleDbType.Integer).Value = DBNull.Value
                        Else
                            ' Goal is bound as a Double, so a fractional goal keeps its
                            ' fraction. For example, 82.6 stays 82.6.
                            .Add("@Goal", OleDb.OleDbType.Double).Value = CDbl(copyrow("Goal"))
                        End If
                        If copyrow Is Nothing OrElse IsDBNullOrNothingOrEmpty(copyrow("IsSelected")) Then
                            ' A null IsSelected is bound with Integer type and a DBNull value. A
                            ' present value is bound as Boolean.
                            .Add("@IsSelected", OleDb.OleDbType.Integer).Value = DBNull.Value
                        Else
                            .Add("@IsSelected", OleDb.OleDbType.Boolean).Value = CBool(copyrow("IsSelected"))
                        End If
                    End If
                End With

                ' ExecuteNonQuery returns the number of rows affected. Zero means this template's
                ' row was not written, and the loop goes on to the next template.
                nonqueryreturn = commandInsert.ExecuteNonQuery
                If nonqueryreturn = 0 Then
                    MsgBox("Could not insert value.")
                End If
            Next
            _transaction.Commit()
            _transaction = Nothing

            ' Number of templates processed, which is also the number of inserts attempted.
            rowcount = ds.Tables(0).Rows.Count

        Catch ex As Exception
            If _transaction IsNot Nothing Then
                _transaction.Rollback()
                _transaction = Nothing
            End If
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the Goal of the first plan row for the template and year, across all practices. A
    ''' null Goal gives Nothing. No matching row gives 0, so a caller can tell "no goal set" from
    ''' "no row".
    ''' </summary>
    Private Function GetGoalSettingGoalAmount(ByVal MeasureTemplateID As Integer, ByVal Year As Integer) As Single?
        Dim sql As String
        Try
            sql = "SELECT Goal FROM CI_GoalSettingActionPlan where MeasureTemplateID = " & MeasureTemplateID & " and YearValue = " & Year.ToString
            Using Adapter As New OleDb.OleDbDataAdapter(sql, _connection)
                Using DS As New DataSet
                    Adapter.Fill(DS, "Tool")
                    If DS.Tables(0).Rows.Count > 0 Then
                        Dim result = DS.Tables(0).Rows(0)(0)
                        If IsDBNullOrNothingOrEmpty(result) Then Return Nothing
                        Return CSng(result)
                    Else
                        Return CSng(0)
                    End If
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Returns the first plan row for the template, year and practice with all of its columns, or
    ''' Nothing when there is none or an error occurs. AddGoalSetting reads Goal and IsSelected from
    ''' it by column name, inside its transaction.
    ''' </summary>
    Private Function GetGoalSettingRecord(ByVal MeasureTemplateID As Integer, ByVal Year As Integer, ByVal PracticeID As Integer) As DataRow
        Dim sql As String
        Try
            sql = "SELECT * FROM CI_GoalSettingActionPlan where MeasureTemplateID = " & MeasureTemplateID & " and YearValue = " & Year.ToString & " and PracticeID = " & PracticeID
            Using Adapter As New OleDb.OleDbDataAdapter(sql, _connection)
                Adapter.SelectCommand.Transaction = _transaction
                Using DS As New DataSet
                    Adapter.Fill(DS, "Tool")
                    If DS.Tables(0).Rows.Count > 0 Then
                        Return DS.Tables(0).Rows(0)
                    End If
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Returns the distinct years that have plan rows for the practice, in ascending order. For
    ''' example, rows for 2013, 2012 and 2013 give a two-row table: 2012, then 2013. After an error
    ''' it returns Nothing.
    ''' </summary>
    Public Function GetGoalSettingYearsWithData(Optional ByVal PracticeID As Integer = 1) As DataTable
        Try
            Dim sql As String = "SELECT DISTINCT YearValue FROM CI_GoalSettingActionPlan where PracticeID = " & PracticeID & " order by YearValue asc"
            Dim Adapter As New OleDb.OleDbDataAdapter(sql, _connection)
            Dim DS As New DataSet
            Adapter.Fill(DS)
            ' Assigning to the function name sets the return value. A failure before this line
            ' leaves the result as Nothing.
            GetGoalSettingYearsWithData = DS.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Builds one chart point per plan row of the measure and practice. Each point's date is
    ''' December 31 of the row's year, and its value is the row's Goal. Points are in year order.
    ''' </summary>
    Public Function GetGoalSettingMeasureChartData(ByVal MeasureTemplateID As Integer, Optional ByVal PracticeID As Integer = 1) As DataTable
        Try
            Dim sql As New System.Text.StringBuilder
            ' The year and the text "1231" are joined, then formatted and parsed as a date. For
            ' example, 2013 becomes "20131231", then "2013/12/31", then that date.
            sql.AppendLine("   SELECT cdate(format(cstr(yearValue)+'1231', '####/##/##')) as DateValue, ")
            sql.AppendLine("          CI_GoalSettingActionPlan.Goal as GraphValue ")
            sql.AppendLine("     FROM CI_GoalSettingActionPlan ")
            sql.AppendLine("    WHERE CI_GoalSettingActionPlan.MeasureTemplateID = " & MeasureTemplateID & " and CI_GoalSettingActionPlan.PracticeID = " & PracticeID & " ")
            sql.AppendLine(" ORDER BY YearValue asc")

            Dim Adapter As New OleDb.OleDbDataAdapter(sql.ToString, _connection)
            Dim DS As New DataSet
            ' The prepared chart table is added first, so Tables(0) is always that table. Fill
            ' maps the DateValue and GraphValue aliases onto columns by name.
            DS.Tables.Add(RendaVia.ChartData.ChartSeriesDateValueDataTable())
            Adapter.Fill(DS, "ChartData")
            Return DS.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Runs the query text from GetGoalSettingDataSQL and returns the first table. After an error
    ''' it returns Nothing.
    ''' </summary>
    Public Function GetGoalSettingData(ByVal Year As Integer, Optional ByVal PracticeID As Integer = 1) As DataTable
        Try
            Dim adapter As New OleDb.OleDbDataAdapter(GetGoalSettingDataSQL(Year, PracticeID), _connection)
            Dim ds As New DataSet
            adapter.Fill(ds, "Tool")
            Return ds.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Builds the query for the full goal table of one year and practice. Each plan row is joined
    ''' to its measure template, the template's subtype, and the subtype's measure type. Because
    ''' these are inner joins, a plan row missing any link in that chain is left out. Rows are
    ''' sorted by type, subtype, then measure sort values, so they come out grouped for display.
    ''' </summary>
    Public Function GetGoalSettingDataSQL(ByVal Year As Integer, Optional ByVal PracticeID As Integer = 1) As String
        Try
            Dim sql As New System.Text.StringBuilder
            sql.AppendLine("SELECT ")
            sql.AppendLine("       CI_MeasureType.ID as MeasureTypeID, ")
            sql.AppendLine("       CI_MeasureType.Description as MeasureType, ")
            sql.AppendLine("       CI_MeasureType.SortValue as MeasureTypeSortValue, ")
            sql.AppendLine("       CI_MeasureTypeSubtype.ID as MeasureSubtypeID, ")
            sql.AppendLine("       CI_MeasureTypeSubtype.Description as MeasureSubtype, ")
            sql.AppendLine("       CI_MeasureTypeSubtype.SortValue as MeasureSubtypeSortValue, ")
            sql.AppendLine("       CI_GoalSettingActionPlan.GoalSettingActionPlanID, ")
            sql.AppendLine("       CI_GoalSettingActionPlan.MeasureTemplateID, ")
            sql.AppendLine("       CI_GoalSettingActionPlan.IsSelected, ")
            sql.AppendLine("       CI_MeasureTemplate.Measure, ")
            sql.AppendLine("       CI_GoalSettingActionPlan.DataEntryType, ")
            sql.AppendLine("       CI_GoalSettingActionPlan.Goal, ")
            sql.AppendLine("       CI_GoalSettingActionPlan.Comment, ")
            sql.AppendLine("       CI_MeasureTemplate.SortValue as MeasureSortValue, ")
            sql.AppendLine("       CI_MeasureTemplate.NQF, ")
            sql.AppendLine("       CI_MeasureTemplate.ConditionCategory, ")
            sql.AppendLine("       CI_MeasureTemplate.Average, ")
            sql.AppendLine("       CI_MeasureTemplate.IsROI, ")
            sql.AppendLine("       CI_MeasureTemplate.IsMU1, ")
            sql.AppendLine("       CI_MeasureTemplate.MU1ID, ")
            sql.AppendLine("       CI_MeasureTemplate.MU1ThresholdType, ")
            sql.AppendLine("       CI_MeasureTemplate.MU1Threshold, ")
            sql.AppendLine("       CI_MeasureTemplate.MU1Type, ")
            sql.AppendLine("       CI_MeasureTemplate.IsMU2, ")
            sql.AppendLine("       CI_MeasureTemplate.MU2ID, ")
            sql.AppendLine("       CI_MeasureTemplate.MU2ThresholdType, ")
            sql.AppendLine("       CI_MeasureTemplate.MU2Threshold, ")
            sql.AppendLine("       CI_MeasureTemplate.MU2Type, ")
            sql.AppendLine("       CI_MeasureTemplate.IsPCMH, ")
            sql.AppendLine("       CI_MeasureTemplate.PCMHID, ")
            sql.AppendLine("       CI_MeasureTemplate.PCMHThresholdType, ")
            sql.AppendLine("       CI_MeasureTemplate.PCMHThreshold, ")
            sql.AppendLine("       CI_MeasureTemplate.PCMHType, ")
            sql.AppendLine("       CI_MeasureTemplate.IsPQRS, ")
            sql.AppendLine("       CI_MeasureTemplate.PQRSID, ")
            sql.AppendLine("       CI_MeasureTemplate.PQRSThresholdType, ")
            sql.AppendLine("       CI_MeasureTemplate.PQRSThreshold, ")
            sql.AppendLine("       CI_MeasureTemplate.PQRSType, ")
            sql.AppendLine("       CI_MeasureTemplate.IsCPCI, ")
            sql.AppendLine("       CI_MeasureTemplate.CPCIID, ")
            sql.AppendLine("       CI_MeasureTemplate.CPCIThresholdType, ")
            sql.AppendLine("       CI_MeasureTemplate.CPCIThreshold, ")
            sql.AppendLine("       CI_MeasureTemplate.CPCIType, ")
            sql.AppendLine("       CI_MeasureTemplate.IsSSP, ")
            sql.AppendLine("       CI_MeasureTemplate.SSPID, ")
            sql.AppendLine("       CI_MeasureTemplate.SSPThresholdType, ")
            sql.AppendLine("       CI_MeasureTemplate.SSPThreshold, ")
            sql.AppendLine("       CI_MeasureTemplate.SSPType, ")
            sql.AppendLine("       CI_MeasureTemplate.IsACO, ")
            sql.AppendLine("       CI_MeasureTemplate.ACOID, ")
            sql.AppendLine("       CI_MeasureTemplate.ACOThresholdType, ")
            sql.AppendLine("       CI_MeasureTemplate.ACOThreshold, ")
            sql.AppendLine("       CI_MeasureTemplate.ACOType ")
            ' Jet/Access SQL needs each join after the first wrapped in parentheses. The nesting
            ' here must stay balanced if a join is added or removed.
            sql.AppendLine("  FROM (((CI_GoalSettingActionPlan ")
            sql.AppendLine("        INNER JOIN CI_MeasureTemplate     ON CI_GoalSettingActionPlan.MeasureTemplateID = CI_MeasureTemplate.MeasureTemplateID) ")
            sql.AppendLine("        INNER JOIN CI_MeasureTypeSubtype  ON CI_MeasureTemplate.TypeSubTypeID           = CI_MeasureTypeSubtype.ID) ")
            sql.AppendLine("        INNER JOIN CI_MeasureType         ON CI_MeasureTypeSubtype.MeasureTypeID        = CI_MeasureType.ID) ")
            ' Year and PracticeID are written into the text as numbers. Both filters apply to the
            ' plan table only.
            sql.AppendLine(" WHERE CI_GoalSettingActionPlan.YearValue = " & Year & " and CI_GoalSettingActionPlan.PracticeID = " & PracticeID & " order by CI_MeasureType.SortValue asc, CI_MeasureTypeSubtype.SortValue asc, CI_MeasureTemplate.SortValue asc")
            Return sql.ToString
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

#End Region

End Class
