Imports System.Data
Imports System.Data.OleDb
Imports System.Text

Partial Public Class DBData
    Implements IDisposable

    ''' <summary>
    ''' Put in front of every exception message shown by the MessageBox handlers; the two line
    ''' breaks set it apart from the technical details.
    ''' </summary>

#Region " vendor selection "

    ''' <summary>
    ''' Only builds the query text and does not run it. It selects one vendor/reference pair's score
    ''' rows and leaves out the unscored background category.
    ''' </summary>
    Public Function VendorSelectionReferenceScoringQuestionsSelectSQL(ReferenceName As String, VendorName As String) As String
        Try
            Dim StrSQL As New StringBuilder
            StrSQL.AppendLine("   SELECT * FROM VS_ReferenceEvaluationScore ")
            ' Each single quote is doubled so that a name with an apostrophe stays inside its
            ' literal, e.g. Smith's Clinic becomes 'Smith''s Clinic'.
            StrSQL.AppendLine("    WHERE ReferenceName = '" & Replace(ReferenceName, "'", "''") & "' and VendorName='" & Replace(VendorName, "'", "''") & "' and QuestionCategory <> 'Background Information (not included in score total)' ")

            Return StrSQL.ToString
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Same category filter as the builder above, but over every vendor and reference at once. On
    ''' error it shows the raw message and returns Nothing.
    ''' </summary>
    Public Function GetVendorSelectionReferenceQuestionsScores() As DataTable
        Try
            Dim SelectSQL As String
            SelectSQL = "Select * FROM VS_ReferenceEvaluationScore where QuestionCategory <> 'Background Information (not included in score total)' "

            Dim SelectCMD As New OleDbCommand(SelectSQL, Connection)
            Dim da As New OleDbDataAdapter(SelectCMD)
            Dim ds As New DataSet()
            da.Fill(ds, "VS_ReferenceEvaluationScore")
            Return ds.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function

    Public Function VendorSelectionReferenceScoringExistingEvaluationsList() As DataTable
        Try
            Dim SelectSQL As String
            ' Jet's + operator gives Null when either name is Null, so such a pair gets no display
            ' text. DISTINCT keeps one list entry per vendor/reference pair however many score
            ' rows it has.
            SelectSQL = "SELECT DISTINCT VendorName, ReferenceName, VendorName + ', ' + ReferenceName AS ListBoxDisplayText from VS_ReferenceEvaluationScore order by VendorName, ReferenceName "

            Dim SelectCMD As New OleDbCommand(SelectSQL, Connection)
            Dim da As New OleDbDataAdapter(SelectCMD)
            Dim ds As New DataSet()
            da.Fill(ds, "VendorSelectionReferenceScoringExistingEvaluationsList")
            Return ds.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function

#End Region

#Region " Favorites "

    ''' <summary>
    ''' True when at least one Favorites row matches the tool/step pair. After a database error the
    ''' message is shown and the function returns False.
    ''' </summary>
    Public Function ISPageMarkedAsFavorite(ToolID As Common.Tools, StepID As Integer) As Boolean
        Try
            Dim SelectSQL As String
            ' String concatenation turns the enum into its underlying number, e.g. ToolID 3 and
            ' StepID 7 give "ToolID = 3 and StepID = 7".
            SelectSQL = "SELECT FavoritesID from Favorites where ToolID = " & ToolID & " and StepID = " & StepID
            Dim da As New OleDbDataAdapter(SelectSQL, _connection)
            Dim ds As New DataSet()
            da.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Marking inserts a row without checking for an existing one. Unmarking deletes every row for
    ''' the pair, so any duplicates go together.
    ''' </summary>
    Public Sub MarkUnMarkPageAsFavorite(IsMarked As Boolean, ToolID As Common.Tools, StepID As Integer)
        Try
            Dim NumRows As Integer
            If IsMarked Then
                NumRows = 0
                Dim SaveSQL As String
                ' OleDb binds ? placeholders by position, not by name, so the two Add calls must
                ' stay in ToolID, StepID order.
                SaveSQL = "INSERT INTO Favorites (ToolID, StepID) values (?,?)"
                Dim cmd As New OleDbCommand(SaveSQL, _connection)
                With cmd.Parameters
                    .Add("@ToolID", OleDbType.Integer).Value = ToolID
                    .Add("@StepID", OleDbType.Integer).Value = StepID
                End With
                NumRows = cmd.ExecuteNonQuery
            Else
                Dim DeleteFavoriteSQL As String
                Dim DeleteCmd As OleDbCommand
                Dim RecCount As Integer
                RecCount = 0

                DeleteFavoriteSQL = "DELETE FROM Favorites WHERE ToolID = " & ToolID & " AND StepID = " & StepID
                DeleteCmd = New OleDbCommand(DeleteFavoriteSQL, _connection)
                RecCount = DeleteCmd.ExecuteNonQuery
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub


    ''' <summary>
    ''' Inner joins drop any favourite whose tool or page row is missing. LinkInfo packs the pair as
    ''' text, e.g. ToolID 3 and StepID 7 give "3,7".
    ''' </summary>
    Public Function GetFavorites() As DataTable
        Try
            Dim da As OleDbDataAdapter
            Dim ds As DataSet

            Dim SelectSQL As New StringBuilder
            SelectSQL.AppendLine("   SELECT JumpToPage.PageTitle, Tool.ToolTitle, Favorites.ToolID & ',' & Favorites.StepID as LinkInfo ")
            SelectSQL.AppendLine("     FROM ((Favorites ")
            SelectSQL.AppendLine("          INNER JOIN Tool on Favorites.ToolID = Tool.ToolID) ")
            SelectSQL.AppendLine("          INNER JOIN JumpToPage on JumpToPage.ToolID = Favorites.ToolID AND JumpToPage.StepID = Favorites.StepID) ")
            SelectSQL.AppendLine(" ORDER BY Favorites.ToolID ")
            da = New OleDbDataAdapter(SelectSQL.ToString, _connection)
            ds = New DataSet()
            da.Fill(ds, "Favorites")
            Return ds.Tables(0)

        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Returns every JumpToPage row for one tool, ordered by section and then step. On error it
    ''' shows the raw message and returns Nothing.
    ''' </summary>
    Public Function GetJumpToPageList(toolID As Common.Tools) As DataTable
        Try

            Dim SelectSql As String
            SelectSql = "Select * From JumpToPage where ToolID = ? order by [SectionSortValue], [StepID]"
            Dim cmd As New OleDbCommand(SelectSql, Me.Connection)
            With cmd.Parameters
                .Add("@ToolID", OleDbType.Integer).Value = toolID
            End With
            Dim da As New OleDbDataAdapter(cmd)
            Dim ds As New DataSet()
            da.Fill(ds)
            Return ds.Tables(0)

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' A search term of "*" skips the WHERE clause and lists every page. Any other term is wrapped
    ''' in % wildcards, so "lab" matches titles or keywords containing "lab" anywhere.
    ''' </summary>
    Public Function GetToolPagesMatchingSearchCriteria(PageTitleContains As String) As DataTable
        Try
            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim SelectSQL As StringBuilder

            SelectSQL = New StringBuilder

            SelectSQL.AppendLine("   SELECT JumpToPage.PageTitle, Tool.ToolTitle, JumpToPage.ToolID & ',' & JumpToPage.StepID as LinkInfo ")
            SelectSQL.AppendLine("     FROM (JumpToPage ")
            SelectSQL.AppendLine("          INNER JOIN Tool on JumpToPage.ToolID = Tool.ToolID) ")
            If PageTitleContains <> "*" Then
                SelectSQL.AppendLine("    WHERE (JumpToPage.PageTitle like ?) or (Keywords like ?) ")
            End If
            SelectSQL.AppendLine(" ORDER BY Tool.SortValue, JumpToPage.StepID  ")

            Dim cmd As New OleDbCommand(SelectSQL.ToString, _connection)
            With cmd.Parameters
                ' The same wrapped value is bound to both placeholders, title first and keywords
                ' second, to match their order in the WHERE clause.
                .Add("@PageTitle", OleDbType.VarChar).Value = "%" & PageTitleContains & "%"
                .Add("@Keywords", OleDbType.VarChar).Value = "%" & PageTitleContains & "%"
            End With

            da = New OleDbDataAdapter(cmd)
            ds = New DataSet()
            da.Fill(ds)
            Return ds.Tables(0)

        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Lists every tool page with its tool title, in the same LinkInfo format as GetFavorites,
    ''' ordered by page section sort value, then step.
    ''' </summary>
    Public Function GetToolsPageIndex() As DataTable
        Try
            Dim SelectSQL As StringBuilder
            Dim da As OleDbDataAdapter
            Dim ds As DataSet

            SelectSQL = New StringBuilder
            SelectSQL.AppendLine("   SELECT JumpToPage.PageTitle, Tool.ToolTitle, JumpToPage.ToolID & ',' & JumpToPage.StepID as LinkInfo ")
            SelectSQL.AppendLine("     FROM (JumpToPage ")
            SelectSQL.AppendLine("          INNER JOIN Tool on JumpToPage.ToolID = Tool.ToolID) ")
            SelectSQL.AppendLine(" ORDER BY JumpToPage.SectionSortValue, JumpToPage.StepID ")
            da = New OleDbDataAdapter(SelectSQL.ToString, _connection)
            ds = New DataSet()
            da.Fill(ds, "Favorites")
            Return ds.Tables(0)

        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Function
        End Try
    End Function


    Public Sub DeleteFavorites()
        Try
            Dim DeleteFavoritesSQL As String
            ' In Jet SQL, "delete *" with no WHERE clause removes every favourite.
            DeleteFavoritesSQL = "delete * From Favorites "
            Dim Cmd As New OleDbCommand(DeleteFavoritesSQL, _connection)
            Cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub


#End Region ' end favorites

#Region " Practice Readiness "

    ''' <summary>
    ''' Lists each resource link with its section and topic names, grouped together by
    ''' SectionTopicID order. Resources with no matching section topic are dropped by the inner
    ''' join.
    ''' </summary>
    Public Function getPracticeReadinessResources() As DataTable
        Try
            Dim SelectSQL As StringBuilder
            Dim da As OleDbDataAdapter
            Dim ds As DataSet

            SelectSQL = New StringBuilder
            SelectSQL.AppendLine("   SELECT  ")
            SelectSQL.AppendLine("          PR_Resource.ResourceID,  ")
            SelectSQL.AppendLine("          PR_Resource.SectionTopicID,  ")
            SelectSQL.AppendLine("          PR_Resource.LinkTitle,  ")
            SelectSQL.AppendLine("          PR_Resource.LinkURL,  ")
            SelectSQL.AppendLine("          PR_SectionTopic.[Section],  ")
            SelectSQL.AppendLine("          PR_SectionTopic.Topic  ")
            SelectSQL.AppendLine("     FROM PR_Resource   ")
            SelectSQL.AppendLine("          INNER JOIN PR_SectionTopic on PR_Resource.SectionTopicID = PR_SectionTopic.SectionTopicID  ")
            SelectSQL.AppendLine(" ORDER BY PR_Resource.SectionTopicID ")
            da = New OleDbDataAdapter(SelectSQL.ToString, _connection)
            ds = New DataSet()
            da.Fill(ds, "PR_Resource")
            Return ds.Tables(0)

        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Returns the SurveyHeaderID of the first header row whose password matches, or -1 when none
    ''' does. A database error shows a message and returns 0, not -1.
    ''' </summary>
    Public Function GetPracticeReadinessSurveyIDFromPassword(Password As String) As Integer
        'Do not call this with a null password
        Try
            Dim SelectSQL As StringBuilder
            Dim da As OleDbDataAdapter
            Dim ds As DataSet

            SelectSQL = New StringBuilder
            SelectSQL.AppendLine("SELECT SurveyHeaderID from PR_SurveyHeader where Password = ?")
            Dim cmd As New OleDbCommand(SelectSQL.ToString, _connection)
            ' If converts Nothing to an empty string before binding, so the parameter never
            ' carries a null reference.
            cmd.Parameters.Add("@Password", OleDbType.VarChar).Value = If(Password, "")
            da = New OleDbDataAdapter(cmd)
            ds = New DataSet()
            da.Fill(ds, "SurveyID")
            If ds.Tables(0).Rows.Count > 0 Then
                Return CInt(ds.Tables(0).Rows(0).Item(0))
            Else
                Return -1
            End If

        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' An empty SurveyType counts headers of every type; any other value counts only that type.
    ''' </summary>
    Public Function GetPracticeReadinessSurveyCount(SurveyType As String) As Integer
        Try
            Dim SelectSQL As StringBuilder
            Dim da As OleDbDataAdapter
            Dim ds As DataSet

            SelectSQL = New StringBuilder
            SelectSQL.AppendLine(" SELECT Count(SurveyHeaderID) FROM PR_SurveyHeader ")
            'leadership does not have a survey type
            If SurveyType <> "" Then
                ' The placeholder and its parameter are added under the same condition, so the
                ' count of ? marks and bound values always agrees.
                SelectSQL.AppendLine(" WHERE SurveyType = ?")
            End If
            Dim cmd As New OleDbCommand(SelectSQL.ToString, _connection)
            If SurveyType <> "" Then
                cmd.Parameters.Add("@SurveyType", OleDbType.VarChar).Value = SurveyType
            End If
            da = New OleDbDataAdapter(cmd)
            ds = New DataSet()
            da.Fill(ds, "SurveyID")
            ' Count always yields exactly one row, even over no matches, so this normally returns
            ' the count itself, 0 included.
            If ds.Tables(0).Rows.Count > 0 Then
                Return CInt(ds.Tables(0).Rows(0).Item(0))
            Else
                Return 0
            End If

        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Builds, without running, the detail query for one survey. It joins each detail row to its
    ''' template question and then to the question's section topic. Rows are sorted by section,
    ''' topic and question so that they come out in survey order.
    ''' </summary>
    Public Function PracticeReadinessSurveySelectSQL(SurveyID As Integer) As String
        Try
            Dim StrSQL As New StringBuilder
            StrSQL.AppendLine("   SELECT PR_SurveyDetail.SurveyDetailID, ")
            StrSQL.AppendLine("          PR_SurveyDetail.SurveyHeaderID, ")
            StrSQL.AppendLine("          PR_SurveyDetail.SectionTopicID, ")
            StrSQL.AppendLine("          PR_SectionTopic.SectionSortValue, ")
            StrSQL.AppendLine("          PR_SectionTopic.[Section], ")
            StrSQL.AppendLine("          PR_SectionTopic.TopicSortValue, ")
            StrSQL.AppendLine("          PR_SectionTopic.Topic, ")
            StrSQL.AppendLine("          PR_SurveyDetail.QuestionID, ")
            StrSQL.AppendLine("          PR_SurveyTemplate.Question, ")
            StrSQL.AppendLine("          PR_SurveyDetail.Score ")
            StrSQL.AppendLine("     FROM PR_SectionTopic  ")
            StrSQL.AppendLine("          INNER JOIN (PR_SurveyDetail INNER JOIN PR_SurveyTemplate ON PR_SurveyDetail.QuestionID = PR_SurveyTemplate.QuestionID) ON PR_SectionTopic.SectionTopicID = PR_SurveyTemplate.SectionTopicID ")
            StrSQL.AppendLine("    WHERE PR_SurveyDetail.SurveyHeaderID = " & SurveyID.ToString & " ")
            StrSQL.AppendLine(" ORDER BY PR_SectionTopic.SectionSortValue, PR_SectionTopic.TopicSortValue, PR_SurveyDetail.QuestionID ")

            Return StrSQL.ToString
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Must be called with _connection open, because the transaction starts before the Try and a
    ''' failure there is not caught. Returns the new survey's ID, or 0 after a rolled-back failure.
    ''' </summary>
    Public Function InsertPracticeReadinessStaffSurvey(SurveyPassword As String) As Integer
        Dim Transaction As OleDbTransaction = _connection.BeginTransaction
        Try
            Dim Cmd As OleDbCommand
            Dim da As OleDbDataAdapter
            Dim ds As New DataSet()
            Dim sbSQL As StringBuilder
            Dim strSQL As String
            Dim SurveyID As Integer = 0

            strSQL = "INSERT INTO PR_SurveyHeader (SurveyType, [Password]) values (?,?) "
            Cmd = New OleDbCommand(strSQL, _connection)
            Cmd.Transaction = Transaction
            With Cmd.Parameters
                ' "S" marks a staff survey, and that letter also picks the template questions
                ' copied below.
                .Add("@SurveyType", OleDbType.VarChar).Value = "S"
                .Add("@Password", OleDbType.VarChar).Value = SurveyPassword
            End With
            Cmd.ExecuteNonQuery()

            'Get the autonumber assigned by the PR_SurveyHeader table
            strSQL = "SELECT MAX(SurveyHeaderID) FROM PR_SurveyHeader "
            Cmd.Parameters.Clear()
            da = New OleDbDataAdapter(strSQL, _connection)
            ' OleDb refuses to run a command on a connection with a pending transaction unless the
            ' command is enlisted in it, so the adapter's select must carry the transaction too.
            da.SelectCommand.Transaction = Transaction
            da.Fill(ds, "SurveyID")
            SurveyID = CInt(ds.Tables(0).Rows(0).Item(0))

            'Now, insert 1 for each question for presurvey (QuestionType = 'S')
            sbSQL = New StringBuilder
            ' Insert-select copies one detail row per staff template question, with no score. For
            ' example, with 20 'S' questions and new ID 12, it adds 20 rows with SurveyHeaderID
            ' 12.
            sbSQL.AppendLine("INSERT INTO PR_SurveyDetail (SurveyHeaderID, SectionTopicID, QuestionID) ")
            sbSQL.AppendLine("     SELECT ")
            sbSQL.AppendLine("            " & SurveyID.ToString & " AS SurveyHeaderID, ")
            sbSQL.AppendLine("            SectionTopicID, ")
            sbSQL.AppendLine("            QuestionID ")
            sbSQL.AppendLine("       FROM PR_SurveyTemplate where QuestionType= 'S' ")

            Cmd = New OleDbCommand(sbSQL.ToString, _connection)
            Cmd.Transaction = Transaction
            Cmd.ExecuteNonQuery()

            ' Commit comes only after both inserts, so a failure in either rolls back and leaves
            ' no header without its questions.
            Transaction.Commit()
            Return SurveyID
        Catch ex As Exception
            Transaction.Rollback()
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' The two deletes run without a transaction. Details go first so that no detail row is left
    ''' pointing at a header that is gone; if the second delete fails, an empty header remains.
    ''' </summary>
    Public Sub DeletePracticeReadinessSurvey(SurveyID As Integer)
        Try
            Dim DeleteSQL As String
            DeleteSQL = "delete From PR_SurveyDetail where SurveyHeaderID =" & SurveyID.ToString
            Dim Cmd As New OleDbCommand(DeleteSQL, _connection)
            Cmd.ExecuteNonQuery()

            DeleteSQL = "delete From PR_SurveyHeader where SurveyHeaderID =" & SurveyID.ToString
            ' Reuses the same command and connection and only swaps the SQL text.
            Cmd.CommandText = DeleteSQL
            Cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the ID of the first leadership ('L') header found, or -1 when none exists. A
    ''' database error shows a message and returns 0.
    ''' </summary>
    Public Function GetPracticeReadinessLeadershipSurveyID() As Integer
        Try
            Dim SelectSQL As StringBuilder
            Dim da As OleDbDataAdapter
            Dim ds As DataSet

            SelectSQL = New StringBuilder
            SelectSQL.AppendLine("SELECT SurveyHeaderID from PR_SurveyHeader where SurveyType = 'L'")
            da = New OleDbDataAdapter(SelectSQL.ToString, _connection)
            ds = New DataSet()
            da.Fill(ds, "SurveyID")
            If ds.Tables(0).Rows.Count > 0 Then
                Return CInt(ds.Tables(0).Rows(0).Item(0))
            Else
                Return -1
            End If

        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' Follows the same transactional steps as the staff insert, but with type "L", no password,
    ''' and only 'L' template questions. Returns 0 after a rolled-back failure.
    ''' </summary>
    Public Function InsertPracticeReadinessLeadershipSurvey() As Integer
        Dim Transaction As OleDbTransaction = _connection.BeginTransaction
        Try
            Dim Cmd As OleDbCommand
            Dim da As OleDbDataAdapter
            Dim ds As New DataSet()
            Dim sbSQL As StringBuilder
            Dim strSQL As String
            Dim SurveyID As Integer = 0

            strSQL = "INSERT INTO PR_SurveyHeader (SurveyType) values (?) "
            Cmd = New OleDbCommand(strSQL, _connection)
            Cmd.Transaction = Transaction
            With Cmd.Parameters
                .Add("@SurveyType", OleDbType.VarChar).Value = "L"
            End With
            Cmd.ExecuteNonQuery()

            'Get the autonumber assigned by the PR_SurveyHeader table
            strSQL = "SELECT MAX(SurveyHeaderID) FROM PR_SurveyHeader "
            Cmd.Parameters.Clear()
            da = New OleDbDataAdapter(strSQL, _connection)
            ' Enlisted in the transaction for the same reason as in the staff insert: OleDb
            ' rejects unenlisted commands while a transaction is pending.
            da.SelectCommand.Transaction = Transaction
            da.Fill(ds, "SurveyID")
            SurveyID = CInt(ds.Tables(0).Rows(0).Item(0))

            'Now, insert 1 for each question for presurvey (QuestionType = 'L')
            sbSQL = New StringBuilder
            sbSQL.AppendLine("INSERT INTO PR_SurveyDetail (SurveyHeaderID, SectionTopicID, QuestionID) ")
            sbSQL.AppendLine("     SELECT ")
            sbSQL.AppendLine("            " & SurveyID.ToString & " AS SurveyHeaderID, ")
            sbSQL.AppendLine("            SectionTopicID, ")
            sbSQL.AppendLine("            QuestionID ")
            sbSQL.AppendLine("       FROM PR_SurveyTemplate where QuestionType= 'L' ")

            Cmd = New OleDbCommand(sbSQL.ToString, _connection)
            Cmd.Transaction = Transaction
            Cmd.ExecuteNonQuery()

            Transaction.Commit()
            Return SurveyID
        Catch ex As Exception
            Transaction.Rollback()
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Builds query text listing each section topic that has at least one detail row in any survey,
    ''' one row per topic, ordered by SectionTopicID. Scores are not included; they are fetched per
    ''' topic by the averaging method below.
    ''' </summary>
    Public Function PracticeReadinessPracticeResultsSQL() As String
        Try
            Dim StrSQL As New StringBuilder
            StrSQL.AppendLine("   SELECT PR_SurveyDetail.SectionTopicID, ")
            StrSQL.AppendLine("          PR_SectionTopic.[Section], ")
            StrSQL.AppendLine("          PR_SectionTopic.Topic ")
            StrSQL.AppendLine("     FROM PR_SectionTopic INNER JOIN PR_SurveyDetail ON PR_SectionTopic.SectionTopicID = PR_SurveyDetail.SectionTopicID  ")
            StrSQL.AppendLine(" GROUP BY PR_SurveyDetail.SectionTopicID, ")
            StrSQL.AppendLine("          PR_SectionTopic.[Section], ")
            StrSQL.AppendLine("          PR_SectionTopic.Topic, ")
            StrSQL.AppendLine("          PR_SectionTopic.Guidance ")
            StrSQL.AppendLine(" ORDER BY PR_SurveyDetail.SectionTopicID ")

            Return StrSQL.ToString
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Averages one topic's scores across all surveys, leaving out unanswered zeros. For example,
    ''' scores 0, 3 and 4 average to 3.5 and return "3.5". If the topic has no positive score, the
    ''' query returns no group row and the method returns "".
    ''' </summary>
    Public Function PracticeReadinessNonZeroAverageScorebySectionTopic(SectionTopicID As Integer) As String
        Try
            Dim SelectSQL As StringBuilder
            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim Score As Single

            SelectSQL = New StringBuilder
            SelectSQL.AppendLine("   SELECT SectionTopicID, ")
            SelectSQL.AppendLine("          Avg(PR_SurveyDetail.Score) As AvgScore ")
            SelectSQL.AppendLine("     FROM PR_SurveyDetail ")
            ' Score > 0 also excludes Null scores, so new detail rows that were never answered do
            ' not pull the average down.
            SelectSQL.AppendLine("    WHERE SectionTopicID = " & SectionTopicID & " and Score > 0 ")
            SelectSQL.AppendLine(" GROUP BY PR_SurveyDetail.SectionTopicID ")
            SelectSQL.AppendLine(" ORDER BY PR_SurveyDetail.SectionTopicID ")
            da = New OleDbDataAdapter(SelectSQL.ToString, _connection)
            ds = New DataSet()
            da.Fill(ds, "SurveyID")
            If ds.Tables(0).Rows.Count > 0 Then
                ' Item(1) is the AvgScore column. CStr formats it with the current culture, so a
                ' comma decimal separator can appear.
                Score = CSng(ds.Tables(0).Rows(0).Item(1))
                If Score > 0 Then
                    Return CStr(Score)
                Else
                    Return ""
                End If
            Else
                Return ""
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region ' Practice Readiness


End Class
