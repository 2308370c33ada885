Imports System.Data.OleDb

Partial Public Class DBData
    Implements IDisposable

    ''' <summary>
    ''' Two vbCrLf pairs leave a blank line between this fixed text and the exception message
    ''' appended after it in every Catch below.
    ''' </summary>

    ''' <summary>
    ''' Members are numbered from 0 in declaration order (REVGROSSFEESERVICE = 0 through EXPPHYDEV =
    ''' 29), so inserting or reordering members shifts the integer value of every member after that
    ''' point.
    ''' </summary>
    Public Enum IncomeStatementFields
        REVGROSSFEESERVICE
        REVGROSSFEEMEDMAT
        REVCONTFEESERVICE
        REVCONTMEDMAT
        REVCOLLFEESERVICE
        REVCOLLMEDMAT
        REVOTHER
        EXPSALADMIN
        EXPSALFRONT
        EXPSALCLIN
        EXPSUPPTAX
        EXPSUPPINS
        EXPSUPPRETIRE
        EXPSUPPPRO
        EXPBUILD
        EXPFURN
        EXPADMIN
        EXPTRANS
        EXPLIA
        EXPITANN
        EXPITACQ
        EXPCLI
        EXPDRUG
        EXPBADDEBT
        EXPCOGS
        EXPPHYSALARY
        EXPPHYTAX
        EXPPHYINS
        EXPPHYRETIRE
        EXPPHYDEV
    End Enum
    ''' <summary>
    ''' Numbered 0 to 2 in declaration order, so Amount = 0, Average = 1 and
    ''' AmountOrAverageNonZeroValue = 2.
    ''' </summary>
    Public Enum IncomeStatementFieldTypes
        Amount
        Average
        AmountOrAverageNonZeroValue
    End Enum

#Region "New code for CI_Table"

#Region "For Table CI_Final 040216"

    ''' <summary>
    ''' Returns every column of the CI_Final rows for practice 1 that match the given type and year;
    ''' each query method below follows this same adapter, fill and catch pattern.
    ''' </summary>
    Public Function CISummary1FormGetMergeData(ByVal SType As String, ByVal YearValue As Integer) As DataTable
        ' Left as Nothing if any step throws, so after a database error the method returns Nothing
        ' rather than a table, and callers must check for it.
        Dim dTable As DataTable
        Try
            ' YearValue is an Integer, so concatenating it can only add digits; for example, 2016
            ' yields "... and YearValue = 2016". The type is bound through the positional ? marker
            ' instead.
            Dim sqlstr As String = "Select * from CI_Final where type=? and PracticeID = 1 and YearValue = " & YearValue
            Dim dAdapter As New OleDbDataAdapter(sqlstr, Connection)
            ' OleDb matches parameters by position, not by name; a Nothing type is sent as an
            ' empty string, so the parameter always carries a string value.
            dAdapter.SelectCommand.Parameters.AddWithValue("?", If(SType, ""))
            Dim dSet As New DataSet
            ' Fill opens the connection if it is closed and returns it to its prior state; the
            ' table name is only a label, because Tables(0) is taken next. No matching rows gives
            ' an empty table, not Nothing.
            dAdapter.Fill(dSet, "view_Questions1")
            dTable = dSet.Tables(0)
        Catch ex As Exception
            ' Catches every exception type, so a failed query shows this dialog and the caller
            ' continues with Nothing.
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
        Return dTable
    End Function

#End Region

    ''' <summary>
    ''' Same filter as CISummary1FormGetMergeData, but reads every column of CI_FinalSum.
    ''' </summary>
    Public Function CISummary1FormGetSumData(ByVal SType As String, ByVal YearValue As Integer) As DataTable
        Dim dTable As DataTable
        Try
            Dim sqlstr As String = "Select * from CI_FinalSum where type=? and PracticeID = 1 and YearValue = " & YearValue
            Dim dAdapter As New OleDbDataAdapter(sqlstr, Connection)
            dAdapter.SelectCommand.Parameters.AddWithValue("?", If(SType, ""))
            Dim dSet As New DataSet
            dAdapter.Fill(dSet, "view_Questions2")
            dTable = dSet.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
        Return dTable
    End Function

    ''' <summary>
    ''' Same filter again, reading every column of CI_ITCosts for the type and year.
    ''' </summary>
    Public Function CISummary1FormGetITData(ByVal SType As String, ByVal YearValue As Integer) As DataTable
        Dim dTable As DataTable
        Try
            Dim sqlstr As String = "Select * from CI_ITCosts where type=? and PracticeID = 1 and YearValue = " & YearValue
            Dim dAdapter As New OleDbDataAdapter(sqlstr, Connection)
            dAdapter.SelectCommand.Parameters.AddWithValue("?", If(SType, ""))
            Dim dSet As New DataSet
            dAdapter.Fill(dSet, "view_Questions3")
            dTable = dSet.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
        Return dTable
    End Function
#Region "Localization for 4.0"

    Public Function CISummary1FormGetMergeDataL(ByVal SType As String, ByVal YearValue As Integer) As DataTable ' For localization 072015
        Dim dTable As DataTable
        Try
            ' The localized columns are aliased back to ROIToDate and ROIGoal, so code that binds
            ' those column names works with either this result or the matching columns of
            ' CISummary1FormGetMergeData.
            Dim sqlstr As String = "Select Measure, ROIToDateL as ROIToDate, ROIGoalL as ROIGoal from CI_Final where type=? and PracticeID = 1 and YearValue = " & YearValue
            Dim dAdapter As New OleDbDataAdapter(sqlstr, Connection)
            dAdapter.SelectCommand.Parameters.AddWithValue("?", If(SType, ""))
            Dim dSet As New DataSet
            dAdapter.Fill(dSet, "view_Questions1")
            dTable = dSet.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
        Return dTable
    End Function

#End Region

#Region "For mortality 4.0"
    ''' <summary>
    ''' Mortality rows have no type, so only the year is taken; the result has the same three column
    ''' names as CISummary1FormGetMergeDataL.
    ''' </summary>
    Public Function CISummary1FormGetMergeDataM(ByVal YearValue As Integer) As DataTable
        Dim dTable As DataTable
        Try
            ' This view is filtered on its M-prefixed practice and year columns.
            Dim sqlstr As String = "Select Measure, ROIToDate, ROIGoal from CI_Details_mortality_f where MPracticeID = 1 and MYearValue = " & YearValue
            Dim dAdapter As New OleDbDataAdapter(sqlstr, Connection)
            Dim dSet As New DataSet
            dAdapter.Fill(dSet, "view_QuestionsM")
            dTable = dSet.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
        Return dTable
    End Function
    Public Function CISummary1FormGetPassData5(ByVal Measure As String, ByVal YearValue As Integer) As DataTable ' For Mortality
        Dim dTable As DataTable
        Try
            ' Amount5 is selected twice and the constant 'M' is added as Hour1, giving the same
            ' Amount, Amount1, Hour1, YearValue and MeasureTemplateID columns that
            ' CISummary1FormGetPassData4 returns with 'H'.
            Dim sqlstr As String = "Select measure as [Mortality], Amount5 as Amount, Amount5 as Amount1,'M' as Hour1,MYearValue as YearValue,MMeasureTemplateID as MeasureTemplateID From CI_Details_mortality_f where Measure = ? and PracticeID = 1 and YearValue = " & YearValue
            Dim dAdapter As New OleDbDataAdapter(sqlstr, Connection)
            dAdapter.SelectCommand.Parameters.AddWithValue("?", If(Measure, ""))
            Dim dSet As New DataSet
            dAdapter.Fill(dSet, "view_Questions")
            dTable = dSet.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
        Return dTable
    End Function
    Public Function CISummary1FormGetPercentData5(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Dim dTable As DataTable
        Try
            ' Distinct collapses rows that repeat the same measure, practice, goal and needcal
            ' values into one; the aliases match the CI_Details percent queries, so one consumer
            ' can read either result.
            Dim sqlstr As String = "Select Distinct Measure as [Action], Practice as [Practice to Date], Goal as [Fiscal Year ROI Goal], needcal From CI_Details_mortality_f where Measure = ? and PracticeID = 1 and YearValue = " & YearValue
            Dim dAdapter As New OleDbDataAdapter(sqlstr, Connection)
            dAdapter.SelectCommand.Parameters.AddWithValue("?", If(Measure, ""))
            Dim dSet As New DataSet
            dAdapter.Fill(dSet, "view_Questions")
            dTable = dSet.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
        Return dTable
    End Function

#End Region


#Region "For Table CI_Details 020516"
#Region "Pass Measure Name to Detail Form"
    ''' <summary>
    ''' Returns the revenue variables of one measure for practice 1 and the given year, one row per
    ''' category.
    ''' </summary>
    Public Function CISummary1FormGetPassData(ByVal Measure As String, ByVal YearValue As Integer) As DataTable  ' Start of MeasuretemplateID 062015
        Dim dTable As DataTable
        Try
            ' Ordering by sort keeps the categories in a fixed sequence. Without it, the row order
            ' from the database is not guaranteed.
            Dim sqlstr As String = "Select Category as [Revenue Variables], Amount1 as Amount, YearValue, MeasureTemplateID From CI_Details where Measure = ? and PracticeID = 1 and YearValue = " & YearValue & " order by sort"
            Dim dAdapter As New OleDbDataAdapter(sqlstr, Connection)
            ' An empty or Nothing measure sends an empty string, which matches only rows whose
            ' Measure is an empty string.
            dAdapter.SelectCommand.Parameters.AddWithValue("?", If(Measure, ""))
            Dim dSet As New DataSet
            dAdapter.Fill(dSet, "view_Questions")
            dTable = dSet.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
        Return dTable
    End Function
    ''' <summary>
    ''' Returns the distinct to-date, goal and needcal values for one measure, with display-ready
    ''' column headings.
    ''' </summary>
    Public Function CISummary1FormGetPercentData(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Dim dTable As DataTable
        Try
            Dim sqlstr As String = "Select Distinct Measure as [Action], Practice as [Practice to Date], Goal as [Fiscal Year ROI Goal], needcal From CI_Details where Measure = ? and PracticeID = 1 and YearValue = " & YearValue
            Dim dAdapter As New OleDbDataAdapter(sqlstr, Connection)
            dAdapter.SelectCommand.Parameters.AddWithValue("?", If(Measure, ""))
            Dim dSet As New DataSet
            dAdapter.Fill(dSet, "view_Questions")
            dTable = dSet.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
        Return dTable
    End Function
#End Region

    ''' <summary>
    ''' Returns expense variables for one measure; one measure name switches the source table, but
    ''' both branches produce the same column names.
    ''' </summary>
    Public Function CISummary1FormGetPassData2(ByVal Measure As String, ByVal YearValue As Integer) As DataTable ' For Meaningful Use 072015
        Dim dTable As DataTable
        Try
            Dim SQL As String
            ' A Nothing measure compares equal to an empty string in VB, so it takes the
            ' CI_Details branch.
            If Measure <> "Reduce Paper Medical Records" Then
                ' Amount7 becomes the displayed Amount, and Amount1 is kept under its own name as
                ' the second value column.
                SQL = "Select Category as [Expense Variables], Amount7 as Amount, Amount1,YearValue,MeasureTemplateID From CI_Details where Measure = ? and PracticeID = 1 and YearValue = " & YearValue
            Else
                ' For this one measure, values come from CI_Details_TimeLbr instead: Amount5 as
                ' Amount and AmountTime aliased to Amount1, so the result has the same shape as
                ' the other branch.
                SQL = "Select Category as [Expense Variables], Amount5 as Amount, AmountTime as Amount1,YearValue,MeasureTemplateID From CI_Details_TimeLbr where Measure = ? and PracticeID = 1 and YearValue = " & YearValue
            End If

            Dim dAdapter As New OleDbDataAdapter(SQL, Connection)
            dAdapter.SelectCommand.Parameters.AddWithValue("?", If(Measure, ""))
            Dim dSet As New DataSet
            dAdapter.Fill(dSet, "view_Questions")
            dTable = dSet.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
        Return dTable
    End Function
    ''' <summary>
    ''' Runs the same query as CISummary1FormGetPercentData; the comment on the SQL line below
    ''' refers to the Practice column shown under the [Practice to Date] heading.
    ''' </summary>
    Public Function CISummary1FormGetPercentData2(ByVal Measure As String, ByVal YearValue As Integer) As DataTable ' For Meaningful Use pages
        Dim dTable As DataTable
        Try
            Dim sqlstr As String = "Select Distinct Measure as [Action], Practice as [Practice to Date], Goal as [Fiscal Year ROI Goal], needcal From CI_Details where Measure = ? and PracticeID = 1 and YearValue = " & YearValue ' Changed to Practice to Date to show 0 if user hasn't responded 05042016
            Dim dAdapter As New OleDbDataAdapter(sqlstr, Connection)
            dAdapter.SelectCommand.Parameters.AddWithValue("?", If(Measure, ""))
            Dim dSet As New DataSet
            dAdapter.Fill(dSet, "view_Questions")
            dTable = dSet.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
        Return dTable
    End Function
    ''' <summary>
    ''' Returns the labour-saving variables of one measure from CI_Details_TimeLbr.
    ''' </summary>
    Public Function CISummary1FormGetPassData3(ByVal Measure As String, ByVal YearValue As Integer) As DataTable ' Shows TimeLbr table 042516
        Dim dTable As DataTable
        Try
            ' Same source table as CISummary1FormGetPassData4, but the second value column is
            ' AmountLbr rather than AmountTime, and rows are not restricted by Timecal.
            Dim sqlstr As String = "Select Category as [Labor Saving Variables], Amount5 as Amount, AmountLbr as Amount1,YearValue,MeasureTemplateID From CI_Details_TimeLbr where Measure = ? and PracticeID = 1 and YearValue = " & YearValue '04252016
            Dim dAdapter As New OleDbDataAdapter(sqlstr, Connection)
            dAdapter.SelectCommand.Parameters.AddWithValue("?", If(Measure, ""))
            Dim dSet As New DataSet
            dAdapter.Fill(dSet, "view_Questions")
            dTable = dSet.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
        Return dTable
    End Function
    ''' <summary>
    ''' Runs the same query as CISummary1FormGetPercentData, paired here with the labour-saving
    ''' detail.
    ''' </summary>
    Public Function CISummary1FormGetPercentData3(ByVal Measure As String, ByVal YearValue As Integer) As DataTable  ' 042516
        Dim dTable As DataTable
        Try
            Dim sqlstr As String = "Select Distinct Measure as [Action], Practice as [Practice to Date], Goal as [Fiscal Year ROI Goal], needcal From CI_Details where Measure = ? and PracticeID = 1 and YearValue = " & YearValue
            Dim dAdapter As New OleDbDataAdapter(sqlstr, Connection)
            dAdapter.SelectCommand.Parameters.AddWithValue("?", If(Measure, ""))
            Dim dSet As New DataSet
            dAdapter.Fill(dSet, "view_Questions")
            dTable = dSet.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
        Return dTable
    End Function
    ''' <summary>
    ''' Returns the time-saving variables of one measure from CI_Details_TimeLbr.
    ''' </summary>
    Public Function CISummary1FormGetPassData4(ByVal Measure As String, ByVal YearValue As Integer) As DataTable ' 042516
        Dim dTable As DataTable
        Try
            ' Only rows with Timecal = True are returned. The constant 'H' fills Hour1 where the
            ' mortality query puts 'M', so callers can tell the two row kinds apart by that
            ' column.
            Dim sqlstr As String = "Select Category as [Time Saving Variables], Amount5 as Amount, AmountTime as Amount1, 'H' as Hour1,YearValue,MeasureTemplateID From CI_Details_TimeLbr where Measure = ? and Timecal = True and PracticeID = 1 and YearValue = " & YearValue '04252016
            Dim dAdapter As New OleDbDataAdapter(sqlstr, Connection)
            dAdapter.SelectCommand.Parameters.AddWithValue("?", If(Measure, ""))
            Dim dSet As New DataSet
            dAdapter.Fill(dSet, "view_Questions")
            dTable = dSet.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
        Return dTable
    End Function
    ''' <summary>
    ''' Runs the same query as CISummary1FormGetPercentData, paired here with the time-saving
    ''' detail.
    ''' </summary>
    Public Function CISummary1FormGetPercentData4(ByVal Measure As String, ByVal YearValue As Integer) As DataTable  ' 042516
        Dim dTable As DataTable
        Try
            Dim sqlstr As String = "Select Distinct Measure as [Action], Practice as [Practice to Date], Goal as [Fiscal Year ROI Goal], needcal From CI_Details where Measure = ? and PracticeID = 1 and YearValue = " & YearValue
            Dim dAdapter As New OleDbDataAdapter(sqlstr, Connection)
            dAdapter.SelectCommand.Parameters.AddWithValue("?", If(Measure, ""))
            Dim dSet As New DataSet
            dAdapter.Fill(dSet, "view_Questions")
            dTable = dSet.Tables(0)
        Catch ex As Exception
            MessageBox.Show(DBerrorMessagePrefix & ex.Message, DBerrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
        Return dTable
    End Function

#End Region  ' End of MeasuretemplateID 062015

#End Region

End Class
