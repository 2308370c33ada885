Imports System.Data.OleDb
Imports RendaVia.PracticeReadinessCommon
Imports System.Text
Imports RendaVia.ChartData


Partial Public Class DBData
    Implements IDisposable


#Region " Common Database Access Variables "

    ''' <summary>
    ''' Every caught database error shows this text followed by the exception message, so the user
    ''' sees the provider's own wording after a fixed support notice.
    ''' </summary>

#End Region

    ''' <summary>
    ''' Builds one chart row per section topic returned by the results query. GraphValue is that
    ''' topic's non-zero average score, and Color is chosen from that value. If an error occurs, a
    ''' message box is shown and Nothing is returned, so callers must allow for a missing table.
    ''' </summary>
    Public Function GetPracticeReadinessChartData() As DataTable
        Try
            Dim ds As New DataSet()
            Dim chartTable As DataTable = ChartData.ChartSeriesPracticeReadinessDataTable()
            Dim SQL As String = PracticeReadinessPracticeResultsSQL()
            Dim da As New OleDb.OleDbDataAdapter(SQL, _connection)
            ' The table name given here is not used later; the loop reads Tables(0) by position.
            da.Fill(ds, "SectionsAndTopics")

            For Each row As DataRow In ds.Tables(0).Rows
                Dim newRow As DataRow = chartTable.NewRow()
                ' CInt needs a non-null SectionTopicID; a null value throws, and the error path
                ' returns Nothing instead of a partial chart.
                Dim sectionTopicID As Integer = CInt(row("SectionTopicID"))
                ' Runs one more lookup for each topic row, so the chart costs one query per topic
                ' on top of the first query.
                Dim averageScore As String = PracticeReadinessNonZeroAverageScorebySectionTopic(sectionTopicID)
                Dim graphValue As Single = 0
                ' An empty string from the average lookup means no score, and the bar is drawn at
                ' 0. For example, "" gives 0 while "3.5" gives 3.5. Any other text that CSng
                ' cannot parse throws and ends the whole chart.
                If averageScore <> "" Then graphValue = CSng(averageScore)
                newRow("SectionTopicID") = row("SectionTopicID")
                newRow("NameValue") = row("Topic")
                newRow("GraphValue") = graphValue
                ' The colour comes from the same number that is plotted, so a topic with no score
                ' gets the colour for 0.
                newRow("Color") = PracticeReadinessCommon.GetScoreColor(graphValue)
                chartTable.Rows.Add(newRow)
            Next

            Return chartTable
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Returns every row and column of the survey detail table unfiltered. It returns Nothing after
    ''' showing the error message.
    ''' </summary>
    Public Function GetSurveyDetailData() As DataTable
        Try
            Dim da As OleDb.OleDbDataAdapter
            Dim ds As DataSet
            Dim SQL As New StringBuilder()
            SQL.AppendLine("   SELECT * from PR_SurveyDetail ")
            da = New OleDb.OleDbDataAdapter(SQL.ToString(), _connection)
            ds = New DataSet()
            da.Fill(ds, "PR_SurveyDetail")
            Return ds.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Empties the detail table first and then the header table, reusing one command with new text.
    ''' Each delete takes effect on its own, so if the header delete fails the detail rows are
    ''' already gone. Errors are shown, not raised, so callers cannot tell that a failure happened.
    ''' </summary>
    Public Sub DeleteAllPracticeReadinessSurveyData()
        Try
            Dim cmd As OleDb.OleDbCommand
            Dim SQL As String = "delete From PR_SurveyDetail "
            cmd = New OleDb.OleDbCommand(SQL, _connection)
            cmd.ExecuteNonQuery()
            SQL = "delete From PR_SurveyHeader "
            cmd.CommandText = SQL
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other readers, this method rethrows instead of showing a message box, so the
    ''' caller must catch errors.
    ''' </summary>
    Public Function GetPracticeReadinessGuidanceText(ByVal SectionTopicID As Integer) As String
        Try
            Dim cmd As OleDb.OleDbCommand
            Dim reader As OleDb.OleDbDataReader
            Dim guidance As String
            Dim SQL As New StringBuilder()
            SQL.AppendLine("   SELECT Guidance ")
            SQL.AppendLine("     FROM PR_SectionTopic ")
            ' The topic ID is an Integer turned into text, so only digits reach the SQL.
            SQL.AppendLine("    WHERE SectionTopicID = " & SectionTopicID.ToString())
            cmd = New OleDb.OleDbCommand(SQL.ToString(), _connection)
            ' SequentialAccess requires columns to be read in order. That holds here because only
            ' column 0 is read.
            reader = cmd.ExecuteReader(CommandBehavior.SequentialAccess)
            Try
                ' The result of Read is ignored. If no topic matches, reader(0) throws and the
                ' exception goes to the caller.
                reader.Read()
                ' CStr on a database null throws, so a topic with no guidance text also ends in an
                ' exception.
                guidance = CStr(reader(0))
            Finally
                reader.Close()
            End Try
            Return guidance
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the title and URL of each resource for one topic, in whatever order the database
    ''' gives. With no matches it returns an empty table, not Nothing. It returns Nothing only after
    ''' an error message.
    ''' </summary>
    Public Function GetPracticeReadinessLinks(ByVal sectionTopicID As Integer) As DataTable
        Try
            Dim da As OleDb.OleDbDataAdapter
            Dim ds As DataSet
            Dim SQL As New StringBuilder()
            SQL.AppendLine("   SELECT  ")
            SQL.AppendLine("          [LinkTitle],  ")
            SQL.AppendLine("          [LinkURL]  ")
            SQL.AppendLine("     FROM PR_Resource   ")
            SQL.AppendLine("    WHERE SectionTopicID = " & sectionTopicID.ToString())
            da = New OleDb.OleDbDataAdapter(SQL.ToString(), _connection)
            ds = New DataSet()
            da.Fill(ds, "PR_Resource")
            Return ds.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function


#Region " Open / Close / Dispose "

    ''' <summary>
    ''' Closes the connection and clears the field. Any later call to a query method lands in its
    ''' error path because the field is Nothing.
    ''' </summary>
    Public Sub Close()
        _connection.Close()
        _connection = Nothing
    End Sub

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The guard means only the first Dispose(True) closes the connection. The flag is set even
        ' when disposing is False, and then nothing is closed.
        If Not Me.disposedValue Then
            If disposing AndAlso _connection IsNot Nothing Then
                _connection.Close()
                _connection = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' SuppressFinalize follows the standard pattern, so no finalizer runs once disposal is
        ' done.
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

    ''' <summary>
    ''' Looks up the Comments_Time text for one measure. It returns the first column of the first
    ''' matching row, or String.Empty when no row matches.
    ''' </summary>
    Public Function FormSummary1GetDescription(ByVal key As String) As String
        Try

            Dim SQL As String
            SQL = "Select Comments_Time From CI_MeasureTemplate where Measure = ?" 'Will only use Measure for now.


            Dim cmd As New OleDb.OleDbCommand(SQL, _connection)
            With cmd.Parameters
                ' OleDb binds parameters by position, not by name, so this single parameter fills
                ' the single question mark whatever it is called.
                .Add("@Measure", OleDb.OleDbType.VarChar).Value = key
            End With
            Dim da As New OleDb.OleDbDataAdapter(cmd)
            Dim commentsDS As New DataSet()
            ' Fill is used for a single value, so several matching rows are fine; only the first
            ' one is read.
            da.Fill(commentsDS)

            If commentsDS.Tables(0).Rows.Count > 0 Then
                ' A database null in Comments_Time becomes an empty string here, because
                ' DBNull.ToString returns an empty string.
                Return commentsDS.Tables(0).Rows.Item(0)(0).ToString
            Else
                Return String.Empty
            End If

        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Updates the goal and selection flag of an existing action-plan row found by measure
    ''' template, practice and year. It returns True if at least one row changed and False if none
    ''' matched; no row is inserted. After an error, the Boolean function falls through to its
    ''' default False, so callers get the same result for "no match" and "failed".
    ''' </summary>
    Public Function FormSummary1UpdateGoalSettingActionPlan(ByVal Goal As Integer, ByVal IsSelected As Boolean, ByVal MeasureTemplateID As Integer, ByVal PracticeID As Integer, ByVal YearValue As Integer) As Boolean
        Try
            Dim RecordCount As Integer = 0
            Dim SQL As String
            SQL = "update CI_GoalSettingActionPlan set Goal = ?, IsSelected = ? where MeasureTemplateID = ? and PracticeID = ? and YearValue = ?"


            Dim cmd As New OleDb.OleDbCommand(SQL, _connection)
            ' The Add calls must stay in the same order as the question marks in the SQL (Goal,
            ' IsSelected, MeasureTemplateID, PracticeID, YearValue), because OleDb ignores the
            ' names.
            With cmd.Parameters
                .Add("@Goal", OleDb.OleDbType.Integer).Value = Goal
                .Add("@IsSelected", OleDb.OleDbType.Boolean).Value = IsSelected
                .Add("@MeasureTemplateID", OleDb.OleDbType.Integer).Value = MeasureTemplateID
                .Add("@PracticeID", OleDb.OleDbType.Integer).Value = PracticeID
                .Add("@YearValue", OleDb.OleDbType.Integer).Value = YearValue
            End With

            RecordCount = cmd.ExecuteNonQuery()

            If RecordCount = 0 Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Reads every column of the CI_Final rows for one type and year, always for practice 1. It
    ''' returns Nothing after an error message.
    ''' </summary>
    Public Function CISummaryFormGetMergeData(ByVal SType As String, ByVal YearValue As Integer) As DataTable
        Try
            Dim SQL As String

            ' The type is passed as a parameter, but the year is written into the SQL text;
            ' PracticeID is fixed at 1 in the SQL.
            SQL = "Select * from CI_Final where type=? and PracticeID = 1 and YearValue = " & YearValue

            Dim cmd As New OleDb.OleDbCommand(SQL, Me.Connection)
            ' A Nothing type becomes an empty string, so the query then matches only rows whose
            ' type is empty text, never null types.
            cmd.Parameters.Add("@type", OleDb.OleDbType.VarChar).Value = If(SType, "")
            Dim da_Questions As New OleDb.OleDbDataAdapter(cmd)
            Dim ds_Questions As New DataSet()
            ' The table name passed to Fill has no effect on the result, since Tables(0) is
            ' returned by position. The same holds for the methods below.
            da_Questions.Fill(ds_Questions, "view_Questions1")
            Return ds_Questions.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    Public Function CISummaryFormGetSumData(ByVal SType As String, ByVal YearValue As Integer) As DataTable
        Try
            Dim SQL As String

            SQL = "Select * from CI_FinalSum where type=? and PracticeID = 1 and YearValue = " & YearValue

            Dim cmd As New OleDb.OleDbCommand(SQL, Me.Connection)
            cmd.Parameters.Add("@type", OleDb.OleDbType.VarChar).Value = If(SType, "")
            Dim da_Questions As New OleDb.OleDbDataAdapter(cmd)
            Dim ds_Questions As New DataSet()
            da_Questions.Fill(ds_Questions, "view_Questions2")
            Return ds_Questions.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function


    Public Function CISummaryFormGetSumDataM(ByVal SType As String, ByVal YearValue As Integer) As DataTable
        Try
            Dim SQL As String

            ' This view uses its own column names, MPracticeID and MYearValue, for practice and
            ' year, instead of PracticeID and YearValue.
            SQL = "Select * from CI_FinalSum_Mortality where type=? and MPracticeID = 1 and MYearValue = " & YearValue

            Dim cmd As New OleDb.OleDbCommand(SQL, Me.Connection)
            cmd.Parameters.Add("@type", OleDb.OleDbType.VarChar).Value = If(SType, "")
            Dim da_Questions As New OleDb.OleDbDataAdapter(cmd)
            Dim ds_Questions As New DataSet()
            da_Questions.Fill(ds_Questions, "view_Questions3")
            Return ds_Questions.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    Public Function CISummaryFormGetITData(ByVal SType As String, ByVal YearValue As Integer) As DataTable
        Try
            Dim SQL As String

            SQL = "Select * from CI_ITCosts where type=? and PracticeID = 1 and YearValue = " & YearValue

            Dim cmd As New OleDb.OleDbCommand(SQL, Me.Connection)
            cmd.Parameters.Add("@type", OleDb.OleDbType.VarChar).Value = If(SType, "")
            Dim da_Questions As New OleDb.OleDbDataAdapter(cmd)
            Dim ds_Questions As New DataSet()
            da_Questions.Fill(ds_Questions, "view_Questions3")
            Return ds_Questions.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Reads the L-suffixed ROI columns under the names ROIToDate and ROIGoal. A caller that reads
    ''' those column names can use this table or the full merge table without change.
    ''' </summary>
    Public Function CISummaryFormGetMergeDataL(ByVal SType As String, ByVal YearValue As Integer) As DataTable
        Try
            Dim SQL As String

            SQL = "Select Measure, ROIToDateL as ROIToDate, ROIGoalL as ROIGoal from CI_Final where type=? and PracticeID = 1 and YearValue = " & YearValue

            Dim cmd As New OleDb.OleDbCommand(SQL, Me.Connection)
            cmd.Parameters.Add("@type", OleDb.OleDbType.VarChar).Value = If(SType, "")
            Dim da_Questions As New OleDb.OleDbDataAdapter(cmd)
            Dim ds_Questions As New DataSet()
            da_Questions.Fill(ds_Questions, "view_Questions1")
            Return ds_Questions.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function


    ''' <summary>
    ''' Returns goal type, category and Amount1 for one measure, renamed to the display headers
    ''' Goal, Revenue Variables and Amount. Rows are sorted by the sort column, so the display order
    ''' comes from the database.
    ''' </summary>
    Public Function CISummaryFormGetPassData(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Try
            Dim SQL As String

            SQL = "Select goaltype as Goal, Category as [Revenue Variables], Amount1 as Amount From CI_Details where Measure = ? and PracticeID = 1 and YearValue = " & YearValue & " order by sort"

            Dim cmd As New OleDb.OleDbCommand(SQL, Me.Connection)
            cmd.Parameters.Add("@Measure", OleDb.OleDbType.VarChar).Value = If(Measure, "")
            Dim da_Questions As New OleDb.OleDbDataAdapter(cmd)
            Dim ds_Questions As New DataSet()
            da_Questions.Fill(ds_Questions, "view_Questions")
            Return ds_Questions.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    Public Function CISummaryFormGetPercentData(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Try
            Dim SQL As String

            ' Dividing by 100 turns stored whole-number percents into fractions, for example
            ' Practice 25 becomes 0.25. DISTINCT collapses the many detail rows of one measure
            ' that share the same values into a single row.
            SQL = "Select Distinct Measure as [Action], Practice / 100 as [Practice to Date], Goal/100 as [Future ROI Goal], needcal From CI_Details where Measure = ? and PracticeID = 1 and YearValue = " & YearValue

            Dim cmd As New OleDb.OleDbCommand(SQL, Me.Connection)
            cmd.Parameters.Add("@Measure", OleDb.OleDbType.VarChar).Value = If(Measure, "")
            Dim da_Questions As New OleDb.OleDbDataAdapter(cmd)
            Dim ds_Questions As New DataSet()
            da_Questions.Fill(ds_Questions, "view_Questions")
            Return ds_Questions.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Picks its source table from Measure. A non-empty measure reads CI_Details, taking Amount1 as
    ''' it is. An empty or Nothing measure reads CI_Details_TimeLbr and renames AmountTime to
    ''' Amount1, so both branches return the same three column names.
    ''' </summary>
    Public Function CISummaryFormGetPassData2(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Try
            Dim SQL As String
            ' In Visual Basic, Nothing compares equal to "", so a Nothing measure takes the else
            ' branch. The parameter is then sent as "", and the query matches rows whose Measure
            ' is empty text.
            If Measure <> "" Then
                SQL = "Select Category as [Expense Variables], Amount5 as Amount, Amount1 From CI_Details where Measure = ? and PracticeID = 1 and YearValue = " & YearValue
            Else
                SQL = "Select Category as [Expense Variables], Amount5 as Amount, AmountTime as Amount1 From CI_Details_TimeLbr where Measure = ? and PracticeID = 1 and YearValue = " & YearValue
            End If
            Dim cmd As New OleDb.OleDbCommand(SQL, Me.Connection)
            cmd.Parameters.Add("@Measure", OleDb.OleDbType.VarChar).Value = If(Measure, "")
            Dim da_Questions As New OleDb.OleDbDataAdapter(cmd)
            Dim ds_Questions As New DataSet()
            da_Questions.Fill(ds_Questions, "view_Questions")
            Return ds_Questions.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    Public Function CISummaryFormGetPercentData2(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Try
            Dim SQL As String

            ' This has the same SQL and result as CISummaryFormGetPercentData, and so do the 3 and
            ' 4 variants below.
            SQL = "Select Distinct Measure as [Action], Practice / 100 as [Practice to Date], Goal/100 as [Future ROI Goal], needcal From CI_Details where Measure = ? and PracticeID = 1 and YearValue = " & YearValue

            Dim cmd As New OleDb.OleDbCommand(SQL, Me.Connection)
            cmd.Parameters.Add("@Measure", OleDb.OleDbType.VarChar).Value = If(Measure, "")
            Dim da_Questions As New OleDb.OleDbDataAdapter(cmd)
            Dim ds_Questions As New DataSet()
            da_Questions.Fill(ds_Questions, "view_Questions")
            Return ds_Questions.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Reads the labor-saving rows for one measure from CI_Details_TimeLbr, with AmountLbr renamed
    ''' to Amount1. The column layout therefore matches the expense and time-saving tables.
    ''' </summary>
    Public Function CISummaryFormGetPassData3(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Try
            Dim SQL As String

            SQL = "Select Category as [Labor Saving Variables], Amount5 as Amount, AmountLbr as Amount1 From CI_Details_TimeLbr where Measure = ? and PracticeID = 1 and YearValue = " & YearValue

            Dim cmd As New OleDb.OleDbCommand(SQL, Me.Connection)
            cmd.Parameters.Add("@Measure", OleDb.OleDbType.VarChar).Value = If(Measure, "")
            Dim da_Questions As New OleDb.OleDbDataAdapter(cmd)
            Dim ds_Questions As New DataSet()
            da_Questions.Fill(ds_Questions, "view_Questions")
            Return ds_Questions.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    Public Function CISummaryFormGetPercentData3(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Try
            Dim SQL As String

            SQL = "Select Distinct Measure as [Action], Practice / 100 as [Practice to Date], Goal/100 as [Future ROI Goal], needcal From CI_Details where Measure = ? and PracticeID = 1 and YearValue = " & YearValue

            Dim cmd As New OleDb.OleDbCommand(SQL, Me.Connection)
            cmd.Parameters.Add("@Measure", OleDb.OleDbType.VarChar).Value = If(Measure, "")
            Dim da_Questions As New OleDb.OleDbDataAdapter(cmd)
            Dim ds_Questions As New DataSet()
            da_Questions.Fill(ds_Questions, "view_Questions")
            Return ds_Questions.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function


    Public Function CISummaryFormGetPassData4(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Try
            Dim SQL As String

            ' Only rows with Timecal set to True are returned. Each row gets the constant column
            ' Hour1 with the text H, so callers can read a unit from a column.
            SQL = "Select Category as [Time Saving Variables], Amount5 as Amount, AmountTime as Amount1, 'H' as Hour1 From CI_Details_TimeLbr where Measure = ? and Timecal = True and PracticeID = 1 and YearValue = " & YearValue

            Dim cmd As New OleDb.OleDbCommand(SQL, Me.Connection)
            cmd.Parameters.Add("@Measure", OleDb.OleDbType.VarChar).Value = If(Measure, "")
            Dim da_Questions As New OleDb.OleDbDataAdapter(cmd)
            Dim ds_Questions As New DataSet()
            da_Questions.Fill(ds_Questions, "view_Questions")
            Return ds_Questions.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    Public Function CISummaryFormGetPercentData4(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Try
            Dim SQL As String

            SQL = "Select Distinct Measure as [Action], Practice / 100 as [Practice to Date], Goal/100 as [Future ROI Goal], needcal From CI_Details where Measure = ? and PracticeID = 1 and YearValue = " & YearValue

            Dim cmd As New OleDb.OleDbCommand(SQL, Me.Connection)
            cmd.Parameters.Add("@Measure", OleDb.OleDbType.VarChar).Value = If(Measure, "")
            Dim da_Questions As New OleDb.OleDbDataAdapter(cmd)
            Dim ds_Questions As New DataSet()
            da_Questions.Fill(ds_Questions, "view_Questions")
            Return ds_Questions.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Returns every column of the detail rows for one measure and year, with no sort order and no
    ''' renamed columns.
    ''' </summary>
    Public Function CISummaryFormGetPassData5(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Try
            Dim SQL As String

            SQL = "Select * From CI_Details where Measure = ? and PracticeID = 1 and YearValue = " & YearValue

            Dim cmd As New OleDb.OleDbCommand(SQL, Me.Connection)
            cmd.Parameters.Add("@Measure", OleDb.OleDbType.VarChar).Value = If(Measure, "")
            Dim da_Questions As New OleDb.OleDbDataAdapter(cmd)
            Dim ds_Questions As New DataSet()
            da_Questions.Fill(ds_Questions, "view_Questions")
            Return ds_Questions.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    Public Function CISummaryFormGetPercentData5(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Try
            Dim SQL As String

            ' Extends the percent query with patient visits, staff FTE and two default values with
            ' their descriptions. Because of DISTINCT, a measure yields several rows whenever
            ' those added columns differ between its detail rows.
            SQL = "Select Distinct Measure as [Action], Practice / 100 as [Practice to Date], Goal/100 as [Future ROI Goal], needcal, PatientNum1 as [Patient Visits], StaffFTENum as [Staff FTE], default1 as [Default Value], default1_desc as [Default Description], default2 as [Second Default Value], default2_desc as [Second Default Description] From CI_Details where Measure = ? and PracticeID = 1 and YearValue = " & YearValue

            Dim cmd As New OleDb.OleDbCommand(SQL, Me.Connection)
            cmd.Parameters.Add("@Measure", OleDb.OleDbType.VarChar).Value = If(Measure, "")
            Dim da_Questions As New OleDb.OleDbDataAdapter(cmd)
            Dim ds_Questions As New DataSet()
            da_Questions.Fill(ds_Questions, "view_Questions")
            Return ds_Questions.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

End Class
