' Tests of the data layer through DB, on fresh copies of the two databases the build makes from src/App_Data/*.sql.
<Collection("Program")>
Public Class DBTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own DB on fresh copies of the databases, because xUnit builds a new
    ''' instance of the class for every Fact. Dispose runs after each test, so no test sees
    ''' another's saved rows.
    ''' </summary>
    Private ReadOnly _db As DB = TestSupport.FreshDatabases()

    Public Sub Dispose() Implements IDisposable.Dispose
        _db.Dispose()
    End Sub

    <Fact>
    Public Sub ResponsesAreSavedAndReadBackPerTool()
        ' This is the first of two saves under the same tool and key. The read-back expects only
        ' the later value, "EHR 2015", so a save replaces the earlier one rather than adding a
        ' second row.
        _db.SaveResponse(Common.Tools.VendorSelection, "project_name", "EHR 2014")
        _db.SaveResponse(Common.Tools.PracticeProfile, "project_name", "Profile")
        _db.SaveResponse(Common.Tools.VendorSelection, "project_name", "EHR 2015")
        ' The optional fourth argument 2 keeps a separate value. It leaves the default "EHR 2015"
        ' untouched, and it is read back only when 2 is passed to GetResponse too.
        _db.SaveResponse(Common.Tools.VendorSelection, "project_name", "Other practice", 2)

        Assert.Equal("EHR 2015", _db.GetResponse(Common.Tools.VendorSelection, "project_name"))
        ' Keys match regardless of case: "PROJECT_NAME" finds the value saved under
        ' "project_name".
        Assert.Equal("EHR 2015", _db.GetResponse(Common.Tools.VendorSelection, "PROJECT_NAME"))
        Assert.Equal("Profile", _db.GetResponse(Common.Tools.PracticeProfile, "project_name"))
        Assert.Equal("Other practice", _db.GetResponse(Common.Tools.VendorSelection, "project_name", 2))
        ' A key that was never saved reads back as an empty string, so callers need no Nothing
        ' check.
        Assert.Equal("", _db.GetResponse(Common.Tools.VendorSelection, "never_saved"))
    End Sub

    <Fact>
    Public Sub PracticeRecordKeepsItsName()
        ' A fresh database already holds practice record 1, reported as the last loaded one.
        ' Record 2 exists only after AddPracticeRecord.
        Assert.True(_db.PracticeRecordExists(1))
        Assert.Equal(1, _db.GetApplicationLastLoadedPracticeID())
        _db.UpdatePracticeName(1, "Main Street Clinic")
        Assert.Equal("Main Street Clinic", _db.GetPracticeName(1))

        Assert.False(_db.PracticeRecordExists(2))
        _db.AddPracticeRecord(2, "Second Clinic")
        Assert.True(_db.PracticeRecordExists(2))
        Assert.Equal("Second Clinic", _db.GetPracticeName(2))
    End Sub

    <Fact>
    Public Sub IncomeStatementYearIsAddedBlankAndCopiedFromAnotherYear()
        Assert.False(_db.IncomeStatementDataExists(2013))
        ' When no source year is given, the new year gets at least one row, and every Amount is
        ' DBNull rather than zero.
        _db.AddIncomeStatement(2013)
        Assert.True(_db.IncomeStatementDataExists(2013))
        Dim year2013 As DataTable = _db.GetIncomeStatementData(2013)
        Assert.NotEmpty(year2013.Rows)
        Assert.All(year2013.Rows.Cast(Of DataRow), Sub(r) Assert.True(IsDBNull(r("Amount"))))

        ' The ? markers are filled by the parameters in the order they are added, so Amount must
        ' be added before the ID. The @ names do not choose the marker.
        Dim update = _db.ConfigureUpdateCommand("Update CI_IncomeStatement set Amount = ? where IncomeStatementID = ?")
        ' 1234.5F is a Single. It holds 1234.5 exactly, so after the copy it still compares equal
        ' to 1234.5D.
        update.Parameters.AddWithValue("@Amount", 1234.5F)
        update.Parameters.AddWithValue("@IncomeStatementID", year2013.Rows(0)("IncomeStatementID"))
        Assert.Equal(1, update.ExecuteNonQuery())

        ' The second argument copies from 2013. The new year must have as many rows as 2013, and
        ' the amount set above must appear on the row for the same template line.
        _db.AddIncomeStatement(2014, 2013)
        Dim year2014 As DataTable = _db.GetIncomeStatementData(2014)
        Assert.Equal(year2013.Rows.Count, year2014.Rows.Count)
        ' Rows of the two years are paired by IncomeStatementTemplateID, the column the copy keeps
        ' per line.
        Dim copied = year2014.Select("IncomeStatementTemplateID = " & year2013.Rows(0)("IncomeStatementTemplateID").ToString())(0)
        Assert.Equal(1234.5D, CDec(copied("Amount")))
        ' The years are sorted before comparing, so the test does not rely on the order
        ' GetIncomeStatementYearsWithData returns.
        Assert.Equal(New Integer() {2013, 2014}, _db.GetIncomeStatementYearsWithData().Rows.Cast(Of DataRow).Select(Function(r) CInt(r("YearValue"))).OrderBy(Function(y) y).ToArray())
    End Sub

    <Fact>
    Public Sub ACopiedIncomeStatementKeepsLargeAmountsAndListsLinesWithoutANationalAverage()
        _db.AddIncomeStatement(2013)
        Dim first As DataRow = _db.GetIncomeStatementData(2013).Rows(0)
        Dim update = _db.ConfigureUpdateCommand("Update CI_IncomeStatement set Amount = ? where IncomeStatementID = ?")
        ' 12345678.91 has ten significant digits, more than a Single holds. This checks that the
        ' copy keeps the cents of a large amount.
        update.Parameters.AddWithValue("@Amount", 12345678.91D)
        update.Parameters.AddWithValue("@IncomeStatementID", first("IncomeStatementID"))
        update.ExecuteNonQuery()
        ' This removes the national average of that one template line. The copy must still list
        ' the line, with NationalAverage DBNull, instead of dropping it.
        _db.ConfigureUpdateCommand("delete from CI_IncomeStatementAverage where IncomeStatementTemplateID = " & first("IncomeStatementTemplateID").ToString()).ExecuteNonQuery()

        _db.AddIncomeStatement(2014, 2013)
        Dim year2014 As DataTable = _db.GetIncomeStatementData(2014)
        ' The copied year must have exactly one row per template line, counted straight from
        ' CI_IncomeStatementTemplate. Here ConfigureUpdateCommand simply runs a scalar query.
        Assert.Equal(CInt(_db.ConfigureUpdateCommand("select count(*) from CI_IncomeStatementTemplate").ExecuteScalar()), year2014.Rows.Count)
        Dim copied = year2014.Select("IncomeStatementTemplateID = " & first("IncomeStatementTemplateID").ToString())(0)
        Assert.Equal(12345678.91D, CDec(copied("Amount")))
        Assert.True(IsDBNull(copied("NationalAverage")))
    End Sub

    <Fact>
    Public Sub ACopiedGoalYearKeepsFractionalGoals()
        _db.AddGoalSetting(2013)
        ' A goal of 82.5 has a fraction. The copy into 2014 must keep it as 82.5, not round it.
        _db.ConfigureUpdateCommand("update CI_GoalSettingActionPlan set IsSelected = 1, Goal = 82.5 where YearValue = 2013 and MeasureTemplateID = 1").ExecuteNonQuery()
        _db.AddGoalSetting(2014, 2013)
        Assert.Equal(82.5, CDbl(_db.GetGoalSettingData(2014).Select("MeasureTemplateID = 1")(0)("Goal")))
    End Sub

    <Fact>
    Public Sub StaffRowsAreSavedCheckedAndDeleted()
        _db.StaffInsert(2013)
        Assert.True(_db.StaffDataExists(2013))
        ' The first 2013 row is the one StaffInsert just added. Its StaffID is used by every later
        ' call in this test.
        Dim staffID As Integer = CInt(_db.GetStaffData(2013).Rows(0)("StaffID"))

        ' The end date is Date.MinValue, and StaffDateCheck then reports EndDate as unset. The
        ' last argument, 1.5, comes back as the year's provider FTE total.
        _db.SaveUpdateStaff(staffID, 2013, 1, "Dr. Adams", True, New Date(2013, 1, 15), Date.MinValue, 1, 1.5)
        Dim row As DataRow = _db.GetStaffData(2013).Rows(0)
        Assert.Equal("Dr. Adams", row("StaffName"))
        ' StaffDateCheck takes the column name as a string. It is true for the StartDate given and
        ' false for the EndDate passed as Date.MinValue.
        Assert.True(_db.StaffDateCheck(staffID, "StartDate"))
        Assert.False(_db.StaffDateCheck(staffID, "EndDate"))
        Assert.True(_db.StaffTypeCheck(staffID))
        Assert.Equal(1.5F, _db.GetProviderFTECount(2013))

        ' AddStaff(2014, 2013) copies 2013's staff into 2014, name included.
        _db.AddStaff(2014, 2013)
        Assert.Equal("Dr. Adams", _db.GetStaffData(2014).Rows(0)("StaffName"))

        ' Deleting by StaffID removes only the 2013 row. The 2014 copy survives, so the copy is a
        ' row of its own, not a link to the original.
        _db.DeleteStaffData(staffID)
        Assert.Empty(_db.GetStaffData(2013).Rows)
        Assert.Equal(1, _db.GetStaffData(2014).Rows.Count)
    End Sub

    <Fact>
    Public Sub VendorSelectionMergeDataHasOneColumnPerResponse()
        ' The keys are saved out of alphabetical order, yet the merge lists vendor_a first. The
        ' PracticeProfile response must not appear at all.
        _db.SaveResponse(Common.Tools.VendorSelection, "vendor_b", "Beta")
        _db.SaveResponse(Common.Tools.VendorSelection, "vendor_a", "Acme")
        _db.SaveResponse(Common.Tools.PracticeProfile, "not_merged", "x")

        Dim merge As DataTable = _db.GetVendorSelectionMergeData()
        Assert.Equal(1, merge.Rows.Count)
        ' The merge is a single row: a ToolID column, then one column per VendorSelection key in
        ' ascending name order, each holding its saved value.
        Assert.Equal(New String() {"ToolID", "vendor_a", "vendor_b"}, merge.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray())
        Assert.Equal(9, CInt(merge.Rows(0)("ToolID")))
        Assert.Equal("Acme", merge.Rows(0)("vendor_a"))
        Assert.Equal("Beta", merge.Rows(0)("vendor_b"))
    End Sub

    <Fact>
    Public Sub ReadinessSurveysAreInsertedWithTheirQuestions()
        Dim staffSurvey As Integer = _db.InsertPracticeReadinessStaffSurvey("secret")
        ' A staff survey is found again by its password and counted under the type "S".
        Assert.Equal(staffSurvey, _db.GetPracticeReadinessSurveyIDFromPassword("secret"))
        Assert.Equal(1, _db.GetPracticeReadinessSurveyCount("S"))

        Dim leadershipSurvey As Integer = _db.InsertPracticeReadinessLeadershipSurvey()
        Assert.Equal(leadershipSurvey, _db.GetPracticeReadinessLeadershipSurveyID())
        Assert.NotEqual(staffSurvey, leadershipSurvey)

        Dim details As New List(Of Integer)
        ' PracticeReadinessSurveySelectSQL gives SQL text, which ConfigureSelectCommand runs. The
        ' Using block closes the reader before the updates below.
        Using reader = _db.ConfigureSelectCommand(_db.PracticeReadinessSurveySelectSQL(leadershipSurvey)).ExecuteReader(CommandBehavior.Default)
            While reader.Read()
                details.Add(CInt(reader("SurveyDetailID")))
            End While
        End Using
        Assert.NotEmpty(details)
        ' Every detail of the leadership survey is scored 3. With no zero scores, the non-zero
        ' average for section topic 1 must be exactly 3.
        For Each id In details
            Dim update = _db.ConfigureUpdateCommand("Update PR_SurveyDetail set [Score] = ? where SurveyDetailID = ?")
            update.Parameters.AddWithValue("@Score", 3)
            update.Parameters.AddWithValue("@SurveyDetailID", id)
            Assert.Equal(1, update.ExecuteNonQuery())
        Next
        Assert.Equal(3, CInt(_db.PracticeReadinessNonZeroAverageScorebySectionTopic(1)))

        _db.DeletePracticeReadinessSurvey(leadershipSurvey)
        ' Once the leadership survey is deleted, GetPracticeReadinessLeadershipSurveyID returns
        ' -1. DeleteAllPracticeReadinessSurveyData also removes the staff survey, so the count
        ' with no type is 0.
        Assert.Equal(-1, _db.GetPracticeReadinessLeadershipSurveyID())
        _db.DeleteAllPracticeReadinessSurveyData()
        Assert.Equal(0, _db.GetPracticeReadinessSurveyCount())
    End Sub

    <Fact>
    Public Sub FavoritesAreMarkedAndUnmarked()
        Assert.False(_db.IsPageMarkedAsFavorite(Common.Tools.PracticeReadiness, 2))
        ' True marks the page and False unmarks it. LinkInfo holds the tool's number and the page
        ' number joined by a comma, the same form the search test builds.
        _db.MarkUnMarkPageAsFavorite(True, Common.Tools.PracticeReadiness, 2)
        Assert.True(_db.IsPageMarkedAsFavorite(Common.Tools.PracticeReadiness, 2))
        Dim favorites As DataTable = _db.GetFavorites()
        Assert.Equal(1, favorites.Rows.Count)
        Assert.Equal("2,2", favorites.Rows(0)("LinkInfo"))

        _db.MarkUnMarkPageAsFavorite(False, Common.Tools.PracticeReadiness, 2)
        Assert.False(_db.IsPageMarkedAsFavorite(Common.Tools.PracticeReadiness, 2))
        Assert.Empty(_db.GetFavorites().Rows)
    End Sub

    <Fact>
    Public Sub SearchFindsPagesByTitle()
        ' The search ignores case: "SURVEY" must match only titles containing "survey", including
        ' page 2 of the PracticeReadiness tool.
        Dim found As DataTable = _db.GetToolPagesMatchingSearchCriteria("SURVEY")
        Assert.NotEmpty(found.Rows)
        Assert.All(found.Rows.Cast(Of DataRow), Sub(r) Assert.Contains("survey", r("PageTitle").ToString().ToLower()))
        Assert.Contains(found.Rows.Cast(Of DataRow), Function(r) r("LinkInfo").ToString() = CInt(Common.Tools.PracticeReadiness) & ",2")

        Assert.Empty(_db.GetToolPagesMatchingSearchCriteria("no such page").Rows)
        ' "*" is treated as a wildcard and returns more pages than any single term found.
        Assert.True(_db.GetToolPagesMatchingSearchCriteria("*").Rows.Count > found.Rows.Count)
    End Sub

    <Fact>
    Public Sub RoiSummaryAndDetailsAreComputedFromTheYearsIncomeGoalAndPerformance()
        ' EnterRoiYear gives collections of 200000 + 50000 = 250000, IT costs of 12000 + 3000 =
        ' 15000, a goal of 95, and months of 80 and 84.
        EnterRoiYear(_db, 2014)
        ' 205000 is 250000 × 82%, where 82 is the mean of the two months' 80 and 84.
        Assert.Equal(205000.0, CDbl(_db.CISummaryFormGetSumData("Financial_Rev", 2014).Rows(0)("Total")))
        Assert.Equal(15000.0, CDbl(_db.CISummaryFormGetITData("IT_Costs", 2014).Rows(0)("Total")))
        Dim measure As DataRow = _db.CISummary1FormGetMergeData("Financial_Rev", 2014).Rows(0)
        ' The ROI goal 237500 is 250000 × 95%. All three values are compared as their ToString
        ' text.
        Assert.Equal({"Increase collections", "205000", "237500"}, {measure("Measure"), measure("ROIToDate"), measure("ROIGoal")}.Select(Function(v) v.ToString()))
        Dim details = _db.CISummary1FormGetPassData("Increase collections", 2014).Rows.Cast(Of DataRow)
        ' The details list the two collections accounts by their variable names, in this order,
        ' each with its entered amount.
        Assert.Equal({"Revcollfeeservice 200000", "Revcollmedmat 50000"}, details.Select(Function(r) r("Revenue Variables").ToString() & " " & r("Amount").ToString()))
        Dim percent As DataRow = _db.CISummary1FormGetPercentData("Increase collections", 2014).Rows(0)
        ' Practice to Date is (80 + 84) / 2 = 82. The fiscal-year goal is the 95 set in
        ' EnterRoiYear.
        Assert.Equal({82.0, 95.0}, {CDbl(percent("Practice to Date")), CDbl(percent("Fiscal Year ROI Goal"))})
    End Sub

    ''' <summary>
    ''' Enters a year as the Continuous Improvement pages save it: for the ROI measure "Increase collections" its
    ''' collections accounts (200,000 and 50,000) and IT costs (15,000), its goal (95%) and two months' performance (80%, 84%).
    ''' </summary>
    Friend Shared Sub EnterRoiYear(db As DB, year As Integer)
        db.AddIncomeStatement(year)
        ' The keys must match the Code column exactly, because the Dictionary's default comparer
        ' is case-sensitive. Lines with other codes keep a DBNull Amount.
        Dim amounts As New Dictionary(Of String, Decimal) From {{"REVCOLLFEESERVICE", 200000D}, {"REVCOLLMEDMAT", 50000D}, {"EXPITANN", 12000D}, {"EXPITACQ", 3000D}}
        For Each row As DataRow In db.GetIncomeStatementData(year).Rows
            If Not amounts.ContainsKey(CStr(row("Code"))) Then Continue For
            Dim update = db.ConfigureUpdateCommand("Update CI_IncomeStatement set Amount = ? where IncomeStatementID = ?")
            update.Parameters.AddWithValue("@Amount", amounts(CStr(row("Code"))))
            update.Parameters.AddWithValue("@IncomeStatementID", row("IncomeStatementID"))
            update.ExecuteNonQuery()
        Next
        db.AddGoalSetting(year)
        ' This selects the first ROI measure with the goal 95, which the summary then reports as
        ' the Fiscal Year ROI Goal.
        db.FormSummary1UpdateGoalSettingActionPlan(95, True, 1, 1, year)
        ' Two months, 11 and 12, are tracked with practice averages of 80 and 84.
        For Each monthAverage In New Dictionary(Of Integer, Integer) From {{11, 80}, {12, 84}}
            Dim tracked As New DataTable
            ' InsertPerformanceDataAndGetSQL inserts the month's performance row and returns SQL
            ' that selects it. The first row's PerformanceID is the row whose average is then set.
            tracked.Load(db.ConfigureSelectCommand(db.InsertPerformanceDataAndGetSQL(ContinuousImprovementCommon.TrackingPeriods.Month, New FiscalYear(Today, db), year, 4, monthAverage.Key, 1)).ExecuteReader(CommandBehavior.Default))
            Dim update = db.ConfigureUpdateCommand("Update CI_Performance set PracticeAverage = ? where PerformanceID = ?")
            update.Parameters.AddWithValue("@PracticeAverage", monthAverage.Value)
            update.Parameters.AddWithValue("@PerformanceID", tracked.Rows(0)("PerformanceID"))
            update.ExecuteNonQuery()
        Next
    End Sub

End Class
