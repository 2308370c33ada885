Imports System.Data.OleDb
Imports System.Text

Partial Public Class DBData : Implements IDisposable

#Region " Variables / Properties "

    ''' <summary>
    ''' The single connection opened in the constructor and kept open; every query method in the
    ''' class runs on it, so the object must be constructed before any call.
    ''' </summary>
    Private _connection As OleDbConnection
    Private _transaction As OleDbTransaction
    Public ReadOnly Property ConnectionString
        Get
            Dim temp As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|DB_RendaVia_Data.mdb;Persist Security Info=True;Jet OLEDB:Database Password=<DATABASE_PASSWORD>;"
            ' The |DataDirectory| token is replaced with the user's documents folder plus a
            ' trailing backslash, so the database file is read from that folder.
            Return temp.Replace("|DataDirectory|", Common.UserDocumentsFolder() & "\")
        End Get
    End Property

    ''' <summary>
    ''' Prefix and caption for the error boxes shown by the MessageBox-based methods; the
    ''' MsgBox-based lookups show only the raw exception text.
    ''' </summary>
    Private Const DBerrorMessagePrefix As String = "An application database error has occurred. Please contact technical support for assistance." & ControlChars.CrLf & ControlChars.CrLf & "Details: "
    Private Const DBerrorMessageCaption As String = "Practice Transformation Toolkit"

    Private disposedValue As Boolean

#End Region

#Region " Constructor "

    '-- ONLY Allows an instance of connection object when initiated
    Sub New()
        ' The DataDirectory application-domain setting is only initialized when it has not been
        ' set yet, so repeated construction leaves an existing value alone.
        If AppDomain.CurrentDomain.GetData("DataDirectory") Is Nothing Then
            Common.SetDataDirectoryLocation()
        End If
        ' The connection is opened immediately, so a missing database file or a bad connection
        ' string throws here rather than in a later query.
        _connection = New OleDbConnection(ConnectionString)
        _connection.Open()

    End Sub

#End Region

#Region " Functions "

    '=========================================================
    '== DB Connection
    '=========================================================
    Public ReadOnly Property Connection() As OleDbConnection
        Get
            Return _connection
        End Get
    End Property

    ''' <summary>
    ''' Returns every tool sorted by name in a table named "Tool"; if the query fails, the error box
    ''' is shown and the function returns Nothing.
    ''' </summary>
    Public Function GetTools() As DataTable
        Try
            Dim strSQL As String = "Select ToolID, ToolName From Tool order by ToolName"
            Dim adapter As New OleDbDataAdapter(strSQL, _connection)
            Dim ds As New DataSet()
            adapter.Fill(ds, "Tool")
            Return ds.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Organization types come back in SortValue order rather than alphabetically; on failure the
    ''' function returns Nothing after the message box.
    ''' </summary>
    Public Function GetOrganizationTypes() As DataTable
        Try
            Dim sql = "Select OrgType, OrgValue From OrganizationType order by SortValue"
            Dim da As New OleDbDataAdapter(sql, Me.Connection)
            Dim ds As New DataSet
            da.Fill(ds)

            Return ds.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' OrgValue is an Integer, so its text is inserted into the SQL directly; the result is the
    ''' first matching OrgType, or an empty string when no row matches.
    ''' </summary>
    Public Function GetOrganizationTypeFromOrgValue(ByVal OrgValue As Integer) As String
        Try
            Dim sql = "Select OrgType From OrganizationType where OrgValue = " & OrgValue.ToString
            Dim da As New OleDbDataAdapter(sql, Me.Connection)
            Dim ds As New DataSet
            da.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                Return ds.Tables(0).Rows(0).Item(0).ToString
            Else : Return String.Empty
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function GetDiseaseType(ByVal diseaseValue As String) As String
        Try
            ' OLE DB binds the ? placeholders by position, so the "@DiseaseValue" name is only a
            ' label; the order of Parameters.Add calls is what matters.
            Dim sql = "Select DiseaseType From TopDiseasesConditions where DiseaseValue = ?"
            Dim cmd As OleDbCommand = New OleDbCommand(sql, Me.Connection)
            cmd.Parameters.Add("@DiseaseValue", OleDbType.VarChar).Value = diseaseValue
            Dim adapter As New OleDbDataAdapter(cmd)
            Dim ds As New DataSet
            adapter.Fill(ds)
            ' Returns the first matching DiseaseType, or an empty string when no row matches; on
            ' an exception it returns Nothing.
            If ds.Tables(0).Rows.Count > 0 Then
                Return ds.Tables(0).Rows(0).Item(0).ToString
            Else : Return String.Empty
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists states from the Medicaid table in alphabetical order, typically for filling a
    ''' selection list.
    ''' </summary>
    Public Function GetStates() As DataTable
        Try
            Dim sql = "Select State From state_Medicaid order by State"
            Dim da As New OleDbDataAdapter(sql, Me.Connection)
            Dim ds As New DataSet
            da.Fill(ds)

            Return ds.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Looks up one state's Program_URL through a positional parameter; returns an empty string
    ''' when the state has no row.
    ''' </summary>
    Public Function GetMedicaidURL(ByVal state As String) As String
        Try
            Dim sql = "Select Program_URL From state_Medicaid where State = ?"
            Dim cmd As OleDbCommand = New OleDbCommand(sql, Me.Connection)
            cmd.Parameters.Add("@State", OleDbType.VarChar).Value = state

            Dim adapter As New OleDbDataAdapter(cmd)
            Dim ds As New DataSet
            adapter.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                Return ds.Tables(0).Rows(0).Item(0).ToString
            Else : Return String.Empty
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs whatever SQL text the caller passes, unchanged, and returns the first result table, or
    ''' Nothing if the statement fails.
    ''' </summary>
    Public Function GetContentDataTableFromSQL(ByVal sql As String) As DataTable
        Try
            Dim cmd As OleDbCommand = New OleDbCommand(sql, Me.Connection)

            Dim da As New OleDbDataAdapter(cmd)
            Dim ds As New DataSet
            da.Fill(ds)

            Return ds.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    '****** <Income Statement> ******

    Public Function IncomeStatementDataExists(Optional ByVal Year As Integer = Nothing, Optional PracticeID As Integer = 1) As Boolean
        Try
            Dim sql = ""
            ' Year's default of Nothing is 0 for an Integer, so 0 means "any year": it checks
            ' whether the practice has any statement rows at all, otherwise whether it has rows
            ' for that year.
            If Year = 0 Then
                sql = "SELECT IncomeStatementID from CI_IncomeStatement where PracticeID = " & PracticeID
            Else : sql = "SELECT IncomeStatementID from CI_IncomeStatement where (YearValue = " & Year & ") and (PracticeID = " & PracticeID & ") "

            End If
            Dim adapter As New OleDbDataAdapter(sql, _connection)
            Dim ds As New DataSet()
            adapter.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                Return True
            Else : Return False
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Creates one CI_IncomeStatement row for each template line for the given year and practice,
    ''' so the statement for that year has every account line from the start.
    ''' </summary>
    Public Sub AddIncomeStatement(ByVal Year As Integer, Optional ByVal CopyYear As Integer? = Nothing, Optional PracticeID As Integer = 1)
        Try
            Dim cmd As OleDbCommand
            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim inserted As Integer
            Dim rows As Integer
            Dim sql As String

            ds = New DataSet
            inserted = 0

            '-- Create the OleDbAdapter virtual table and fill it with ALL template ids from the CI_IncomeStatementTemplate table
            sql = "SELECT IncomeStatementTemplateID From CI_IncomeStatementTemplate"
            ' No filter is applied, so every template ID in CI_IncomeStatementTemplate gets a row,
            ' including templates added after earlier years were created.
            da = New OleDbDataAdapter(sql, _connection)
            da.Fill(ds, "TemplateIDs")
            _transaction = _connection.BeginTransaction()

            '-- Loop through each row, and insert into CI_IncomeStatement table
            For Each templateRow As DataRow In ds.Tables(0).Rows
                ' Without CopyYear the Amount column is left out of the insert, so new rows get
                ' the column's default; with CopyYear, each amount is taken from that year's row
                ' for the same template.
                If CopyYear IsNot Nothing Then
                    sql = "insert into CI_IncomeStatement (IncomeStatementTemplateID, YearValue, PracticeID, Amount) values (?,?,?,?)"
                Else
                    sql = "insert into CI_IncomeStatement (IncomeStatementTemplateID, YearValue, PracticeID) values (?,?,?)"
                End If

                cmd = New OleDbCommand(sql, _connection, _transaction)
                With cmd.Parameters
                    ' The parameters are added in the same order as the columns in the insert
                    ' statement because OLE DB matches ? placeholders by position.
                    .Add("@IncomeStatementTemplateID", OleDbType.Integer).Value = templateRow(0)
                    .Add("@YearValue", OleDbType.Integer).Value = Year
                    .Add("@PracticeID", OleDbType.Integer).Value = PracticeID
                    If CopyYear IsNot Nothing Then
                        ' The source amount is matched on template, year and PracticeID. A null
                        ' stored amount comes back as Nothing and is written as
                        ' DBNull, while a year with no row comes back as 0 and is written as 0.
                        Dim copiedAmount As Decimal? = GetIncomeStatementAcountAmount(CInt(templateRow(0)), CInt(CopyYear), PracticeID)
                        If copiedAmount Is Nothing Then
                            .Add("@Amount", OleDbType.Currency).Value = DBNull.Value
                        Else : .Add("@Amount", OleDbType.Currency).Value = copiedAmount
                        End If
                    End If
                End With
                ' All rows are inserted in one transaction, so an exception partway through
                ' rolls back the rows inserted so far.
                rows = cmd.ExecuteNonQuery
                ' Comparing the Integer row count with Nothing is the same as comparing it with 0,
                ' so the message appears for each row the insert did not add, and the loop
                ' continues.
                If rows = Nothing Then
                    MsgBox("Could not insert value.")
                End If
            Next
            _transaction.Commit()
            _transaction = Nothing

            inserted = ds.Tables(0).Rows.Count
        Catch ex As Exception
            If _transaction IsNot Nothing Then
                _transaction.Rollback()
                _transaction = Nothing
            End If
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Returns Nothing for a null or empty stored amount, 0 when no row exists for the template,
    ''' year and practice, or otherwise the first matching amount as a Decimal.
    ''' </summary>
    Private Function GetIncomeStatementAcountAmount(ByVal IncomeStatementTemplateID As Integer, ByVal Year As Integer, ByVal PracticeID As Integer) As Decimal?
        Try
            Dim sql As String
            sql = "SELECT Amount FROM CI_IncomeStatement where IncomeStatementTemplateID = " & IncomeStatementTemplateID & " and YearValue = " & Year.ToString & " and PracticeID = " & PracticeID
            Using da As New OleDbDataAdapter(sql, _connection)
                ' Runs inside AddIncomeStatement's transaction, as Jet requires of every command on
                ' the connection while it is pending.
                da.SelectCommand.Transaction = _transaction
                Using ds As New DataSet()
                    da.Fill(ds, "Tool")
                    If ds.Tables(0).Rows.Count > 0 Then
                        Dim value As Object
                        Dim returnValueDecimal As Decimal? = Nothing
                        value = ds.Tables(0).Rows(0).Item(0)
                        If Common.IsDBNullOrNothingOrEmpty(value) Then
                            Return returnValueDecimal
                        Else
                            returnValueDecimal = CType(value, Decimal?)
                            Return returnValueDecimal
                        End If
                    Else : Return CDec(0)
                    End If
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Function

    ''' <summary>
    ''' Always reads the average from the most recent year that has national averages, whatever year
    ''' the statement is for, and returns 0 when that template has no average row.
    ''' </summary>
    Private Function GetIncomeStatementAverageAmount(ByVal IncomeStatementTemplateID As Integer) As Single
        Try
            Dim sql As String
            sql = "SELECT Average FROM CI_IncomeStatementAverage where IncomeStatementTemplateID = " & IncomeStatementTemplateID & " and YearValue = " & GetIncomeStatementMostRecentNationalAverageDataYear()
            Dim adapter As New OleDbDataAdapter(sql, _connection)
            Dim ds As New DataSet()
            adapter.Fill(ds, "Tool")
            If ds.Tables(0).Rows.Count > 0 Then
                Return CSng(ds.Tables(0).Rows(0).Item(0))
            Else : Return 0
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Builds a date/value series of one template's amounts across all of a practice's years, for
    ''' charting, in ascending year order.
    ''' </summary>
    Public Function GetIncomeStatementAccountChartData(ByVal IncomeStatementTemplateID As Integer, Optional PracticeID As Integer = 1) As DataTable
        Try
            Dim stb As New System.Text.StringBuilder
            ' Each four-digit YearValue is joined with '1231' to form an eight-digit string; the
            ' '####/##/##' mask turns it into year/12/31, and cdate converts that, so each point
            ' is dated the last day of its year.
            stb.AppendLine("   SELECT cdate(format(cstr(yearValue)+'1231', '####/##/##')) as DateValue, ")
            stb.AppendLine("          CI_IncomeStatement.Amount as GraphValue ")
            stb.AppendLine("     FROM CI_IncomeStatement ")
            stb.AppendLine("    WHERE CI_IncomeStatement.IncomeStatementTemplateID = " & IncomeStatementTemplateID & " and CI_IncomeStatement.PracticeID = " & PracticeID & " ")
            stb.AppendLine(" ORDER BY YearValue asc")

            Dim adapter As New OleDbDataAdapter(stb.ToString, _connection)
            Dim ds As New DataSet()
            ' Tables(0) is the table built by ChartSeriesDateValueDataTable, so the result keeps
            ' its schema; Fill puts rows into that table only if its TableName is "ChartData", and
            ' otherwise into a second table.
            ds.Tables.Add(ChartData.ChartSeriesDateValueDataTable())
            adapter.Fill(ds, "ChartData")
            Return ds.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    Public Function GetIncomeStatementYearsWithData(Optional PracticeID As Integer = 1) As DataTable
        Try
            ' Gives each year that has statement rows for the practice once, in ascending order,
            ' for example to fill a year picker.
            Dim sql As String = "SELECT DISTINCT YearValue FROM CI_IncomeStatement where PracticeID = " & PracticeID & " order by YearValue asc"
            Dim da As New OleDbDataAdapter(sql, _connection)
            Dim ds As New DataSet
            da.Fill(ds)
            Return ds.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    Public Function GetStaffYearsWithData(Optional PracticeID As Integer = 1) As DataTable
        Try
            ' Same as the income statement year list, but read from the Staff table.
            Dim sql As String = "SELECT DISTINCT YearValue FROM Staff where PracticeID = " & PracticeID & " order by YearValue asc"
            Dim da As New OleDbDataAdapter(sql, _connection)
            Dim ds As New DataSet
            da.Fill(ds)
            Return ds.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' The SQL comes from GetIncomeStatementDataSQL, which already picks the matching
    ''' national-average year and the scaling for this year and practice.
    ''' </summary>
    Public Function GetIncomeStatementData(ByVal Year As Integer, Optional PracticeID As Integer = 1) As DataTable
        Try
            '-- Pull data from current version of the toolkit (show only a single year)
            Dim adapter As New OleDbDataAdapter(GetIncomeStatementDataSQL(Year, PracticeID), _connection)
            Dim ds As New DataSet()
            adapter.Fill(ds, "Tool")
            Return ds.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    Public Function GetIncomeStatementDataSQL(ByVal Year As Integer, Optional PracticeID As Integer = 1) As String
        Try
            Dim NationalAverageYear As Integer
            ' The averages for the statement's own year are used when they exist; otherwise the
            ' latest average year is used, so a year newer than the average data is compared with
            ' the most recent averages.
            If IncomeStatementNationalAverageDataExists(Year) = True Then
                NationalAverageYear = Year
            Else : NationalAverageYear = GetIncomeStatementMostRecentNationalAverageDataYear()
            End If

            Dim stb As New System.Text.StringBuilder
            stb.AppendLine("SELECT CI_IncomeStatement.IncomeStatementID, ")
            stb.AppendLine("       CI_IncomeStatement.IncomeStatementTemplateID, CI_IncomeStatementTemplate.Code, CI_IncomeStatementTemplate.Sort, ")
            stb.AppendLine("       CI_IncomeStatementTemplate.Flow, CI_IncomeStatementTemplate.Type, CI_IncomeStatementTemplate.Account, CI_IncomeStatement.Amount, ")
            ' The stored average is multiplied by the value GetProviderFTECount returns for the
            ' statement year, written into the SQL as a literal; for example, an Average of 1000
            ' with a count of 2.5 gives a NationalAverage of 2500.
            stb.AppendLine("       CI_IncomeStatement.YearValue, CI_IncomeStatement.PracticeID, CI_IncomeStatementAverage.Average * " & GetProviderFTECount(Year) & " AS NationalAverage ")
            stb.AppendLine("  FROM (CI_IncomeStatement ")
            stb.AppendLine("        INNER JOIN CI_IncomeStatementTemplate ON CI_IncomeStatementTemplate.IncomeStatementTemplateID = CI_IncomeStatement.IncomeStatementTemplateID) ")
            ' The average rows are narrowed to NationalAverageYear before the join on template,
            ' so each statement line meets at most one average row for that year.
            stb.AppendLine("       LEFT JOIN (SELECT * FROM CI_IncomeStatementAverage WHERE YearValue = " & NationalAverageYear.ToString & ") AS CI_IncomeStatementAverage ON CI_IncomeStatementAverage.IncomeStatementTemplateID = CI_IncomeStatement.IncomeStatementTemplateID ")
            ' Statement lines without an average row for NationalAverageYear are still returned,
            ' sorted by the template's Sort value.
            stb.AppendLine(" WHERE CI_IncomeStatement.YearValue = " & Year & " and PracticeID = " & PracticeID & " order by Sort asc")
            Return stb.ToString
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' An aggregate query always returns one row. With no average rows, Max gives a null, CInt
    ''' throws, the error box is shown and the function returns 0.
    ''' </summary>
    Public Function GetIncomeStatementMostRecentNationalAverageDataYear() As Integer
        Try
            Dim sql As String
            sql = "SELECT Max(YearValue) FROM CI_IncomeStatementAverage"
            Dim adapter As New OleDbDataAdapter(sql, _connection)
            Dim ds As New DataSet()
            adapter.Fill(ds, "Tool")
            If ds.Tables(0).Rows.Count > 0 Then
                Return CInt(ds.Tables(0).Rows(0).Item(0))
            Else : Return 0
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Public form of the same year choice that GetIncomeStatementDataSQL makes, so callers can
    ''' show which average year a statement is compared against.
    ''' </summary>
    Public Function IncomeStatementNationalAverageYearOrMostRecentYear(ByVal year As Integer) As Integer
        If IncomeStatementNationalAverageDataExists(year) = True Then
            Return year
        Else : Return GetIncomeStatementMostRecentNationalAverageDataYear()
        End If
    End Function

    ''' <summary>
    ''' True when at least one national-average row exists for the year; on a query error it shows
    ''' the message and returns False, which makes callers fall back to the most recent year.
    ''' </summary>
    Private Function IncomeStatementNationalAverageDataExists(year As Integer) As Boolean
        Try
            Dim sql As String = "SELECT IncomeStatementAverageID from CI_IncomeStatementAverage where YearValue = " & (year)
            Dim adapter As New OleDbDataAdapter(sql, _connection)
            Dim ds As New DataSet()
            adapter.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                Return True
            Else : Return False
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    '****** </Income Statement> ******

#End Region

End Class
