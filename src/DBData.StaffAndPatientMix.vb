Imports System.Data.OleDb
Imports DevExpress.Spreadsheet

Partial Public Class DBData
    Implements IDisposable

    ''' <summary>
    ''' The two CR LF pairs leave a blank line between the fixed text and the exception message that
    ''' each Catch appends after "Details: ".
    ''' </summary>


    ''' <summary>
    ''' Adds a Staff row that carries only the practice and year, leaving every other column to the
    ''' database. Unlike the other methods it has no Try block, so a database exception reaches the
    ''' caller instead of the error box.
    ''' </summary>
    Public Sub StaffInsert(Year As Integer, PracticeID As Integer)
        Dim del As OleDbCommand
        Dim rowsAffected As Integer = 0
        Dim mySQL As String
        mySQL = "insert into Staff (PracticeID, YearValue) values (" & PracticeID & "," & Year & ")"
        del = New System.Data.OleDb.OleDbCommand(mySQL, _connection)
        rowsAffected = del.ExecuteNonQuery()
        ' ExecuteNonQuery reports the rows written. Zero means the insert had no effect, and that
        ' is only shown to the user, not raised.
        If rowsAffected = 0 Then
            MsgBox("Could not insert.")
        End If
    End Sub

    ''' <summary>
    ''' Answers True when the practice has staff for Year and False when it has staff only under
    ''' other years. It answers True again when the practice has no staff rows at all. For example,
    ''' if practice 5 holds rows only for year 2, a call with year 3 finds nothing in the first
    ''' query, finds rows in the second and returns False. With the defaults, the practice is 1 and
    ''' the year 0.
    ''' </summary>
    Public Function StaffDataExists(Optional Year As Integer = 0, Optional PracticeID As Integer = 1) As Boolean
        Try
            Dim mySQL As String = ""
            mySQL = "SELECT StaffID from Staff where (YearValue = " & Year & ") and (PracticeID = " & PracticeID & ") "

            Dim oleDa As OleDbDataAdapter = New OleDbDataAdapter(mySQL, _connection)

            Dim oleDs = New DataSet()
            oleDa.Fill(oleDs)
            If oleDs.Tables(0).Rows.Count > 0 Then
                Return True
            End If
            ' Reached only when the year has no rows. This second query ignores the year so it can
            ' tell a practice with other years apart from one with none.
            mySQL = "SELECT StaffID from Staff where PracticeID = " & PracticeID
            Dim oleDa2 As OleDbDataAdapter = New OleDbDataAdapter(mySQL, _connection)

            Dim oleDs2 = New DataSet()
            oleDa2.Fill(oleDs2)
            If oleDs2.Tables(0).Rows.Count > 0 Then
                Return False
            End If

            Return True
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ' Exit Function inside the Catch returns the Boolean default, False, after the error
            ' box has been shown.
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' Returns every Staff row of the practice and year together with the IsProvider flag of its
    ''' type. The LEFT JOIN keeps staff whose StaffTypeID has no StaffType row, and their IsProvider
    ''' comes back as DBNull. On a database error the caller gets Nothing, so it must check before
    ''' binding.
    ''' </summary>
    Public Function GetStaffData(Year As Integer, PracticeID As Integer) As DataTable
        Try
            Dim mySQL As String

            mySQL = "SELECT Staff.StaffID, Staff.PracticeID, Staff.YearValue, Staff.StaffTypeID, Staff.StaffName, Staff.IsActive, Staff.StartDate, Staff.EndDate, Staff.TotalEmployees, Staff.FTE, StaffType.IsProvider FROM Staff LEFT JOIN StaffType ON Staff.StaffTypeID = StaffType.StaffTypeID where YearValue = ? and PracticeID = ?"


            Dim oleDc As OleDbCommand = New OleDbCommand(mySQL, _connection)


            ' OLE DB binds "?" placeholders by position, not by name, so these Adds must stay in
            ' the order YearValue then PracticeID, as in the WHERE clause.
            With oleDc.Parameters
                .Add("@YearValue", OleDbType.VarChar).Value = Year
                .Add("@PracticeID", OleDbType.Integer).Value = PracticeID
            End With

            Dim oleDa As OleDbDataAdapter = New OleDbDataAdapter(oleDc)

            Dim oleDs = New DataSet()
            oleDa.Fill(oleDs)

            Return oleDs.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Reports whether the staff row has a StartDate (DateType "StartDate") or, for any other
    ''' DateType text, an EndDate. It does this by testing the chosen column for DBNull.
    ''' </summary>
    Public Function StaffDateCheck(StaffID As Integer, DateType As String) As Boolean
        Try
            Dim mySQL As String

            mySQL = "SELECT StartDate, EndDate FROM Staff where StaffID = ?"


            Dim oleDc As OleDbCommand = New OleDbCommand(mySQL, _connection)


            With oleDc.Parameters
                .Add("@StaffID", OleDbType.VarChar).Value = StaffID
            End With

            Dim oleDa As OleDbDataAdapter = New OleDbDataAdapter(oleDc)

            Dim oleDs = New DataSet()
            oleDa.Fill(oleDs)
            ' Only the exact text "StartDate" picks column 0. Any other value, including Nothing,
            ' falls through to EndDate in column 1.
            If DateType = "StartDate" Then
                ' Rows(0) expects the StaffID to exist. An unknown ID throws here, the Catch shows
                ' the error box and the function returns False.
                If Not IsDBNull(oleDs.Tables(0).Rows(0)(0)) Then
                    Return True
                Else
                    Return False
                End If
            Else
                If Not IsDBNull(oleDs.Tables(0).Rows(0)(1)) Then
                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Saves one staff row. A StaffID of zero or more updates that row, and a negative StaffID
    ''' inserts a new row for the practice and year. DateTime.MinValue in StartDate or EndDate means
    ''' no date, and that column is then left out of the statement, so an update keeps the stored
    ''' date and an insert leaves it to the database.
    ''' </summary>
    Public Sub SaveUpdateStaff(PracticeID As Integer, StaffID As Integer, Year As Integer, StaffTypeID As Integer, StaffName As String, IsActive As Boolean, StartDate As Date, EndDate As Date, TotalEmployees As Integer, FTE As Double)
        Try
            Dim iRecordsInserted As Integer = 0
            Dim oleDc As OleDbCommand
            Dim mySQL As String
            If StaffID >= 0 Then
                ' Four SQL variants cover every combination of the two dates being set or
                ' MinValue. The conditional Adds below must drop the same parameters in the same
                ' places.
                If Not StartDate = System.DateTime.MinValue And Not EndDate = System.DateTime.MinValue Then
                    mySQL = "update Staff set StaffTypeID = ?, StaffName = ?, IsActive = ?, StartDate = ?, EndDate = ?, TotalEmployees = ?, FTE = ? where StaffID = ?"
                ElseIf StartDate = System.DateTime.MinValue And Not EndDate = System.DateTime.MinValue Then
                    mySQL = "update Staff set StaffTypeID = ?, StaffName = ?, IsActive = ?, EndDate = ?, TotalEmployees = ?, FTE = ? where StaffID = ?"
                ElseIf Not StartDate = System.DateTime.MinValue And EndDate = System.DateTime.MinValue Then
                    mySQL = "update Staff set StaffTypeID = ?, StaffName = ?, IsActive = ?, StartDate = ?, TotalEmployees = ?, FTE = ? where StaffID = ?"
                Else
                    mySQL = "update Staff set StaffTypeID = ?, StaffName = ?, IsActive = ?, TotalEmployees = ?, FTE = ? where StaffID = ?"
                End If


                oleDc = New OleDbCommand(mySQL, _connection)


                ' Placeholders are positional, so these Adds have to follow the SET list and then
                ' the WHERE. Example: a set StartDate with EndDate at MinValue picks the third
                ' statement, whose seven placeholders are StaffTypeID, StaffName, IsActive,
                ' StartDate, TotalEmployees, FTE and StaffID. The Adds skip EndDate and so give
                ' those seven in that order.
                With oleDc.Parameters
                    .Add("@StaffTypeID", OleDbType.Integer).Value = StaffTypeID
                    .Add("@StaffName", OleDbType.VarChar).Value = StaffName
                    .Add("@IsActive", OleDbType.Boolean).Value = IsActive
                    If Not StartDate = System.DateTime.MinValue Then .Add("@StartDate", OleDbType.Date).Value = StartDate
                    If Not EndDate = System.DateTime.MinValue Then .Add("@EndDate", OleDbType.Date).Value = EndDate
                    .Add("@TotalEmployees", OleDbType.Integer).Value = TotalEmployees
                    .Add("@FTE", OleDbType.Double).Value = FTE
                    .Add("@StaffID", OleDbType.Integer).Value = StaffID
                End With

                iRecordsInserted = oleDc.ExecuteNonQuery()
                ' Zero rows means no Staff row has this StaffID. The user is told, but nothing is
                ' raised and the Sub returns normally.
                If iRecordsInserted = 0 Then
                    MsgBox("Could not update value.")
                End If
            Else
                ' PracticeID and Year are used only on this insert path. The update path
                ' identifies the row by StaffID alone and leaves practice and year unchanged.
                If Not StartDate = System.DateTime.MinValue And Not EndDate = System.DateTime.MinValue Then
                    mySQL = "insert into Staff (PracticeID, YearValue, StaffTypeID, StaffName, IsActive, StartDate, EndDate, TotalEmployees, FTE) values (?,?,?,?,?,?,?,?,?)"
                ElseIf StartDate = System.DateTime.MinValue And Not EndDate = System.DateTime.MinValue Then
                    mySQL = "insert into Staff (PracticeID, YearValue, StaffTypeID, StaffName, IsActive, EndDate, TotalEmployees, FTE) values (?,?,?,?,?,?,?,?)"
                ElseIf Not StartDate = System.DateTime.MinValue And EndDate = System.DateTime.MinValue Then
                    mySQL = "insert into Staff (PracticeID, YearValue, StaffTypeID, StaffName, IsActive, StartDate, TotalEmployees, FTE) values (?,?,?,?,?,?,?,?)"
                Else
                    mySQL = "insert into Staff (PracticeID, YearValue, StaffTypeID, StaffName, IsActive, TotalEmployees, FTE) values (?,?,?,?,?,?,?)"
                End If

                oleDc = New OleDbCommand(mySQL, _connection)

                ' The same positional rule applies here: PracticeID and YearValue come first, then
                ' the fields in column-list order, with the dates omitted exactly when the chosen
                ' statement omits them.
                With oleDc.Parameters
                    .Add("@PracticeID", OleDbType.Integer).Value = PracticeID
                    .Add("@YearValue", OleDbType.Integer).Value = Year
                    .Add("@StaffTypeID", OleDbType.Integer).Value = StaffTypeID
                    .Add("@StaffName", OleDbType.VarChar).Value = StaffName
                    .Add("@IsActive", OleDbType.Boolean).Value = IsActive
                    If Not StartDate = System.DateTime.MinValue Then .Add("@StartDate", OleDbType.Date).Value = StartDate
                    If Not EndDate = System.DateTime.MinValue Then .Add("@EndDate", OleDbType.Date).Value = EndDate
                    .Add("@TotalEmployees", OleDbType.Integer).Value = TotalEmployees
                    .Add("@FTE", OleDbType.Double).Value = FTE
                End With

                iRecordsInserted = oleDc.ExecuteNonQuery()
                If iRecordsInserted = 0 Then
                    MsgBox("Could not insert value.")
                End If
            End If



        Catch ex As Exception
            ' Errors from either path end here. The Sub then returns with nothing written and no
            ' value for the caller to test.
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Returns every StaffType ID and name, or Nothing after the error box if the query fails.
    ''' </summary>
    Public Function GetStaffType() As DataTable
        Try
            Dim mySQL As String

            mySQL = "Select StaffTypeID, StaffTypeName From StaffType"


            Dim oleDc As OleDbCommand = New OleDbCommand(mySQL, _connection)
            Dim oleDa As OleDbDataAdapter = New OleDbDataAdapter(oleDc)

            Dim oleDs = New DataSet()
            oleDa.Fill(oleDs)

            Return oleDs.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Returns the IsProvider value of the given staff type by converting the first row's Object
    ''' value to Boolean.
    ''' </summary>
    Public Function StaffTypeCheck(StaffTypeID As Integer) As Boolean
        Try
            Dim mySQL As String

            mySQL = "Select IsProvider From StaffType where StaffTypeID=" & StaffTypeID


            Dim oleDc As OleDbCommand = New OleDbCommand(mySQL, _connection)
            Dim oleDa As OleDbDataAdapter = New OleDbDataAdapter(oleDc)

            Dim oleDs = New DataSet()
            oleDa.Fill(oleDs)

            ' With no matching type, Rows(0) throws, and a DBNull IsProvider cannot convert to
            ' Boolean and throws too. Either way the Catch shows the error box and the function
            ' returns False.
            Return oleDs.Tables(0).Rows(0)(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' True when at least one CI_PerformanceProvider row refers to the StaffID. False when none
    ''' does or when the query fails.
    ''' </summary>
    Public Function GetStaffStatus(ByVal StaffID As Integer) As Boolean
        Try
            Dim mySQL As String

            mySQL = "Select StaffID From CI_PerformanceProvider where StaffID =" & StaffID


            Dim oleDc As OleDbCommand = New OleDbCommand(mySQL, _connection)
            Dim oleDa As OleDbDataAdapter = New OleDbDataAdapter(oleDc)

            Dim oleDs = New DataSet()
            oleDa.Fill(oleDs)
            If oleDs.Tables(0).Rows.Count > 0 Then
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
    ''' Removes the Staff row with this StaffID. No row count is checked, so an unknown StaffID
    ''' passes without any message.
    ''' </summary>
    Public Sub DeleteStaffData(StaffID As Integer)
        Try
            Dim mySQL As String
            mySQL = "delete * From Staff where StaffID =" & StaffID


            Dim del As OleDbCommand = New OleDbCommand(mySQL, _connection)
            del.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Copies the staff rows stored under CopyYear into Year in two steps. The first statement
    ''' duplicates every Staff row of the practice whose YearValue equals CopyYear but leaves YearValue out of the
    ''' column list, so the copies get no year. The second then stamps Year onto every row whose
    ''' YearValue is Null. The steps must run in this order, and any row that already had a Null
    ''' YearValue is stamped as well.
    ''' </summary>
    Public Sub AddStaff(ByVal Year As Integer, CopyYear As Integer, ByVal PracticeID As Integer)
        Try
            Dim iRecordsInserted As Integer = 0
            Dim mySQL As String
            Dim del As OleDbCommand
            mySQL = "insert into Staff (PracticeID, StaffTypeID, StaffName, IsActive, StartDate, EndDate, TotalEmployees, FTE) " & _
            " select PracticeID, StaffTypeID, StaffName, IsActive, StartDate, EndDate, TotalEmployees, FTE from Staff where YearValue = " & CopyYear & " and PracticeID = " & PracticeID & ";"

            del = New System.Data.OleDb.OleDbCommand(mySQL, _connection)
            iRecordsInserted = del.ExecuteNonQuery()
            ' Zero here means CopyYear had no rows. The message appears and the method still goes
            ' on to the update.
            If iRecordsInserted = 0 Then
                MsgBox("Could not insert value.")
            End If

            mySQL = "update Staff set YearValue = " & Year & " where YearValue is Null;"
            del = New System.Data.OleDb.OleDbCommand(mySQL, _connection)
            iRecordsInserted = del.ExecuteNonQuery()
            ' When the copy added nothing and no other row has a Null year, this count is also
            ' zero and the same message appears a second time.
            If iRecordsInserted = 0 Then
                MsgBox("Could not insert value.")
            End If

        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Returns 1 if CI_PatientMix already holds a row for the practice, year and Variable, and 0
    ''' otherwise. The save methods use it to choose between update and insert.
    ''' </summary>
    Public Function GetPatientMixStatus(ByVal PracticeID As Integer, ByVal year As Integer, Variable As String) As Integer
        Try
            Dim mySQL As String

            mySQL = "Select * From CI_PatientMix where PracticeID =" & PracticeID & " and YearValue = " & year & " and Variable = ?"


            Dim oleDc As OleDbCommand = New OleDbCommand(mySQL, _connection)
            ' A Nothing Variable is sent as an empty string so the parameter always carries a
            ' value.
            oleDc.Parameters.Add("@Variable", OleDbType.VarChar).Value = If(Variable, "")
            Dim oleDa As OleDbDataAdapter = New OleDbDataAdapter(oleDc)

            Dim oleDs = New DataSet()
            oleDa.Fill(oleDs)
            If oleDs.Tables(0).Rows.Count > 0 Then
                Return 1
            Else
                Return 0
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ' After an error the function returns 0, so a save method that called it takes its
            ' insert path.
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Saves one set of age-band patient counts and a visit total for the practice and year. It
    ''' updates when the existence check finds a row and inserts otherwise.
    ''' </summary>
    Public Sub SavePatientMix_old(Year As Integer, bto9 As Integer, a10to19 As Integer, a20to29 As Integer, a30to39 As Integer, a40to49 As Integer, a50to59 As Integer, a60to64 As Integer, over65 As Integer, patientvisits As Integer, PracticeID As Integer)
        Try
            ' Passing an empty Variable makes the existence check count only rows whose Variable
            ' is the empty string.
            Dim varCount As Integer = Me.GetPatientMixStatus(PracticeID, Year, "")
            Dim iRecordsInserted As Integer = 0
            Dim oleDc As OleDbCommand
            Dim mySQL As String

            If varCount > 0 Then

                ' The WHERE has no Variable condition, so every CI_PatientMix row of this practice
                ' and year receives these counts.
                mySQL = "update CI_PatientMix set Bto9 = ?, a10to19 = ?, a20to29 = ?, a30to39 = ?, a40to49 = ?, a50to59 = ?, a60to64 = ?, a65over = ?, patientvisits = ? where PracticeID = ? and YearValue = ?"

                oleDc = New OleDbCommand(mySQL, _connection)


                ' Positional order: the nine counts in SET order, then PracticeID and YearValue
                ' for the WHERE.
                With oleDc.Parameters
                    .Add("@Bto9", OleDbType.Integer).Value = bto9
                    .Add("@a10to19", OleDbType.Integer).Value = a10to19
                    .Add("@a20to29", OleDbType.Integer).Value = a20to29
                    .Add("@a30to39", OleDbType.Integer).Value = a30to39
                    .Add("@a40to49", OleDbType.Integer).Value = a40to49
                    .Add("@a50to59", OleDbType.Integer).Value = a50to59
                    .Add("@a60to64", OleDbType.Integer).Value = a60to64
                    .Add("@a65over", OleDbType.Integer).Value = over65
                    .Add("@patientvisits", OleDbType.Integer).Value = patientvisits
                    .Add("@PracticeID", OleDbType.Integer).Value = PracticeID
                    .Add("@YearValue", OleDbType.Integer).Value = Year
                End With

                iRecordsInserted = oleDc.ExecuteNonQuery()
                If iRecordsInserted = 0 Then
                    MsgBox("Could not update value.")
                End If
            Else
                mySQL = "insert into CI_PatientMix (PracticeID, YearValue, Bto9, a10to19,a20to29,a30to39,a40to49,a50to59,a60to64,a65over,patientvisits) values (?,?,?,?,?,?,?,?,?,?,?)"

                oleDc = New OleDbCommand(mySQL, _connection)

                ' The insert order follows the column list, with PracticeID and YearValue first,
                ' unlike the update where they come last.
                With oleDc.Parameters
                    .Add("@PracticeID", OleDbType.Integer).Value = PracticeID
                    .Add("@YearValue", OleDbType.Integer).Value = Year
                    .Add("@Bto9", OleDbType.Integer).Value = bto9
                    .Add("@a10to19", OleDbType.Integer).Value = a10to19
                    .Add("@a20to29", OleDbType.Integer).Value = a20to29
                    .Add("@a30to39", OleDbType.Integer).Value = a30to39
                    .Add("@a40to49", OleDbType.Integer).Value = a40to49
                    .Add("@a50to59", OleDbType.Integer).Value = a50to59
                    .Add("@a60to64", OleDbType.Integer).Value = a60to64
                    .Add("@a65over", OleDbType.Integer).Value = over65
                    .Add("@patientvisits", OleDbType.Integer).Value = patientvisits

                End With

                iRecordsInserted = oleDc.ExecuteNonQuery()
                If iRecordsInserted = 0 Then
                    MsgBox("Could not insert value.")
                End If
            End If


        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Saves one patient count keyed by practice, year and Variable. When that key exists the count
    ''' replaces PatientNum; otherwise a new row is added.
    ''' </summary>
    Public Sub SavePatientMix(Year As Integer, PatientNum As Integer, Variable As String, PracticeID As Integer)
        Try
            Dim varCount As Integer = Me.GetPatientMixStatus(PracticeID, Year, Variable)
            Dim iRecordsInserted As Integer = 0
            Dim oleDc As OleDbCommand
            Dim mySQL As String

            If varCount > 0 Then

                mySQL = "update CI_PatientMix set PatientNum = ? where PracticeID = ? and YearValue = ? and Variable = ?"

                oleDc = New OleDbCommand(mySQL, _connection)


                With oleDc.Parameters
                    .Add("@PatientNum", OleDbType.Integer).Value = PatientNum
                    .Add("@PracticeID", OleDbType.Integer).Value = PracticeID
                    .Add("@YearValue", OleDbType.Integer).Value = Year
                    ' The Variable bound here gets the same Nothing-to-empty replacement used by
                    ' the check, so the check and the update see the same value when Variable is
                    ' Nothing.
                    .Add("@Variable", OleDbType.VarChar).Value = If(Variable, "")
                End With

                iRecordsInserted = oleDc.ExecuteNonQuery()
                If iRecordsInserted = 0 Then
                    MsgBox("Could not update value.")
                End If
            Else
                ' A Year of zero or less with no existing row inserts nothing and shows no
                ' message.
                If Year > 0 Then
                    mySQL = "insert into CI_PatientMix (PracticeID, YearValue, Patient,PatientNum, Variable) values (?,?,?,?,?)"

                    oleDc = New OleDbCommand(mySQL, _connection)

                    With oleDc.Parameters
                        .Add("@PracticeID", OleDbType.Integer).Value = PracticeID
                        .Add("@YearValue", OleDbType.Integer).Value = Year
                        ' Every inserted row gets the fixed text "Patients" in the Patient column.
                        .Add("@Patient", OleDbType.VarChar).Value = "Patients"
                        .Add("@PatientNum", OleDbType.Integer).Value = PatientNum
                        .Add("@Variable", OleDbType.VarChar).Value = Variable
                    End With

                    iRecordsInserted = oleDc.ExecuteNonQuery()
                    If iRecordsInserted = 0 Then
                        MsgBox("Could not insert value.")
                    End If
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the year, count and Variable of every patient mix row for the practice and year,
    ''' which are the columns SavePatientMix writes. Returns Nothing after the error box on failure.
    ''' </summary>
    Public Function GetPatientMixData(Year As Integer, PracticeID As Integer) As DataTable
        Try
            Dim mySQL As String

            mySQL = "SELECT YearValue, PatientNum, Variable FROM CI_PatientMix where YearValue = ? and PracticeID = ?"


            Dim oleDc As OleDbCommand = New OleDbCommand(mySQL, _connection)


            With oleDc.Parameters
                ' As in GetStaffData, only the position of these Adds matters: YearValue first,
                ' PracticeID second.
                .Add("@YearValue", OleDbType.VarChar).Value = Year
                .Add("@PracticeID", OleDbType.Integer).Value = PracticeID
            End With

            Dim oleDa As OleDbDataAdapter = New OleDbDataAdapter(oleDc)

            Dim oleDs = New DataSet()
            oleDa.Fill(oleDs)

            Return oleDs.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Function
        End Try
    End Function

End Class
