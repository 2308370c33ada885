Option Explicit On
Option Strict On

Imports RendaVia.ContinuousImprovementCommon
Imports System.Data.OleDb
Imports System.Text

Partial Public Class DBData : Implements IDisposable

#Region "Declarations"

    ''' <summary>
    ''' Every Catch block puts this prefix in front of the exception text and shows the result with
    ''' the caption below. The method then falls through to its default return value: False, 0 or
    ''' Nothing.
    ''' </summary>

#End Region

#Region "CI Related Methods"

#Region "Track Performance Tool Related Getter Methods"

    ''' <summary>
    ''' Returns the practice averages for one measure and period type whose PerformanceDate lies
    ''' within the fiscal year, oldest first. It has no Try block, so database errors reach the
    ''' caller instead of showing the message box.
    ''' </summary>
    Public Function GetCISparklineData(ByVal MeasureTemplateID As Integer, ByVal TrackingPeriod As TrackingPeriods, ByVal FiscalYear As FiscalYear, ByVal PracticeID As Integer) As List(Of Double)
        Dim returnList As New List(Of Double)
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim sb As StringBuilder
        Dim dr As DataRow

        sb = New StringBuilder
        sb.AppendLine(" SELECT PracticeAverage ")
        sb.AppendLine("   FROM CI_Performance  ")
        sb.AppendLine("   WHERE PracticeID = ? and PeriodType = ? and ")
        sb.AppendLine("         MeasureTemplateID = ? and ")
        sb.AppendLine("         PerformanceDate >= ? and PerformanceDate <= ? ")
        sb.AppendLine("ORDER BY PerformanceDate ")
        da = New OleDbDataAdapter(sb.ToString, _connection)
        ' OLE DB binds "?" placeholders by position and ignores the names. The five Add calls must
        ' stay in the same order as the placeholders in the SQL above.
        With da.SelectCommand.Parameters
            .Add("@PracticeID", OleDbType.Integer).Value = PracticeID
            .Add("@PeriodType", OleDbType.Integer).Value = CInt(TrackingPeriod)
            .Add("@MeasureTemplateID", OleDbType.Integer).Value = MeasureTemplateID
            ' Both bounds use .Date and both comparisons are inclusive. A record dated on the last
            ' day of the fiscal year is included.
            .Add("@StartDate", OleDbType.Date).Value = FiscalYear.StartDate.Date
            .Add("@EndDate", OleDbType.Date).Value = FiscalYear.EndDate.Date
        End With
        ds = New DataSet
        da.Fill(ds)
        ' Rows whose PracticeAverage is null or empty are skipped rather than added as zero. The
        ' list can therefore be shorter than the number of periods, and gaps close up instead of
        ' showing as zero points.
        For Each dr In ds.Tables(0).Rows
            If Not IsDBNullOrNothingOrEmpty(dr.Item(0)) Then
                returnList.Add(CDbl(dr.Item(0)))
            End If
        Next

        Return returnList
    End Function

    ''' <summary>
    ''' Reports whether a CI_Performance row already exists for this practice, period type, measure
    ''' and period. The insert loop uses it so that a repeated call does not create duplicate rows.
    ''' </summary>
    Private Function PerformanceRecordExists(ByVal MeasureTemplateID As Integer, ByVal TrackingPeriod As TrackingPeriods, ByVal Year As Integer, ByVal Quarter As Integer, ByVal Month As Integer, ByVal PracticeID As Integer) As Boolean
        '1.)  Called from -    InsertPerformanceDataAndGetSQL
        Try

            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim sql As String

            sql = ""
            sql = "SELECT PerformanceID FROM CI_Performance where PracticeID = ? and PeriodType = ? and MeasureTemplateID = ? and "

            ' The WHERE clause depends on the period. Monthly matches year and month, Quarterly
            ' matches year and quarter, and Yearly matches year only. The unused Quarter or Month
            ' argument is never bound.
            Select Case TrackingPeriod
                Case TrackingPeriods.Month
                    sql = sql & "YearValue = ? and MonthValue = ?"
                Case TrackingPeriods.Quarter
                    sql = sql & "YearValue = ? and QuarterValue = ?"
                Case TrackingPeriods.Year
                    sql = sql & "YearValue = ?"
            End Select

            da = New OleDbDataAdapter(sql, _connection)
            With da.SelectCommand.Parameters
                .Add("@PracticeID", OleDbType.Integer).Value = PracticeID
                .Add("@PeriodType", OleDbType.Integer).Value = CInt(TrackingPeriod)
                .Add("@MeasureTemplateID", OleDbType.Integer).Value = MeasureTemplateID
                ' This Select Case has to append parameters in exactly the order the clause Select
                ' Case above added its "?" marks. A change to one must be mirrored in the other.
                Select Case TrackingPeriod
                    Case TrackingPeriods.Month
                        .Add("@YearValue", OleDbType.Integer).Value = Year
                        .Add("@MonthValue", OleDbType.Integer).Value = Month
                    Case TrackingPeriods.Quarter
                        .Add("@YearValue", OleDbType.Integer).Value = Year
                        .Add("@QuarterValue", OleDbType.Integer).Value = Quarter
                    Case TrackingPeriods.Year
                        .Add("@YearValue", OleDbType.Integer).Value = Year
                End Select
            End With
            ds = New DataSet
            da.Fill(ds)

            ' Only the presence of a row matters here. The PerformanceID values read back are not
            ' used.
            If ds.Tables(0).Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' After the message, the function returns False. The caller then treats the record as
            ' missing and attempts an insert.
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when at least one CI_GoalSettingActionPlan row for this year and practice is
    ''' flagged IsSelected. On a database error it shows the message and returns False.
    ''' </summary>
    Public Function MeasuresSelectedForTrackPerformanceExist(ByVal Year As Integer, ByVal PracticeID As Integer) As Boolean
        Try
            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim sql As String

            sql = ""
            ' The parameters are added below in the same order as these two placeholders, year
            ' first and then practice.
            sql = "SELECT GoalSettingActionPlanID from CI_GoalSettingActionPlan where (IsSelected = true) and (YearValue = ?) and (PracticeID = ?) "

            da = New OleDbDataAdapter(sql, _connection)
            With da.SelectCommand.Parameters
                .Add("@YearValue", OleDbType.Integer).Value = Year
                .Add("@PracticeID", OleDbType.Integer).Value = PracticeID
            End With
            ds = New DataSet
            da.Fill(ds)

            If ds.Tables(0).Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Function

    ''' <summary>
    ''' Averages the stored PracticeAverage values for one measure and period type over the fiscal
    ''' year's date range, using the same filter as GetCISparklineData. AVG skips nulls.
    ''' </summary>
    Public Function GetPracticeAverage(ByVal MeasureTemplateID As Integer, ByVal TrackingPeriod As TrackingPeriods, ByVal FiscalYear As FiscalYear, ByVal PracticeID As Integer) As Integer
        Try
            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim sql As StringBuilder

            sql = New StringBuilder
            sql.AppendLine("SELECT AVG(PracticeAverage) ")
            sql.AppendLine("  FROM CI_Performance  ")
            sql.AppendLine("  WHERE PracticeID = ? and PeriodType = ? and ")
            sql.AppendLine("        MeasureTemplateID = ? and ")
            sql.AppendLine("        PerformanceDate >= ? and PerformanceDate <= ?")

            da = New OleDbDataAdapter(sql.ToString, _connection)
            With da.SelectCommand.Parameters
                .Add("@PracticeID", OleDbType.Integer).Value = PracticeID
                .Add("@PeriodType", OleDbType.Integer).Value = CInt(TrackingPeriod)
                .Add("@MeasureTemplateID", OleDbType.Integer).Value = MeasureTemplateID
                .Add("@StartDate", OleDbType.Date).Value = FiscalYear.StartDate.Date
                .Add("@EndDate", OleDbType.Date).Value = FiscalYear.EndDate.Date
            End With
            ds = New DataSet
            da.Fill(ds)

            ' AVG always returns one row. That row holds DBNull when no records match, so this
            ' check makes the method return 0 for an empty range.
            If ds.Tables(0).Rows.Count > 0 AndAlso Not IsDBNull(ds.Tables(0).Rows(0).Item(0)) Then
                ' CInt rounds the Double average to the nearest integer, with halves going to the
                ' even number. Averages of 70 and 75 give 72.5, which returns 72. Averages of 71
                ' and 76 give 73.5, which returns 74.
                Return CInt(ds.Tables(0).Rows(0).Item(0))
            Else
                Return 0
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Makes sure every measure selected for the year has a CI_Performance row for this practice
    ''' and period, inserting any that are missing. It then returns, without running it, the SELECT
    ''' text the grid uses to show those rows. On error it shows the message and returns Nothing.
    ''' </summary>
    Public Function InsertPerformanceDataAndGetSQL(ByVal TrackingPeriod As TrackingPeriods, ByVal FiscalYear As FiscalYear, ByVal Year As Integer, ByVal Quarter As Integer, ByVal Month As Integer, ByVal PracticeID As Integer) As String
        Try
            Dim cmd As OleDbCommand
            Dim da As OleDbDataAdapter
            Dim ds As New DataSet
            Dim numEffected As Integer = 0
            Dim sql As StringBuilder
            Dim sqlDisplay As String
            Dim dr As DataRow
            Dim sbInsert As StringBuilder

            'First insert the current selected measures into the practice log
            sqlDisplay = "SELECT * from CI_GoalSettingActionPlan where IsSelected = true and YearValue = ? and PracticeID = ?"
            ' This query filters on IsSelected, YearValue and PracticeID. Each resulting row supplies the
            ' MeasureTemplateID and GoalSettingActionPlanID for an insert.
            da = New OleDbDataAdapter(sqlDisplay, _connection)
            da.SelectCommand.Parameters.Add("@YearValue", OleDbType.Integer).Value = Year
            da.SelectCommand.Parameters.Add("@PracticeID", OleDbType.Integer).Value = PracticeID
            da.Fill(ds, "MeasuresSelected")

            ' The check and insert happen row by row on separate commands with no transaction. If
            ' an exception occurs part way through, the rows already inserted stay and the rest
            ' are skipped.
            For Each dr In ds.Tables(0).Rows
                ' The existence check is per measure, practice and period. Calling the method
                ' again for the same period inserts nothing new and only rebuilds the query.
                If PerformanceRecordExists(CInt(dr.Item("MeasureTemplateID")), TrackingPeriod, Year, Quarter, Month, PracticeID) = False Then
                    sbInsert = New StringBuilder
                    sbInsert.AppendLine("INSERT INTO CI_Performance (")
                    sbInsert.AppendLine("     PracticeID, ")
                    sbInsert.AppendLine("     MeasureTemplateID, ")
                    sbInsert.AppendLine("     PeriodType, ")
                    sbInsert.AppendLine("     PerformanceDate, ")
                    sbInsert.AppendLine("     MonthValue, ")
                    sbInsert.AppendLine("     QuarterValue, ")
                    sbInsert.AppendLine("     YearValue, ")
                    sbInsert.AppendLine("     GoalSettingActionPlanID) ")
                    sbInsert.AppendLine("     VALUES (?,?,?,?,?,?,?,?)")

                    cmd = New OleDbCommand(sbInsert.ToString, Me._connection)

                    With cmd.Parameters
                        .Add("@PracticeID", OleDbType.Integer).Value = PracticeID
                        .Add("@MeasureTemplateID", OleDbType.Integer).Value = dr.Item("MeasureTemplateID")
                        ' PeriodType is stored from the enum value. The grid query below filters
                        ' on the literals 1, 2 and 3, so those must equal the stored Monthly,
                        ' Quarterly and Yearly values for new rows to appear.
                        .Add("@PeriodType", OleDbType.Integer).Value = TrackingPeriod
                        Select Case TrackingPeriod
                            Case TrackingPeriods.Month
                                ' Monthly rows are dated on the last day of their month. The first
                                ' of the month plus one month minus one day gives that day: April
                                ' yields April 30, and February in a leap year yields February 29.
                                ' This month-end date is what the fiscal-year range filters
                                ' compare against.
                                .Add("@PerformanceDate", OleDbType.Date).Value = New DateTime(Year, Month, 1).AddMonths(1).AddDays(-1)
                            Case TrackingPeriods.Quarter
                                ' Quarterly rows take their date from the FiscalYear object's
                                ' end-of-quarter date for the given quarter number, not from the
                                ' calendar.
                                .Add("@PerformanceDate", OleDbType.Date).Value = FiscalYear.QuarterNumberEndOfQuarterDate(Quarter)
                            Case TrackingPeriods.Year
                                ' Yearly rows are dated at the fiscal year's end date.
                                .Add("@PerformanceDate", OleDbType.Date).Value = FiscalYear.EndDate
                        End Select
                        ' Month and Quarter are written whatever the period type. A yearly row
                        ' still stores the Month and Quarter values the caller passed.
                        .Add("@MonthValue", OleDbType.Integer).Value = Month
                        .Add("@QuarterValue", OleDbType.Integer).Value = Quarter
                        .Add("@YearValue", OleDbType.Integer).Value = Year
                        .Add("@GoalSettingActionPlanID", OleDbType.Integer).Value = dr.Item("GoalSettingActionPlanID")
                    End With

                    numEffected = cmd.ExecuteNonQuery()

                    ' A zero row count shows a message, and the loop continues with the next
                    ' measure.
                    If numEffected = 0 Then
                        MsgBox("Could not insert Performance record.")
                    End If
                End If
            Next

            'Build performance measure data grid records for the selected timeframe and year
            sql = New StringBuilder
            ' The grid query joins each performance row to its measure template, measure subtype,
            ' measure type and goal plan. It returns the stored values together with the
            ' descriptive and sorting columns the grid displays.
            sql.AppendLine("SELECT ")
            sql.AppendLine("       CI_MeasureType.ID as MeasureTypeID, ")
            sql.AppendLine("       CI_MeasureType.Description as MeasureType, ")
            sql.AppendLine("       CI_MeasureType.SortValue as MeasureTypeSortValue, ")
            sql.AppendLine("       CI_MeasureTypeSubtype.ID as MeasureSubtypeID, ")
            sql.AppendLine("       CI_MeasureTypeSubtype.Description as MeasureSubtype, ")
            sql.AppendLine("       CI_MeasureTypeSubtype.SortValue as MeasureSubtypeSortValue, ")
            sql.AppendLine("       CI_Performance.PerformanceID, ")
            sql.AppendLine("       CI_Performance.PracticeID, ")
            sql.AppendLine("       CI_Performance.MeasureTemplateID, ")
            sql.AppendLine("       CI_Performance.PeriodType, ")
            sql.AppendLine("       CI_Performance.PerformanceDate, ")
            sql.AppendLine("       CI_Performance.MonthValue, ")
            sql.AppendLine("       CI_Performance.QuarterValue, ")
            sql.AppendLine("       CI_Performance.YearValue, ")
            sql.AppendLine("       CI_Performance.PracticeAverage, ")
            sql.AppendLine("       CI_Performance.Comment, ")
            sql.AppendLine("       CI_Performance.GoalSettingActionPlanID, ")
            sql.AppendLine("       CI_MeasureTemplate.NQF, ")
            sql.AppendLine("       CI_MeasureTemplate.Measure, ")
            sql.AppendLine("       CI_MeasureTemplate.DataEntryType, ")
            sql.AppendLine("       CI_MeasureTemplate.SortValue as MeasureSortValue, ")
            sql.AppendLine("       CI_MeasureTemplate.MU1ThresholdType, ")
            sql.AppendLine("       CI_MeasureTemplate.MU2ThresholdType, ")
            sql.AppendLine("       CI_GoalSettingActionPlan.Goal ")
            ' Each INNER JOIN is closed in its own parenthesis, with one opening parenthesis per
            ' join at the start. Adding or removing a join means adjusting both ends.
            sql.AppendLine("  FROM ((((CI_Performance ")
            sql.AppendLine("        INNER JOIN CI_MeasureTemplate       ON CI_Performance.MeasureTemplateID = CI_MeasureTemplate.MeasureTemplateID) ")
            sql.AppendLine("        INNER JOIN CI_MeasureTypeSubtype    ON CI_MeasureTypeSubtype.ID = CI_MeasureTemplate.TypeSubTypeID) ")
            sql.AppendLine("        INNER JOIN CI_MeasureType           ON CI_MeasureType.ID = CI_MeasureTypeSubtype.MeasureTypeID) ")
            ' Because this is an inner join and the WHERE clause requires IsSelected = true,
            ' performance rows whose goal plan is no longer selected drop out of the grid even
            ' though they remain in CI_Performance.
            sql.AppendLine("        INNER JOIN CI_GoalSettingActionPlan ON CI_GoalSettingActionPlan.GoalSettingActionPlanID = CI_Performance.GoalSettingActionPlanID) ")
            ' The integers are concatenated straight into the text instead of bound, because the
            ' caller receives only the SQL string. The ORDER BY groups rows by measure type, then
            ' subtype, then measure, each by its SortValue.
            Select Case TrackingPeriod
                Case TrackingPeriods.Month
                    sql.AppendLine(" WHERE CI_Performance.YearValue = " & Year.ToString & " and CI_Performance.MonthValue = " & Month.ToString & " and CI_Performance.PracticeID = " & PracticeID.ToString & " and CI_Performance.PeriodType = 1 and CI_GoalSettingActionPlan.IsSelected = true order by CI_MeasureType.SortValue asc, CI_MeasureTypeSubtype.SortValue asc, CI_MeasureTemplate.SortValue asc")
                Case TrackingPeriods.Quarter
                    sql.AppendLine(" WHERE CI_Performance.YearValue = " & Year.ToString & " and CI_Performance.QuarterValue = " & Quarter.ToString & " and CI_Performance.PracticeID = " & PracticeID.ToString & " and CI_Performance.PeriodType = 2 and CI_GoalSettingActionPlan.IsSelected = true order by CI_MeasureType.SortValue asc, CI_MeasureTypeSubtype.SortValue asc, CI_MeasureTemplate.SortValue asc")
                Case TrackingPeriods.Year
                    sql.AppendLine(" WHERE CI_Performance.YearValue = " & Year.ToString & " and CI_Performance.PracticeID = " & PracticeID.ToString & " and CI_Performance.PeriodType = 3 and CI_GoalSettingActionPlan.IsSelected = true  order by CI_MeasureType.SortValue asc, CI_MeasureTypeSubtype.SortValue asc, CI_MeasureTemplate.SortValue asc")
            End Select

            Return sql.ToString
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Reports whether a staff member is already linked to a given performance row. The provider
    ''' insert loop uses it to avoid duplicate links.
    ''' </summary>
    Private Function PerformanceProviderRecordExists(ByVal PerformanceID As Integer, ByVal StaffID As Integer) As Boolean
        '1.)  Called from -    InsertPerformanceProviderDataAndGetSQL
        Try

            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim sql As String

            sql = ""
            ' PerformanceID is bound first and StaffID second, matching the order of the
            ' placeholders.
            sql = "SELECT PerformanceProviderID FROM CI_PerformanceProvider where PerformanceID = ? and StaffID = ?"

            da = New OleDbDataAdapter(sql, _connection)
            With da.SelectCommand.Parameters
                .Add("@PerformanceID", OleDbType.Integer).Value = PerformanceID
                .Add("@StaffID", OleDbType.Integer).Value = StaffID
            End With
            ds = New DataSet
            da.Fill(ds)

            If ds.Tables(0).Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when any staff row for the year is both active and of a provider staff type. On
    ''' a database error it shows the message and returns False.
    ''' </summary>
    Public Function ActiveProvidersExists(ByVal Year As Integer, Optional ByVal PracticeID As Integer = 1) As Boolean
        Try

            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim sql As String

            sql = ""
            ' This check requires Staff.IsActive. The provider insert below does not, so inactive
            ' providers still receive link rows there.
            sql = "SELECT StaffID FROM (Staff INNER JOIN StaffType ON Staff.StaffTypeID = StaffType.StaffTypeID) WHERE StaffType.IsProvider = true and Staff.IsActive = true and Staff.YearValue = ?"

            da = New OleDbDataAdapter(sql, _connection)
            da.SelectCommand.Parameters.Add("@YearValue", OleDbType.Integer).Value = Year
            ds = New DataSet
            da.Fill(ds)

            If ds.Tables(0).Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Makes sure every provider staff row for the year is linked to the given performance row,
    ''' then returns the SELECT text for that row's provider grid. On error it shows the message and
    ''' returns Nothing.
    ''' </summary>
    Public Function InsertPerformanceProviderDataAndGetSQL(ByVal PerformanceID As Integer, ByVal Year As Integer) As String
        Try
            Dim cmd As OleDbCommand
            Dim da As OleDbDataAdapter
            Dim ds As New DataSet
            Dim numEffected As Integer = 0
            Dim sql As StringBuilder
            Dim sqlDisplay As String
            Dim dr As DataRow
            Dim sbInsert As StringBuilder

            'First insert all provider staff records into the performance provider table where staff not already in there.
            sqlDisplay = "SELECT * FROM (Staff INNER JOIN StaffType ON Staff.StaffTypeID = StaffType.StaffTypeID) WHERE StaffType.IsProvider = true and Staff.YearValue = ? ORDER BY StaffName ASC"
            ' This selects all provider-type staff for the year, active or not, ordered by name.
            ' Each StaffID becomes a candidate CI_PerformanceProvider link.
            da = New OleDbDataAdapter(sqlDisplay, _connection)
            da.SelectCommand.Parameters.Add("@YearValue", OleDbType.Integer).Value = Year
            da.Fill(ds, "ActiveProviders")

            For Each dr In ds.Tables(0).Rows
                ' Only missing links are inserted. Repeated calls leave existing numerator,
                ' denominator and average values untouched.
                If PerformanceProviderRecordExists(PerformanceID, CInt(dr.Item("StaffID"))) = False Then
                    sbInsert = New StringBuilder
                    sbInsert.AppendLine("INSERT INTO CI_PerformanceProvider ")
                    sbInsert.AppendLine("     (PerformanceID, ")
                    sbInsert.AppendLine("     StaffID) ")
                    sbInsert.AppendLine("     VALUES (?,?)")

                    cmd = New OleDbCommand(sbInsert.ToString, Me._connection)

                    With cmd.Parameters
                        .Add("@PerformanceID", OleDbType.Integer).Value = PerformanceID
                        .Add("@StaffID", OleDbType.Integer).Value = dr.Item("StaffID")
                    End With

                    ' As in the performance insert, a zero row count shows a message and the loop
                    ' continues. An exception ends the loop and keeps the inserts already made.
                    numEffected = cmd.ExecuteNonQuery()
                    If numEffected = 0 Then
                        MsgBox("Could not insert performance provider record.")
                    End If
                End If
            Next

            'Build performance provider data grid records for the selected performanceID
            sql = New StringBuilder
            ' The grid returns one row per linked provider with the editable numerator,
            ' denominator and average. IsActive is included because inactive providers are linked
            ' too.
            sql.AppendLine("SELECT ")
            sql.AppendLine("       Staff.StaffName, ")
            sql.AppendLine("       Staff.IsActive, ")
            sql.AppendLine("       CI_PerformanceProvider.PerformanceProviderID, ")
            sql.AppendLine("       CI_PerformanceProvider.NumeratorValue, ")
            sql.AppendLine("       CI_PerformanceProvider.DenominatorValue, ")
            sql.AppendLine("       CI_PerformanceProvider.AverageValue ")
            sql.AppendLine("  FROM ((CI_PerformanceProvider ")
            sql.AppendLine("       INNER JOIN CI_Performance ON CI_PerformanceProvider.PerformanceID = CI_Performance.PerformanceID) ")
            sql.AppendLine("       INNER JOIN Staff          ON CI_PerformanceProvider.StaffID = Staff.StaffID) ")
            ' The extra YearValue condition means the grid is empty if the performance row belongs
            ' to a different year than the Year argument.
            sql.AppendLine(" WHERE CI_PerformanceProvider.PerformanceID = " & PerformanceID.ToString & " and ")
            sql.AppendLine("       CI_Performance.YearValue = " & Year.ToString & " ")
            sql.AppendLine(" ORDER BY Staff.StaffName ASC ")

            Return sql.ToString
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Lists each staff member who has any link to a performance row for this measure, period type
    ''' and practice, across all years. It returns Nothing after showing the message on error.
    ''' </summary>
    Public Function GetProvidersWhoHavePerformanceData(ByVal MeasureTemplateID As Integer, ByVal TrackingPeriod As TrackingPeriods, ByVal PracticeID As Integer) As DataTable
        Try
            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim sql As StringBuilder

            sql = New StringBuilder
            ' DISTINCT collapses the many performance rows a provider is linked to into one row
            ' per provider.
            sql.AppendLine("   SELECT DISTINCT ")
            sql.AppendLine("          CI_PerformanceProvider.StaffID, ")
            sql.AppendLine("          Staff.StaffName,  ")
            sql.AppendLine("          Staff.IsActive  ")
            sql.AppendLine("     FROM ((CI_PerformanceProvider ")
            sql.AppendLine("          INNER JOIN CI_Performance ON CI_PerformanceProvider.PerformanceID = CI_Performance.PerformanceID) ")
            sql.AppendLine("          INNER JOIN Staff ON CI_PerformanceProvider.StaffID = Staff.StaffID) ")
            sql.AppendLine("    WHERE CI_Performance.MeasureTemplateID = ? and CI_Performance.PeriodType = ? and ")
            sql.AppendLine("          CI_Performance.PracticeID = ? ")
            sql.AppendLine(" ORDER BY Staff.StaffName ASC")

            ' The parameters are bound as measure, period type, practice, in the order the WHERE
            ' clause uses them.
            da = New OleDbDataAdapter(sql.ToString, _connection)
            With da.SelectCommand.Parameters
                .Add("@MeasureTemplateID", OleDbType.Integer).Value = MeasureTemplateID
                .Add("@PeriodType", OleDbType.Integer).Value = CInt(TrackingPeriod)
                .Add("@PracticeID", OleDbType.Integer).Value = PracticeID
            End With
            ds = New DataSet
            da.Fill(ds)

            Return ds.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    'Data for charts in Track performance gui
    Public Function GetTrackPerformanceChartData(ByVal MeasureTemplateID As Integer, ByVal TrackingPeriod As TrackingPeriods, ByVal PracticeID As Integer) As DataTable
        ' The chart series covers every stored period of this type for the measure and practice,
        ' with no date range, oldest first. Null averages are kept as rows, unlike the sparkline
        ' list.
        Try
            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim sql As StringBuilder

            sql = New StringBuilder
            ' The aliases DateValue and GraphValue let Fill map the columns by name onto the chart
            ' table's columns.
            sql.AppendLine("   SELECT PerformanceDate as DateValue, ")
            sql.AppendLine("          PracticeAverage as GraphValue ")
            sql.AppendLine("     FROM CI_Performance ")
            sql.AppendLine("    WHERE MeasureTemplateID = ? and PracticeID = ? and ")
            sql.AppendLine("          PeriodType = ?")
            sql.AppendLine(" ORDER BY PerformanceDate asc")

            da = New OleDbDataAdapter(sql.ToString, _connection)
            With da.SelectCommand.Parameters
                .Add("@MeasureTemplateID", OleDbType.Integer).Value = MeasureTemplateID
                .Add("@PracticeID", OleDbType.Integer).Value = PracticeID
                .Add("@PeriodType", OleDbType.Integer).Value = CInt(TrackingPeriod)
            End With
            ds = New DataSet
            ' The chart table is added before Fill so the returned table has its columns. Fill
            ' writes into the table named ChartData, so the added table must carry that name for
            ' the returned Tables(0) to hold the rows.
            ds.Tables.Add(ChartData.ChartSeriesDateValueDataTable)
            da.Fill(ds, "ChartData")

            Return ds.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

#End Region

#End Region

End Class
