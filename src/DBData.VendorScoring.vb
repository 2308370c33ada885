Imports System.Data.OleDb

Partial Public Class DBData : Implements IDisposable

#Region "Variables"
    ''' <summary>
    ''' Put in front of the exception text in the error dialogs, so the user sees this notice first
    ''' and then the technical details after a blank line.
    ''' </summary>
#End Region

#Region "Functions"

#Region "Vendor Selection"

#Region "Vendor Scoring"

#Region "Vendor List for Scoring"
    ''' <summary>
    ''' Loads every row of view_vendor_name into a new DataSet and returns its only table. On any
    ''' error it shows just the raw exception message and falls out of the Try, so the caller gets
    ''' Nothing instead of a table.
    ''' </summary>
    Public Function GetVendorSelectionVendorList() As DataTable
        Try
            Dim SelectSQL As String = "Select * From view_vendor_name"

            Dim command As New OleDbCommand(SelectSQL, Connection())
            Dim DA As New OleDbDataAdapter(command)
            Dim MyDataSet As New DataSet()

            ' The DataSet is new and filled once, so Tables(0) is always the table named here.
            DA.Fill(MyDataSet, "view_vendor_name")
            Return MyDataSet.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#Region "Evaluators' Scores"
    ''' <summary>
    ''' Returns the rows of view_vendor_scoresum in the same way as the vendor list. Any error is
    ''' shown in a plain message box and the function then returns Nothing.
    ''' </summary>
    Public Function GetVendorSelectionEvaluationScore() As DataTable
        Try
            Dim SelectSQL As String = "Select * From view_vendor_scoresum"

            Dim command As New OleDbCommand(SelectSQL, Connection())
            Dim DA As New OleDbDataAdapter(command)
            Dim MyDataSet As New DataSet()

            DA.Fill(MyDataSet, "view_vendor_scoresum")
            Return MyDataSet.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#Region "Vendor Selection Question Summary Text (to insert)"

    ''' <summary>
    ''' Builds the text per the selected field
    ''' </summary>
    ''' <param name="field">Task item being processed</param>
    ''' <param name="additionalData">Additional data related to the subject step</param>
    ''' <returns>String containing the selected information</returns>
    Public Function getVendorSelectionCalculatedTextToInsert(ByVal field As VendorSelectionCommon.VendorSelectionCalculatedInsertSampleTextFields, ByVal additionalData As String) As String

        ' Each case appends whole lines with AppendLine, so callers get text that ends in a line
        ' break. A field value with no matching case returns an empty string.
        Dim FullString As New System.Text.StringBuilder

        Select Case field
            Case VendorSelectionCommon.VendorSelectionCalculatedInsertSampleTextFields.OrgOrSpecialty
                ' An empty additionalData leaves out the organization sentence, but the
                ' specialities sentence can still appear.
                If additionalData <> "" Then
                    FullString.AppendLine("Our type of organization is " & additionalData & ".")
                End If

                ' Each flag read with GetResponse adds one label plus ", " when its value equals
                ' "1". Any other value, including an empty one, leaves that speciality out. The
                ' labels keep the fixed order of these checks, whatever order they were chosen in.
                Dim Specialities As New System.Text.StringBuilder
                Dim StringSpecialities As String

                If IIf(GetResponse(Common.Tools.PracticeProfile, "speciality_family_practice", 1) = "1", True, False) Then Specialities.Append("Family Practice, ")
                If IIf(GetResponse(Common.Tools.PracticeProfile, "speciality_Emergency_Medicine", 1) = "1", True, False) Then Specialities.Append("Emergency Medicine, ")
                If IIf(GetResponse(Common.Tools.PracticeProfile, "speciality_geriatric", 1) = "1", True, False) Then Specialities.Append("Geriatrics, ")
                If IIf(GetResponse(Common.Tools.PracticeProfile, "speciality_integrative_medicine", 1) = "1", True, False) Then Specialities.Append("Integrative Medicine, ")
                If IIf(GetResponse(Common.Tools.PracticeProfile, "speciality_oncology", 1) = "1", True, False) Then Specialities.Append("Oncology, ")
                If IIf(GetResponse(Common.Tools.PracticeProfile, "speciality_ophthalmology", 1) = "1", True, False) Then Specialities.Append("Ophthalmology, ")
                If IIf(GetResponse(Common.Tools.PracticeProfile, "speciality_orthopedics", 1) = "1", True, False) Then Specialities.Append("Orthopedics, ")
                If IIf(GetResponse(Common.Tools.PracticeProfile, "speciality_plastics", 1) = "1", True, False) Then Specialities.Append("Plastic Surgery, ")
                If IIf(GetResponse(Common.Tools.PracticeProfile, "speciality_surgery", 1) = "1", True, False) Then Specialities.Append("Surgery, ")
                If IIf(GetResponse(Common.Tools.PracticeProfile, "speciality_urgent_care", 1) = "1", True, False) Then Specialities.Append("Urgent Care, ")
                If IIf(GetResponse(Common.Tools.PracticeProfile, "speciality_internal_medicine", 1) = "1", True, False) Then Specialities.Append("Internal Medicine, ")
                If IIf(GetResponse(Common.Tools.PracticeProfile, "speciality_dermatology", 1) = "1", True, False) Then Specialities.Append("Dematology, ")
                If IIf(GetResponse(Common.Tools.PracticeProfile, "speciality_pediatrics", 1) = "1", True, False) Then Specialities.Append("Pediatrics, ")
                If IIf(GetResponse(Common.Tools.PracticeProfile, "speciality_diagnostic_radiology", 1) = "1", True, False) Then Specialities.Append("Radiology, ")
                If IIf(GetResponse(Common.Tools.PracticeProfile, "speciality_ob_gyn", 1) = "1", True, False) Then Specialities.Append("OB\GYN, ")

                StringSpecialities = Specialities.ToString
                ' The Substring call below runs only when at least one speciality was appended, so
                ' it never gets a negative length.
                If StringSpecialities <> "" Then    'remove last comma and space
                    ' Drops the trailing ", ". For example "Family Practice, Oncology, " has
                    ' length 27, so Substring(0, 25) gives "Family Practice, Oncology".
                    StringSpecialities = StringSpecialities.Substring(0, Len(StringSpecialities) - 2)
                    FullString.AppendLine("Our specialities are " & StringSpecialities & ".")
                End If

            Case VendorSelectionCommon.VendorSelectionCalculatedInsertSampleTextFields.PatientPopulation
                ' CInt turns additionalData into the number passed to GetPatientMixData. Text that
                ' is not numeric throws here, and with no Try in this function the exception goes
                ' up to the caller.
                Dim PatientMixDetail As DataTable = GetPatientMixData(CInt(additionalData), 1)
                FullString.AppendLine("Our " & additionalData & " patient patient population is: ")
                For Each Row As DataRow In PatientMixDetail.Rows
                    ' Only the eight age-band variables below produce output, and any other
                    ' Variable value is skipped. Lines follow the row order of the returned table,
                    ' not the age order.
                    Select Case Row("Variable")
                        Case "patients_birth_to_9_num"
                            FullString.AppendLine("Birth to 9: " & Row("PatientNum"))
                        Case "patients_10_to_19_num"
                            FullString.AppendLine("10 to 19: " & Row("PatientNum"))
                        Case "patients_20_to_29_num"
                            FullString.AppendLine("20 to 29: " & Row("PatientNum"))
                        Case "patients_30_to_39_num"
                            FullString.AppendLine("30 to 39: " & Row("PatientNum"))
                        Case "patients_40_to_49_num"
                            FullString.AppendLine("40 to 49: " & Row("PatientNum"))
                        Case "patients_50_to_59_num"
                            FullString.AppendLine("50 to 59: " & Row("PatientNum"))
                        Case "patients_60_to_64_num"
                            FullString.AppendLine("60 to 64: " & Row("PatientNum"))
                        Case "patients_65_and_older_num"
                            FullString.AppendLine("65 and older: " & Row("PatientNum"))
                    End Select
                Next

            ' All seven payer lines are always written. A response that comes back empty still
            ' prints its label with nothing after it.
            Case VendorSelectionCommon.VendorSelectionCalculatedInsertSampleTextFields.PayerMix
                FullString.AppendLine("Our payer mix is: ")
                FullString.AppendLine("Indemnity: " & GetResponse(Common.Tools.SharedNotToolSpecific, "payers_indemnity", 1))
                FullString.AppendLine("PPO: " & GetResponse(Common.Tools.SharedNotToolSpecific, "payers_ppo", 1))
                FullString.AppendLine("HMO: " & GetResponse(Common.Tools.SharedNotToolSpecific, "payers_hmo", 1))
                FullString.AppendLine("Medicare: " & GetResponse(Common.Tools.SharedNotToolSpecific, "payers_medicare", 1))
                FullString.AppendLine("Medicaid: " & GetResponse(Common.Tools.SharedNotToolSpecific, "payers_medicaid", 1))
                FullString.AppendLine("Uninsured: " & GetResponse(Common.Tools.SharedNotToolSpecific, "payers_uninsured", 1))
                FullString.AppendLine("Other: " & GetResponse(Common.Tools.SharedNotToolSpecific, "payers_other_type", 1))

            Case VendorSelectionCommon.VendorSelectionCalculatedInsertSampleTextFields.GeographicalLocation
                ' Only the exact values "Rural" and "Urban" add a sentence. Any other response
                ' adds nothing, so this field can return an empty string.
                If GetResponse(Common.Tools.SharedNotToolSpecific, "service_area", 1) = "Rural" Then
                    FullString.AppendLine("Our geographical area is rural.")
                ElseIf GetResponse(Common.Tools.SharedNotToolSpecific, "service_area", 1) = "Urban" Then
                    FullString.AppendLine("Our geographical area is urban.")
                End If

            Case VendorSelectionCommon.VendorSelectionCalculatedInsertSampleTextFields.StaffingMix
                ' Like the patient mix case, a non-numeric additionalData throws from CInt to the
                ' caller. Each staff row then becomes one line holding its StaffName value.
                Dim staff As DataTable = GetStaffData(CInt(additionalData), 1)
                FullString.AppendLine("Our staff is: ")
                For Each Row As DataRow In staff.Rows
                    FullString.AppendLine(Row("StaffName"))
                Next

        End Select

        Return FullString.ToString
    End Function

#End Region

#Region "Vendor Scoring"

    ''' <summary>
    ''' Reports whether any score rows already exist for this evaluator and vendor pair. The add
    ''' method never checks this itself, so this is the test that shows a question set is already
    ''' there. On a database error it shows the dialog and returns False, the default for Boolean.
    ''' </summary>
    Public Function VendorSelectionEvaluationScoreExists(ByVal StaffMemberName As String, ByVal VendorName As String) As Boolean
        Try
            Dim ds As DataSet
            Dim strSQL As String = ""
            Dim command As OleDbCommand
            Dim DA As OleDbDataAdapter
            ds = New DataSet()
            strSQL = ""
            ' OLE DB binds ? placeholders by position, not by name. The parameters below must
            ' therefore be added in the same order as the placeholders.
            strSQL = "SELECT VendorSelectionVendorEvaluationScoreID from VS_VendorEvaluationScore where StaffMemberName = ? and VendorName = ?"
            DA = New OleDbDataAdapter(strSQL, _connection)
            command = New OleDbCommand(strSQL, _connection)
            With command.Parameters
                .Add("@StaffMemberName", OleDbType.VarChar).Value = StaffMemberName
                .Add("@VendorName", OleDbType.VarChar).Value = VendorName
            End With
            ' The command with its bound parameters replaces the adapter's own select command, so
            ' Fill runs the parameterized query.
            DA.SelectCommand = command
            DA.Fill(ds)
            ' True as soon as one row matches. How many rows match does not matter.
            If ds.Tables(0).Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function
#End Region

#Region "Add Vendor Selection Vendor Scoring Questions"
    ''' <summary>
    ''' Copies every Questions row with QuestionType = 1 into VS_VendorEvaluationScore in a single
    ''' INSERT ... SELECT, stamping each copy with the evaluator and vendor. Calling it twice for
    ''' the same pair inserts the question set twice.
    ''' </summary>
    Public Sub AddVendorSelectionVendorScoringQuestions(ByVal StaffMemberName As String, ByVal VendorName As String)
        Try
            Dim command As OleDbCommand
            Dim RowsAffected As Integer = 0
            Dim InsertSQL As New System.Text.StringBuilder
            ' The column list must match the SELECT list below column for column and in the same
            ' order. The two ? values fill StaffMemberName and VendorName on every copied row.
            InsertSQL.AppendLine("INSERT INTO VS_VendorEvaluationScore (StaffMemberName, VendorName, QuestionID, QuestionCategory, EvaluationCategory, QuestionType) ")
            InsertSQL.AppendLine("     SELECT ")
            InsertSQL.AppendLine("            ? AS StaffMemberName, ")
            InsertSQL.AppendLine("            ? AS VendorName, ")
            InsertSQL.AppendLine("            QuestionID, ")
            InsertSQL.AppendLine("            QuestionCategory, ")
            InsertSQL.AppendLine("            EvaluationCategory, ")
            InsertSQL.AppendLine("            QuestionType ")
            InsertSQL.AppendLine("       FROM Questions where QuestionType = 1 ")


            command = New OleDbCommand(InsertSQL.ToString, _connection)
            ' If(..., "") turns a Nothing name into an empty string before it is bound. The
            ' binding order matches the two placeholders.
            command.Parameters.AddWithValue("StaffMemberName", If(StaffMemberName, ""))
            command.Parameters.AddWithValue("VendorName", If(VendorName, ""))
            ' RowsAffected is the number of questions copied. For example, ten type-1 questions
            ' insert ten rows.
            RowsAffected = command.ExecuteNonQuery

            ' A count of zero means no Questions row has QuestionType = 1. It does not mean the
            ' insert failed.
            If RowsAffected = 0 Then
                MsgBox("Could not insert value.")
            End If

        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
#End Region

#Region "Delete Vendor Selection Vendor Scoring Questions"
    ''' <summary>
    ''' Removes the whole question set of one evaluator and vendor pair in a single statement, which
    ''' undoes AddVendorSelectionVendorScoringQuestions for that pair.
    ''' </summary>
    Public Sub DeleteVendorSelectionVendorScoringQuestions(ByVal staffMemberName As String, ByVal vendorName As String)
        Try
            Dim command As OleDbCommand
            Dim RowsAffected As Integer = 0
            Dim DeleteSQL As New System.Text.StringBuilder
            DeleteSQL.AppendLine("DELETE FROM VS_VendorEvaluationScore ")
            DeleteSQL.AppendLine("      WHERE StaffMemberName = ? AND VendorName = ? ")

            command = New OleDbCommand(DeleteSQL.ToString, _connection)
            ' These values are bound as given. Unlike the add method, Nothing is not replaced with
            ' an empty string here.
            command.Parameters.AddWithValue("StaffMemberName", staffMemberName)
            command.Parameters.AddWithValue("VendorName", vendorName)
            RowsAffected = command.ExecuteNonQuery

            ' Zero rows only means the pair had no scores. No exception is raised, so the user
            ' sees a plain notice instead of the error dialog.
            If RowsAffected = 0 Then
                MsgBox("No records deleted.")
            End If

        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
#End Region

#Region "Vendor Selection Vendor Scoring Questions Select SQL"


    ''' <summary>
    ''' Returns SQL text for the caller to run, rather than data. Each value is placed inside quotes
    ''' with every single quote doubled, so "O'Neil" becomes 'O''Neil' and the statement stays well
    ''' formed.
    ''' </summary>
    Public Function VendorSelectionVendorScoringQuestionsSelectSQL(ByVal StaffMemberName As String, ByVal VendorName As String) As String
        Try
            Dim SelectSQL As New System.Text.StringBuilder
            SelectSQL.AppendLine("   SELECT * FROM VS_VendorEvaluationScore ")
            SelectSQL.AppendLine("    WHERE StaffMemberName = '" & Replace(StaffMemberName, "'", "''") & "' and VendorName='" & Replace(VendorName, "'", "''") & "' ")
            Return SelectSQL.ToString
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

#Region "Scoring DataSource"
    ''' <summary>
    ''' Returns every row of VS_VendorEvaluationScore for all evaluators and vendors, unfiltered. On
    ''' error it shows the raw message and returns Nothing.
    ''' </summary>
    Public Function GetVendorSelectionScoringQuestionsScores() As DataTable
        Try
            Dim SelectSQL As String = "Select * FROM VS_VendorEvaluationScore"
            Dim command As New OleDbCommand(SelectSQL, Connection())
            Dim DA As New OleDbDataAdapter(command)
            Dim MyDataSet As New DataSet()

            DA.Fill(MyDataSet, "VS_VendorEvaluationScore")
            Return MyDataSet.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function VendorSelectionVendorScoringExistingEvaluationsList() As DataTable
        Try
            ' DISTINCT turns the many question rows of one evaluator and vendor pair into a single
            ' entry. ListBoxDisplayText joins the two names, for example "Vendor A, Evaluator 1",
            ' and the ORDER BY sorts by vendor and then by evaluator.
            Dim SelectSQL As String = "SELECT DISTINCT VendorName, StaffMemberName, VendorName + ', ' + StaffMemberName AS ListBoxDisplayText from VS_VendorEvaluationScore order by VendorName, StaffMemberName; "
            Dim command As New OleDbCommand(SelectSQL, Connection())
            Dim DA As New OleDbDataAdapter(command)
            Dim MyDataSet As New DataSet()

            DA.Fill(MyDataSet, "VendorSelectionVendorScoringExistingEvaluationsList")
            Return MyDataSet.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#End Region

#Region "Reference Scoring"

    ''' <summary>
    ''' Find out if Evaluation Score for the particular reference and vendor exists
    ''' </summary>
    Public Function VendorSelectionReferenceScoreExists(ByVal ReferenceName As String, ByVal VendorName As String) As Boolean
        ' Works like VendorSelectionEvaluationScoreExists but queries the reference score table.
        ' It returns False either when no row matches or after a database error has been shown.
        Try
            Dim ds As DataSet
            Dim strSQL As String = ""
            Dim command As OleDbCommand
            Dim DA As OleDbDataAdapter
            ds = New DataSet()
            strSQL = ""
            strSQL = "SELECT VendorSelectionReferenceEvaluationScoreID from VS_ReferenceEvaluationScore where ReferenceName = ? and VendorName = ?"
            DA = New OleDbDataAdapter(strSQL, _connection)
            command = New OleDbCommand(strSQL, _connection)
            ' Only the position of each parameter counts for OLE DB. The first one binds
            ' ReferenceName to the first placeholder, whatever name it is given.
            With command.Parameters
                .Add("@StaffMemberName", OleDbType.VarChar).Value = ReferenceName
                .Add("@VendorName", OleDbType.VarChar).Value = VendorName
            End With
            DA.SelectCommand = command
            DA.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

#Region "Add Vendor Selection Reference Scoring Questions"
    ''' <summary>
    ''' Copies every QuestionType = 2 question into VS_ReferenceEvaluationScore for one reference
    ''' and vendor. Type 1 questions go to evaluator scoring instead, so the two question sets never
    ''' mix.
    ''' </summary>
    Public Sub AddVendorSelectionReferenceScoringQuestions(ByVal ReferenceName As String, ByVal VendorName As String)
        Try
            Dim command As OleDbCommand
            Dim RowsAffected As Integer = 0
            Dim InsertSQL As New System.Text.StringBuilder
            InsertSQL.AppendLine("INSERT INTO VS_ReferenceEvaluationScore (ReferenceName, VendorName, QuestionID, QuestionCategory, EvaluationCategory, QuestionType) ")
            InsertSQL.AppendLine("     SELECT ")
            InsertSQL.AppendLine("            ? AS ReferenceName, ")
            InsertSQL.AppendLine("            ? AS VendorName, ")
            InsertSQL.AppendLine("            QuestionID, ")
            InsertSQL.AppendLine("            QuestionCategory, ")
            InsertSQL.AppendLine("            EvaluationCategory, ")
            InsertSQL.AppendLine("            QuestionType ")
            ' The type filter is what keeps reference questions apart from the staff evaluation
            ' set built with QuestionType = 1.
            InsertSQL.AppendLine("       FROM Questions where QuestionType = 2 ")


            command = New OleDbCommand(InsertSQL.ToString, _connection)
            command.Parameters.AddWithValue("ReferenceName", If(ReferenceName, ""))
            command.Parameters.AddWithValue("VendorName", If(VendorName, ""))
            RowsAffected = command.ExecuteNonQuery

            ' Zero inserted rows here means no Questions row has QuestionType = 2.
            If RowsAffected = 0 Then
                MsgBox("Could not insert value.")
            End If

        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
#End Region

#Region "Delete Vendor Selection Reference Scoring Questions"
    ''' <summary>
    ''' Deletes every reference score row for the pair and shows a notice when none existed. The
    ''' open connection needed by ExecuteNonQuery is assumed here too.
    ''' </summary>
    Public Sub DeleteVendorSelectionReferenceScoringQuestions(ByVal ReferenceName As String, ByVal vendorName As String)
        Try
            Dim command As OleDbCommand
            Dim RowsAffected As Integer = 0
            Dim DeleteSQL As New System.Text.StringBuilder
            DeleteSQL.AppendLine("DELETE FROM VS_ReferenceEvaluationScore ")
            DeleteSQL.AppendLine("      WHERE ReferenceName = ? AND VendorName = ? ")

            command = New OleDbCommand(DeleteSQL.ToString, _connection)
            ' Bound by position to the first ?, which is ReferenceName in the WHERE clause.
            command.Parameters.AddWithValue("StaffMemberName", ReferenceName)
            command.Parameters.AddWithValue("VendorName", vendorName)
            RowsAffected = command.ExecuteNonQuery

            If RowsAffected = 0 Then
                MsgBox("No records deleted.")
            End If

        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
#End Region

#End Region

    ''' <summary>
    ''' Reads the planned start date of the go-live task from EHRImplementationTimeline. The query
    ''' has no practice filter, so PracticeID plays no part in which row is returned. The result
    ''' comes back as Object so that Nothing and DBNull can both reach the caller.
    ''' </summary>
    Public Function GetImplementationPlanGoLiveDate(ByVal PracticeID As Integer) As Object
        Try
            Dim command As OleDbCommand
            Dim DA As OleDbDataAdapter
            Dim MyDataSet As DataSet

            Dim SelectSQL As New System.Text.StringBuilder
            SelectSQL.AppendLine("SELECT EHRImplementationTimeline.PlannedStartDate ")
            SelectSQL.AppendLine("  FROM EHRImplementationTimeline ")
            ' The doubled quotes inside the VB literal produce real double quotes in the SQL. The
            ' Task text must match this string exactly, including the quotes and the slash.
            SelectSQL.AppendLine("  WHERE Task ='Conduct ""Go-Live"" / EHR implementation' ")
            command = New OleDbCommand(SelectSQL.ToString, _connection)
            DA = New OleDbDataAdapter(command)
            MyDataSet = New DataSet
            DA.Fill(MyDataSet)

            ' Nothing means no go-live task exists. When several rows match, the first one
            ' returned wins, and no ORDER BY fixes which one that is.
            If MyDataSet.Tables(0).Rows.Count > 0 Then
                ' A task with no PlannedStartDate yields DBNull.Value here, not Nothing, so
                ' callers have to handle both.
                Return MyDataSet.Tables(0).Rows(0).Item(0)
            Else
                Return Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Finds the latest PerformanceDate among rows with a positive PracticeAverage. Rows with zero
    ''' or negative averages never count. Errors show the dialog and return Nothing.
    ''' </summary>
    Public Function GetCILastTrackPerformanceEntryDate() As Object
        Try
            Dim command As OleDbCommand
            Dim DA As OleDbDataAdapter
            Dim MyDataSet As DataSet

            Dim SelectSQL As New System.Text.StringBuilder
            ' MAX with no GROUP BY always returns exactly one row, even when nothing matches. In
            ' that case the value is DBNull.
            SelectSQL.AppendLine("SELECT MAX(PerformanceDate) FROM CI_Performance WHERE PracticeAverage > 0 ")
            command = New OleDbCommand(SelectSQL.ToString, _connection)
            DA = New OleDbDataAdapter(command)
            MyDataSet = New DataSet
            DA.Fill(MyDataSet)

            ' After a successful query this test is always true, because of the single aggregate
            ' row. An empty result therefore reaches the caller as DBNull.Value rather than
            ' through the Nothing branch.
            If MyDataSet.Tables(0).Rows.Count > 0 Then
                Return MyDataSet.Tables(0).Rows(0).Item(0)
            Else
                Return Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

#End Region

#End Region

End Class
