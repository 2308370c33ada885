Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.Office.Utils

Partial Public Class DBData
  Implements IDisposable

  ''' <summary>
  ''' Prefix and caption for the error box that most methods show from their Catch block. The list
  ''' and merge methods show only ex.Message through MsgBox instead.
  ''' </summary>

#Region "Incentive Program"
  ''' <summary>
  ''' Updates one existing income cell for practice 1 and never inserts, so the row must already
  ''' exist. When no row matches, the user sees "Could not update value.".
  ''' </summary>
  Public Sub SaveIncome(Amount As Integer, YearID As Integer, ID As Integer)
    Try
      Dim RowsAffected As Integer = 0
      Dim sql As String
      ' Only Amount goes through a placeholder; YearID and ID are written into the text. For
      ' example, YearID 2015 and ID 7 give "... YearID = 2015 and IncomeStatementTemplateID = 7".
      sql = "Update CI_IncomeStatement set Amount = ? where PracticeID = 1 and YearID = " & YearID & " and IncomeStatementTemplateID = " & ID
      Dim cmd As OleDbCommand = New OleDbCommand(sql, _connection)

      With cmd.Parameters()
        .Add("@Amount", OleDbType.VarChar).Value = Amount
      End With
      ' Any exception is caught, reported in the error box, and the method returns normally.
      RowsAffected = cmd.ExecuteNonQuery()

      If RowsAffected = 0 Then MsgBox("Could not update value.")
    Catch ex As Exception
      MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
    End Try
  End Sub
#End Region
#Region " Reference Implementation "
  ''' <summary>
  ''' Returns 1 when a row with this vendor, reference and question already exists, and 0 otherwise.
  ''' It does not return the row's ID. After an error it shows the message and falls through to the
  ''' Integer default of 0.
  ''' </summary>
  Private Function GetReference(ByVal vendorname As String, ByVal reference As String, ByVal questionid As Integer) As Integer
    Try
      Dim sql As String = "Select ID From Reference where vendor = ? and reference = ? and questionid = ?"
      Dim cmd As OleDbCommand = New OleDbCommand(sql, _connection)
      ' OLE DB binds "?" placeholders by position and ignores the parameter names. The Add calls
      ' must follow the order of the "?" marks in the SQL.
      With cmd.Parameters()
        .Add("@vendor", OleDbType.VarChar).Value = vendorname
        .Add("@reference", OleDbType.VarChar).Value = reference
        .Add("@questionid", OleDbType.Integer).Value = questionid
      End With

      Dim adapter As New OleDbDataAdapter(cmd)
      Dim ds As New DataSet
      adapter.Fill(ds)
      If ds.Tables(0).Rows.Count > 0 Then
        Return 1
      Else
        Return 0
      End If
    Catch ex As Exception
      MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
    End Try
  End Function

  ''' <summary>
  ''' Upserts one vendor-reference answer. GetReference decides whether the row is updated in place
  ''' or inserted, so each vendor, reference and question combination is meant to be kept as one
  ''' row.
  ''' </summary>
  Public Sub SaveReference(ByVal vendorname As String, ByVal reference As String, ByVal questionid As Integer, ByVal note As String, ByVal score As Integer)
    Try

      ' A missing vendor or reference ends the call silently, with no message and no write.
      If vendorname Is Nothing Or reference Is Nothing Then
        Exit Sub
      End If

      ' If this lookup fails, GetReference has already shown its error and returns 0, so the code
      ' goes on to try an insert.
      Dim found As Integer = GetReference(vendorname, reference, questionid)

      Dim RowsAffected As Integer = 0
      Dim Updated As Integer = 0

      ' Stores an empty string instead of passing Nothing as the note value.
      If note Is Nothing Then note = ""

      If found <> 0 Then
        Dim sqlU As String = "update Reference set Note_ = ?, Score = ? where vendor = ? and reference = ? and questionid = ?"
        Dim cmd As OleDbCommand = New OleDbCommand(sqlU, _connection)
        ' Order matches the statement: Note_ and Score for the SET clause, then vendor, reference
        ' and questionid for the WHERE clause.
        With cmd.Parameters()
          .Add("@Note_", OleDbType.VarChar).Value = note
          .Add("@score", OleDbType.Integer).Value = score
          .Add("@vendor", OleDbType.VarChar).Value = vendorname
          .Add("@reference", OleDbType.VarChar).Value = reference
          .Add("@questionid", OleDbType.Integer).Value = questionid
        End With
        Updated = cmd.ExecuteNonQuery()
        If Updated = 0 Then MsgBox("Could not update value.")
      Else
        Dim sql As String = "insert into Reference (" & _
                            "vendor, reference, questionid, note_, score) " & _
                            "values (?,?,?,?,?)"
        Dim cmd As OleDbCommand = New OleDbCommand(sql, _connection)
        ' Same positional rule, in the column order of the insert list.
        With cmd.Parameters()
          .Add("@vendor", OleDbType.VarChar).Value = vendorname
          .Add("@reference", OleDbType.VarChar).Value = reference
          .Add("@questionid", OleDbType.Integer).Value = questionid
          .Add("@Note_", OleDbType.VarChar).Value = note
          .Add("@Score", OleDbType.Integer).Value = score
        End With
        RowsAffected = cmd.ExecuteNonQuery()
        If RowsAffected = 0 Then MsgBox("Could not insert value.")
      End If
    Catch ex As Exception
      MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
    End Try

  End Sub

#End Region
#Region "Application"
  ''' <summary>
  ''' Reads the first row of Application and returns its LastLoadedPracticeID. It returns 1 when the
  ''' table is empty, and also when the read throws, because control then reaches the Return after
  ''' the Catch.
  ''' </summary>
  Public Function GetApplicationLastLoadedPracticeID() As Integer
    Try

      Dim sql As String = "Select top 1 * from Application"
      Dim cmd As OleDbCommand = New OleDbCommand(sql, _connection)

      Dim adapter As New OleDbDataAdapter(cmd)
      Dim ds As New DataSet
      adapter.Fill(ds)
      If ds.Tables(0).Rows.Count > 0 Then
        If Not IsDBNull(ds.Tables(0).Rows(0)("LastLoadedPracticeID")) Then
          Return CInt(ds.Tables(0).Rows(0)("LastLoadedPracticeID"))
        Else
          Return 1 'first practice in the table
        End If
      Else
        Return 1 'first practice in the table 
      End If
    Catch ex As Exception
      MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
    End Try
    Return 1
  End Function
#End Region

#Region "Generic DB Functions"
  ''' <summary>
  ''' Looks up a measure type ID by its description. When several rows match, the first row returned
  ''' wins, and 0 means no match. After an error it shows the message and returns the Integer
  ''' default of 0.
  ''' </summary>
  Public Function GetCIMeasureTypeID(ByVal Description As String, Optional LikeMatch As Boolean = False) As Integer
    Try
      Dim sql As String = ""
      If LikeMatch Then
        sql = "Select ID From CI_MeasureType where Description like ?"
      Else
        sql = "Select ID From CI_MeasureType where Description = ?"
      End If

      Dim cmd As OleDbCommand = New OleDbCommand(sql, _connection)
      With cmd.Parameters()
        If LikeMatch Then
          ' The text is wrapped in % wildcards so it can match anywhere in Description; "Diabetes"
          ' becomes "%Diabetes%".
          .Add("@Description", OleDbType.VarChar).Value = "%" & Description & "%"
        Else
          .Add("@Description", OleDbType.VarChar).Value = Description
        End If
      End With
      Dim adapter As New OleDbDataAdapter(cmd)
      Dim ds As New DataSet
      adapter.Fill(ds)
      If ds.Tables(0).Rows.Count > 0 Then
        Return CInt(ds.Tables(0).Rows(0)(0))
      Else
        Return 0
      End If
    Catch ex As Exception
      MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
    End Try
  End Function
#End Region

#Region "Practice"

  ''' <summary>
  ''' Returns the filled table, which is empty when the ID is unknown. After an error it shows the
  ''' message and returns Nothing.
  ''' </summary>
  Public Function GetPractice(id As Integer) As DataTable
    Try
      Dim sql As String = "Select * from Practice where PracticeID = ?"
      Dim cmd As OleDbCommand = New OleDbCommand(sql, _connection)
      With cmd.Parameters()
        .Add("@PracticeID", OleDbType.Integer).Value = id
      End With
      Dim adapter As New OleDbDataAdapter(cmd)
      Dim ds As New DataSet
      adapter.Fill(ds)
      Return ds.Tables(0)
    Catch ex As Exception
      MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
    End Try
  End Function

  ''' <summary>
  ''' Column 0 is PracticeName because it is the only selected column. Both an unknown ID and a
  ''' failed query yield an empty or missing name, not an exception.
  ''' </summary>
  Public Function GetPracticeName(practiceID As Integer) As String
    Try
      Dim sql As String = "Select PracticeName from Practice where PracticeID = ?"
      Dim cmd As OleDbCommand = New OleDbCommand(sql, _connection)
      With cmd.Parameters()
        .Add("@PracticeID", OleDbType.Integer).Value = practiceID
      End With
      Dim adapter As New OleDbDataAdapter(cmd)
      Dim ds As New DataSet
      adapter.Fill(ds)
      If ds.Tables(0).Rows.Count > 0 Then
        Return ds.Tables(0).Rows(0)(0).ToString
      Else
        Return ""
      End If

    Catch ex As Exception
      MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
    End Try
  End Function

#Region " Practice table implementation "
  ''' <summary>
  ''' The parameter has no declared type, so it arrives as Object and is bound as an OLE DB Integer.
  ''' False is also returned after an error, because the Boolean default is reached.
  ''' </summary>
  Public Function PracticeRecordExists(ByVal PracticeID) As Boolean
    Try

      Dim sql As String = "SELECT PracticeID from Practice where PracticeID = ?"
      ' This adapter builds its own SelectCommand from the text and connection, which is why the
      ' parameter is added there.
      Dim adapter As New OleDbDataAdapter(sql, _connection)
      adapter.SelectCommand.Parameters.Add("@PracticeID", OleDbType.Integer).Value = PracticeID
      Dim dsPractice As New DataSet
      adapter.Fill(dsPractice)
      If dsPractice.Tables(0).Rows.Count > 0 Then
        Return True
      Else
        Return False
      End If
    Catch ex As Exception
      MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
    End Try
  End Function

  ''' <summary>
  ''' Inserts without checking first. PracticeRecordExists lets a caller choose between this method
  ''' and UpdatePracticeName.
  ''' </summary>
  Public Sub AddPracticeRecord(ByVal PracticeID As Integer, ByVal PracticeName As String)
    Try
      Dim ds As New DataSet
      Dim RowsAffected As Integer = 0

      Dim sql As String = "insert into Practice (" &
                          "PracticeID, PracticeName) " &
                          "values (?,?)"
      Dim cmd As OleDbCommand = New OleDbCommand(sql, _connection)
      With cmd.Parameters()
        .Add("@PracticeID", OleDbType.Integer).Value = PracticeID
        .Add("@PracticeName", OleDbType.VarChar).Value = PracticeName
      End With
      RowsAffected = cmd.ExecuteNonQuery()
      If RowsAffected = 0 Then MsgBox("Could not insert value.")
    Catch ex As Exception
      MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
    End Try
  End Sub

  ''' <summary>
  ''' Unlike the other methods, this one has no Try block, so database exceptions reach the caller.
  ''' </summary>
  Public Sub UpdatePracticeName(ByVal ID As Integer, ByVal practiceName As String)
    Dim sqlU As String = "update Practice set PracticeName = ? where PracticeID = ?"
    Dim Updated As Integer = 0
    Dim cmd As OleDbCommand = New OleDbCommand(sqlU, _connection)
    ' PracticeName binds to the SET placeholder and ID binds to the WHERE placeholder, in that
    ' order.
    With cmd.Parameters()
      .Add("@PracticeName", OleDbType.VarChar).Value = practiceName
      .Add("@PracticeID", OleDbType.VarChar).Value = ID
    End With
    Updated = cmd.ExecuteNonQuery()
    If Updated = 0 Then MsgBox("Could not insert value.")
  End Sub
#End Region

#End Region

#Region " Income Statement implementation "

  ''' <summary>
  ''' Builds an in-memory list of the eleven years from 2012 to 2022 inclusive. Display holds the
  ''' text form and Value holds the integer, a pair suited to a list control's display and value
  ''' members.
  ''' </summary>
  Public Function GetYearValues() As DataTable
    Try
      Dim dt As New DataTable
      dt.Columns.Add("Display", GetType(System.String))
      dt.Columns.Add("Value", GetType(System.Int32))

      For index As Integer = Common.ApplicationMinimumYear To Common.ApplicationMaximumYear
        dt.Rows.Add(index.ToString, index)
      Next

      Return dt
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Function

  ''' <summary>
  ''' Same years as the plain overload, but Display shows each year's range text as produced by the
  ''' FiscalYear object.
  ''' </summary>
  Public Function GetYearValues(fiscalYear As FiscalYear) As DataTable
    Try
      Dim dt As New DataTable
      dt.Columns.Add("Display", GetType(System.String))
      dt.Columns.Add("Value", GetType(System.Int32))

      ' The caller's object is used to format each year. Its StartYear is saved here so it can be
      ' handed back to SetFiscalYear after the loop.
      Dim currentYear As Integer = fiscalYear.StartYear

      For index As Integer = Common.ApplicationMinimumYear To Common.ApplicationMaximumYear
        ' Changes the shared object for this pass of the loop; the next line reads the range text
        ' for this index.
        fiscalYear.SetFiscalYear(index)
        Dim dr As DataRow = dt.NewRow
        dr("Display") = fiscalYear.FiscalYearDateRangeAsListboxItemDescription()
        dr("Value") = index
        dt.Rows.Add(dr)
      Next
      fiscalYear.SetFiscalYear(currentYear)
      Return dt
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Function

  ''' <summary>
  ''' Month names paired with their numbers, 1 to 12, in calendar order. The names keep their
  ''' trailing space as written.
  ''' </summary>
  Public Function GetMonthValues() As DataTable
    Try
      Dim dt As New DataTable
      dt.Columns.Add("Display", GetType(System.String))
      dt.Columns.Add("Value", GetType(System.Int32))

      dt.Rows.Add("January ", 1)
      dt.Rows.Add("February ", 2)
      dt.Rows.Add("March ", 3)
      dt.Rows.Add("April ", 4)
      dt.Rows.Add("May ", 5)
      dt.Rows.Add("June ", 6)
      dt.Rows.Add("July ", 7)
      dt.Rows.Add("August ", 8)
      dt.Rows.Add("September ", 9)
      dt.Rows.Add("October ", 10)
      dt.Rows.Add("November ", 11)
      dt.Rows.Add("December ", 12)

      Return dt
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Function
#End Region

#Region "Meaningful Use"

  ''' <summary>
  ''' Returns the distinct descriptions of measure subtypes under measure types 3 and 4, sorted,
  ''' followed by an extra "Other" entry.
  ''' </summary>
  Public Function GetDiseasesConditions() As DataTable
    Try
      Dim sql As String = "SELECT DISTINCT Description " &
                          "from CI_MeasureTypeSubtype " &
                          "WHERE (MeasureTypeID = 3) " &
                          "OR (MeasureTypeID = 4) " &
                          "ORDER BY Description ASC"
      Dim adapter As New OleDbDataAdapter(sql, Connection)
      Dim ds As New DataSet
      adapter.Fill(ds)
      ' "Other" is added after the ORDER BY has run, so it is always last. It exists only in the
      ' returned table and is never written to the database.
      Dim dtrow As DataRow = ds.Tables(0).NewRow
      dtrow("Description") = "Other"
      ds.Tables(0).Rows.Add(dtrow)
      Return ds.Tables(0)
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Function
#End Region

#Region "Vendor Management"
  ''' <summary>
  ''' Returns query text for the caller to run; nothing is executed here. AppendLine leaves a
  ''' trailing line break on the text.
  ''' </summary>
  Public Function GetEHRImplementationTimelineSQL() As String
    Try
      Dim SB As New System.Text.StringBuilder
      SB.AppendLine("SELECT * FROM EHRImplementationTimeline")
      Return SB.ToString

    Catch ex As Exception
      MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
    End Try
  End Function

  ''' <summary>
  ''' Seeds the post-go-live assessment by copying every question of type 3 or 4 from Questions in
  ''' one INSERT ... SELECT. Every call copies again; VendorManagementAssessmentExists lets a caller
  ''' seed only when the table is empty.
  ''' </summary>
  Public Sub AddVendorManagementAssessment()
    Try
      Dim RowsAffected As Integer = 0
      Dim SB As New Text.StringBuilder
      SB.AppendLine("INSERT INTO VM_PostGoLiveAssessment (QuestionID, QuestionCategorySort, QuestionCategory, EvaluationCategory, QuestionType) ")
      SB.AppendLine("     SELECT ")
      SB.AppendLine("            QuestionID, ")
      SB.AppendLine("            QuestionCategorySort, ")
      SB.AppendLine("            QuestionCategory, ")
      SB.AppendLine("            EvaluationCategory, ")
      SB.AppendLine("            QuestionType ")
      SB.AppendLine("       FROM Questions where (QuestionType = 3) or (QuestionType = 4) ")

      Dim cmd As OleDbCommand = New OleDbCommand(SB.ToString, _connection)

      RowsAffected = cmd.ExecuteNonQuery()
      ' Zero rows means Questions held no type 3 or type 4 rows.
      If RowsAffected = 0 Then MsgBox("Could not insert value.")
    Catch ex As Exception
      MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
    End Try
  End Sub

  ''' <summary>
  ''' COUNT(*) always yields exactly one row, so Rows(0) exists even for an empty table. False is
  ''' also returned after an error.
  ''' </summary>
  Public Function VendorManagementAssessmentExists() As Boolean
    Try
      Dim ds As New DataSet
      Dim sql As String = ""
      sql = "SELECT COUNT(*) from VM_PostGoLiveAssessment "
      Dim cmd As OleDbCommand
      Dim da As New OleDbDataAdapter(sql, _connection)
      cmd = New OleDbCommand(sql, _connection)
      da.SelectCommand = cmd
      da.Fill(ds)

      If ds.Tables(0).Rows(0)(0) > 0 Then
        Return True
      Else
        Return False
      End If
    Catch ex As Exception
      MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
    End Try
  End Function

  ''' <summary>
  ''' MType is appended as given, so it must be the numeric text of a question type; "3" gives "...
  ''' WHERE questiontype = 3".
  ''' </summary>
  Public Function GetVendorManagementAssessmentSQL(ByVal MType As String) As String
    Return "Select * from VM_PostGoLiveAssessment WHERE questiontype = " & MType
  End Function

  ''' <summary>
  ''' Runs the same filter as the text-returning variant and returns the rows. After an error it
  ''' shows the message and returns Nothing.
  ''' </summary>
  Public Function GetVendorManagementAssessment(MType As Integer) As DataTable
    Try
      Dim sql As String = "Select * from VM_PostGoLiveAssessment WHERE questiontype = " & MType
      Dim sqlDataAdapter As New OleDbDataAdapter(sql, Connection)
      Dim sqlDataSet As New DataSet
      sqlDataAdapter.Fill(sqlDataSet, "VM_PostGoLiveAssessment")
      Return sqlDataSet.Tables(0)
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Function

  ''' <summary>
  ''' Type 3 reads MU_Type1_pivot, and any other value, including 4, reads MU_Type2_pivot. The
  ''' result table is named MU_Pivot1 in both cases.
  ''' </summary>
  Public Function GetVendorManagementPostGoLiveMergeData(mType As Integer) As DataTable
    Try
      Dim ds As New DataSet
      Dim sql As String
      If mType = 3 Then
        sql = "Select * From MU_Type1_pivot"
      Else
        sql = "Select * From MU_Type2_pivot"
      End If

      Dim da As New OleDbDataAdapter(sql, Connection)
      da.Fill(ds, "MU_Pivot1")
      Return ds.Tables(0)
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Function
#End Region

#Region "Vendor Selection"

  ''' <summary>
  ''' Runs a crosstab over practice 1's responses for tool 9. The result is at most one row: ToolID
  ''' plus one column per distinct Variable, each cell holding the first Response for that variable.
  ''' </summary>
  Public Function GetVendorSelectionMergeData() As DataTable
    Try

      Dim Sql As New System.Text.StringBuilder
      ' With variables "A" and "B", the columns come out as ToolID, A and B. The column set
      ' therefore follows the data rather than a fixed schema.
      Sql.AppendLine(" TRANSFORM First(Response) ")
      Sql.AppendLine("    SELECT ToolID")
      Sql.AppendLine("      FROM Responses ")
      Sql.AppendLine("      WHERE ToolID = 9 And PracticeID = 1")
      Sql.AppendLine("   GROUP BY ToolID ")
      Sql.AppendLine("      PIVOT Variable ")

      Dim da As New OleDbDataAdapter(Sql.ToString, Connection)
      Dim ds As New DataSet
      da.Fill(ds, "VendorSelectionMergeData")
      Return ds.Tables(0)

    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Function

  ''' <summary>
  ''' Returns the category, evaluation category, score and note of every type 1 question from
  ''' view_Questions.
  ''' </summary>
  Public Function GetVendorSelectionDemoEvaluation() As DataTable
    Try
      Dim Sql = "Select Category, EvaluationCategory,Score, Note From view_Questions where questiontype = 1"
      Dim da = New OleDbCommand(Sql, Connection)
      Dim adapter As New OleDbDataAdapter(da)
      Dim ds As New DataSet
      adapter.Fill(ds, "view_Questions")
      Return ds.Tables(0)
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try

  End Function

#End Region

End Class
