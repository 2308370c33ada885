''' <summary>
''' Facade over one DBContent and one DBData that it creates and owns. Each public method forwards
''' its arguments to one of the two and hands back that object's result. Lookup variables, lookup
''' values and yes/no values go to the content store; everything else goes to the data store.
''' Because it implements IDisposable, callers should dispose it or wrap it in Using so that both
''' owned objects are released.
''' </summary>
Public Class DB

    Implements IDisposable

#Region " Variables "
    ''' <summary>
    ''' Created eagerly with each DB instance, so two DB objects never share a content store. This
    ''' instance disposes it in Dispose(Boolean), and every content-side call in this class goes
    ''' through this field.
    ''' </summary>
    Private _dbContent As New DBContent
    ''' <summary>
    ''' Created eagerly like _dbContent and disposed with it. Almost every method here forwards to
    ''' this field; DeleteStaffData reaches it through the DBData property instead.
    ''' </summary>
    Private _dbData As New DBData

#End Region

#Region " Properties "
    ''' <summary>
    ''' Returns the same DBContent instance the facade uses, not a copy. Calls made on it directly
    ''' act on the store the facade reads from, and once this DB is disposed the returned object is
    ''' disposed too.
    ''' </summary>
    Public ReadOnly Property DBContent As DBContent
        Get
            Return _dbContent
        End Get
    End Property

    ''' <summary>
    ''' Returns the owned DBData instance itself, so direct callers and the facade's forwarding
    ''' methods share one object and whatever state it holds.
    ''' </summary>
    Public ReadOnly Property DBData As DBData
        Get
            Return _dbData
        End Get
    End Property
#End Region

#Region " Public Methods "
    ''' <summary>
    ''' Closes the data store before the content store. Close does not set disposedValue, so a later
    ''' Dispose still disposes both objects.
    ''' </summary>
    Public Sub Close()
        _dbData.Close()
        _dbContent.Close()
    End Sub

    Public Function ConfigureSelectCommand(ByVal sql As String) As OleDb.OleDbCommand
        Return New OleDb.OleDbCommand(sql, _dbData.Connection)
    End Function
    Public Function ConfigureUpdateCommand(ByVal sql As String) As OleDb.OleDbCommand
        Return New OleDb.OleDbCommand(sql, _dbData.Connection)
    End Function

    Public Function GetTools() As DataTable
        ' Reference lists such as tools, states, organization types and diseases are read from the
        ' data store, not the content store, and the DataTable it builds is returned unchanged.
        Return _dbData.GetTools
    End Function

    Public Function GetStates() As DataTable
        Return _dbData.GetStates
    End Function

    Public Function GetOrganizationTypes() As DataTable
        Return _dbData.GetOrganizationTypes
    End Function

    Public Function GetOrganizationTypeFromOrgValue(ByVal OrgValue As Integer) As String
        ' The integer value is passed straight through; the mapping to a type name happens
        ' entirely inside DBData.
        Return _dbData.GetOrganizationTypeFromOrgValue(OrgValue)
    End Function

    Public Function GetDiseasesConditions() As DataTable
        Return _dbData.GetDiseasesConditions
    End Function

    Public Function IncomeStatementDataExists(Optional ByVal Year As Integer = Nothing, Optional ByVal PracticeID As Integer = 1) As Boolean
        ' Nothing for an Integer parameter is 0, so an omitted Year reaches DBData as 0.
        ' PracticeID defaults to 1 here and in every other practice-scoped method of this class,
        ' so callers that omit it act on practice 1.
        Return _dbData.IncomeStatementDataExists(Year, PracticeID)
    End Function

    Public Function StaffDataExists(Optional ByVal Year As Integer = Nothing, Optional ByVal PracticeID As Integer = 1) As Boolean
        ' Uses the same defaults as IncomeStatementDataExists: an omitted Year is passed as 0 and
        ' an omitted PracticeID as 1.
        Return _dbData.StaffDataExists(Year, PracticeID)
    End Function

    Public Sub AddIncomeStatement(ByVal Year As Integer, Optional ByVal CopyYear As Integer? = Nothing, Optional ByVal PracticeID As Integer = 1)
        ' CopyYear is a nullable Integer: when omitted, Nothing is passed on, and otherwise the
        ' given year is forwarded as the copy source for the new Year.
        _dbData.AddIncomeStatement(Year, CopyYear, PracticeID)
    End Sub

    Public Function GetIncomeStatementYearsWithData(Optional ByVal PracticeID As Integer = 1) As DataTable
        ' Takes only a practice, so the DataTable covers every year that practice has income
        ' statement rows for.
        Return _dbData.GetIncomeStatementYearsWithData(PracticeID)
    End Function

    Public Function GetStaffYearsWithData(Optional ByVal PracticeID As Integer = 1) As DataTable
        Return _dbData.GetStaffYearsWithData(PracticeID)
    End Function

    Public Function GetIncomeStatementAccountChartData(ByVal IncomeStatementTemplateID As Integer, Optional ByVal PracticeID As Integer = 1) As DataTable
        ' Keyed by account template ID and practice rather than by year, unlike
        ' GetIncomeStatementData.
        Return _dbData.GetIncomeStatementAccountChartData(IncomeStatementTemplateID, PracticeID)
    End Function

    Public Function GetIncomeStatementData(ByVal Year As Integer, Optional ByVal PracticeID As Integer = 1) As DataTable
        Return _dbData.GetIncomeStatementData(Year, PracticeID)
    End Function

    ''' <summary>
    ''' Takes no PracticeID, so unlike most year-scoped calls here the practice cannot be chosen by
    ''' the caller. The result is a Single.
    ''' </summary>
    Public Function GetProviderFTECount(ByVal year As Integer) As Single
        Return _dbData.GetProviderFTECount(year)
    End Function

    Public Function GetIncomeStatementDataSQL(ByVal Year As Integer, Optional ByVal PracticeID As Integer = 1) As String
        ' Returns query text for the same Year and PracticeID that GetIncomeStatementData takes,
        ' rather than a DataTable of rows.
        Return _dbData.GetIncomeStatementDataSQL(Year, PracticeID)
    End Function

    Public Function IncomeStatementNationalAverageYearOrMostRecentYear(ByVal year As Integer) As Integer
        ' Passes a requested year and returns an Integer year chosen by DBData.
        Return _dbData.IncomeStatementNationalAverageYearOrMostRecentYear(year)
    End Function

    Public Function GetIncomeStatementMostRecentNationalAverageDataYear() As Integer
        Return _dbData.GetIncomeStatementMostRecentNationalAverageDataYear()
    End Function

    Public Function GetIncomeStatementValue(ByVal incomeStatementField As DBData.IncomeStatementFields, ByVal incomeStatementFieldType As DBData.IncomeStatementFieldTypes) As Single
        ' Both enums are nested in DBData, which is why they are qualified by that type name; the
        ' result is a Single.
        Return _dbData.GetIncomeStatementValue(incomeStatementField, incomeStatementFieldType)
    End Function

    Public Function GetIncomeStatementHelp(ByVal ID As Integer) As String
        Return _dbData.GetIncomeStatementHelp(ID)
    End Function

    Public Function GetSelectedGoalCount(ByVal Year As Integer) As Integer
        ' Scoped by year alone, with no PracticeID argument.
        Return _dbData.GetSelectedGoalCount(Year)
    End Function

    Public Function GoalSettingDataExists(Optional ByVal Year As Integer = Nothing, Optional ByVal PracticeID As Integer = 1) As Boolean
        ' Year and PracticeID default to 0 and 1 respectively, the same as the other Exists
        ' checks.
        Return _dbData.GoalSettingDataExists(Year, PracticeID)
    End Function


    Public Function MeasuresSelectedForTrackPerformanceExist(ByVal Year As Integer, Optional ByVal PracticeID As Integer = 1) As Boolean
        ' Unlike GoalSettingDataExists, Year is required here and only PracticeID is optional.
        Return _dbData.MeasuresSelectedForTrackPerformanceExist(Year, PracticeID)
    End Function


    Public Sub AddGoalSetting(ByVal Year As Integer, Optional ByVal CopyYear As Integer? = Nothing, Optional ByVal PracticeID As Integer = 1)
        ' Mirrors AddIncomeStatement: a nullable CopyYear is forwarded as Nothing when omitted.
        _dbData.AddGoalSetting(Year, CopyYear, PracticeID)
    End Sub

    Public Function GetGoalSettingYearsWithData(Optional ByVal PracticeID As Integer = 1) As DataTable
        Return _dbData.GetGoalSettingYearsWithData(PracticeID)
    End Function

    Public Function GetGoalSettingMeasureChartData(ByVal MeasureTemplateID As Integer, Optional ByVal PracticeID As Integer = 1) As DataTable
        ' Keyed by measure template ID and practice, parallel to
        ' GetIncomeStatementAccountChartData.
        Return _dbData.GetGoalSettingMeasureChartData(MeasureTemplateID, PracticeID)
    End Function

    Public Function GetGoalSettingData(ByVal Year As Integer, Optional ByVal PracticeID As Integer = 1) As DataTable
        Return _dbData.GetGoalSettingData(Year, PracticeID)
    End Function

    Public Function GetGoalSettingDataSQL(ByVal Year As Integer, Optional ByVal PracticeID As Integer = 1) As String
        ' Returns query text for the year and practice rather than the rows GetGoalSettingData
        ' returns.
        Return _dbData.GetGoalSettingDataSQL(Year, PracticeID)
    End Function

    Public Function GetActionPlanDataSQL(ByVal TrackingPeriod As ContinuousImprovementCommon.TrackingPeriods, ByVal FiscalYear As FiscalYear, Optional ByVal PracticeID As Integer = 1)
        ' Forwards the tracking period enum and the FiscalYear object unchanged, together with the
        ' practice.
        Return _dbData.GetActionPlanDataSQL(TrackingPeriod, FiscalYear, PracticeID)
    End Function

    Public Function FormSummary1GetDescription(ByVal key As String) As String
        ' Description lookup by key through DBData's FormSummary1 method, separate from
        ' GetDescription further down.
        Return _dbData.FormSummary1GetDescription(key)
    End Function

    Public Function FormSummary1UpdateGoalSettingActionPlan(ByVal Goal As Integer, ByVal IsSelected As Boolean, ByVal MeasureTemplateID As Integer, ByVal PracticeID As Integer, ByVal YearValue As Integer) As Boolean
        ' Forwards all five values in the same order and returns the Boolean DBData gives back.
        Return _dbData.FormSummary1UpdateGoalSettingActionPlan(Goal, IsSelected, MeasureTemplateID, PracticeID, YearValue)
    End Function

    Public Function CISummaryFormGetMergeData(ByVal SType As String, ByVal YearValue As Integer) As DataTable
        ' The CISummaryForm methods take either an SType string or a Measure string plus a year.
        ' Each forwards to the DBData method of the same name, so each variant reaches only its
        ' own counterpart.
        Return _dbData.CISummaryFormGetMergeData(SType, YearValue)
    End Function

    Public Function CISummaryFormGetSumData(ByVal SType As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummaryFormGetSumData(SType, YearValue)
    End Function

    Public Function CISummaryFormGetSumDataM(ByVal SType As String, ByVal YearValue As Integer) As DataTable
        ' The M variant keeps the SType argument, unlike CISummary1FormGetMergeDataM, which takes
        ' only a year.
        Return _dbData.CISummaryFormGetSumDataM(SType, YearValue)
    End Function

    Public Function CISummaryFormGetITData(ByVal SType As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummaryFormGetITData(SType, YearValue)
    End Function

    Public Function CISummaryFormGetMergeDataL(ByVal SType As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummaryFormGetMergeDataL(SType, YearValue)
    End Function

    Public Function CISummaryFormGetPassData(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        ' The Pass/Percent pairs take a Measure string instead of SType. The plain pair and the
        ' pairs numbered 2 to 5 each forward to the matching numbered method and never fall back
        ' on one another.
        Return _dbData.CISummaryFormGetPassData(Measure, YearValue)
    End Function

    Public Function CISummaryFormGetPercentData(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummaryFormGetPercentData(Measure, YearValue)
    End Function

    Public Function CISummaryFormGetPassData2(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummaryFormGetPassData2(Measure, YearValue)
    End Function

    Public Function CISummaryFormGetPercentData2(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummaryFormGetPercentData2(Measure, YearValue)
    End Function

    Public Function CISummaryFormGetPassData3(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummaryFormGetPassData3(Measure, YearValue)
    End Function

    Public Function CISummaryFormGetPercentData3(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummaryFormGetPercentData3(Measure, YearValue)
    End Function

    Public Function CISummaryFormGetPassData4(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummaryFormGetPassData4(Measure, YearValue)
    End Function

    Public Function CISummaryFormGetPercentData4(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummaryFormGetPercentData4(Measure, YearValue)
    End Function

    Public Function CISummaryFormGetPassData5(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummaryFormGetPassData5(Measure, YearValue)
    End Function

    Public Function CISummaryFormGetPercentData5(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummaryFormGetPercentData5(Measure, YearValue)
    End Function

    Public Function CISummary1FormGetMergeData(ByVal SType As String, ByVal YearValue As Integer) As DataTable
        ' The CISummary1Form group repeats the CISummaryForm group's shapes and forwards to the
        ' DBData methods with the CISummary1 prefix.
        Return _dbData.CISummary1FormGetMergeData(SType, YearValue)
    End Function

    Public Function CISummary1FormGetSumData(ByVal SType As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummary1FormGetSumData(SType, YearValue)
    End Function

    Public Function CISummary1FormGetITData(ByVal SType As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummary1FormGetITData(SType, YearValue)
    End Function

    Public Function CISummary1FormGetMergeDataL(ByVal SType As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummary1FormGetMergeDataL(SType, YearValue)
    End Function

    Public Function CISummary1FormGetMergeDataM(ByVal YearValue As Integer) As DataTable
        ' The only method in either summary group that takes a year without any SType or Measure
        ' string.
        Return _dbData.CISummary1FormGetMergeDataM(YearValue)
    End Function

    Public Function CISummary1FormGetPassData(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        ' Pass/Percent pairs for the CISummary1Form group, numbered the same way as the
        ' CISummaryForm pairs.
        Return _dbData.CISummary1FormGetPassData(Measure, YearValue)
    End Function

    Public Function CISummary1FormGetPercentData(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummary1FormGetPercentData(Measure, YearValue)
    End Function

    Public Function CISummary1FormGetPassData2(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummary1FormGetPassData2(Measure, YearValue)
    End Function

    Public Function CISummary1FormGetPercentData2(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummary1FormGetPercentData2(Measure, YearValue)
    End Function

    Public Function CISummary1FormGetPassData3(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummary1FormGetPassData3(Measure, YearValue)
    End Function

    Public Function CISummary1FormGetPercentData3(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummary1FormGetPercentData3(Measure, YearValue)
    End Function

    Public Function CISummary1FormGetPassData4(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummary1FormGetPassData4(Measure, YearValue)
    End Function

    Public Function CISummary1FormGetPercentData4(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummary1FormGetPercentData4(Measure, YearValue)
    End Function

    Public Function CISummary1FormGetPassData5(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummary1FormGetPassData5(Measure, YearValue)
    End Function

    Public Function CISummary1FormGetPercentData5(ByVal Measure As String, ByVal YearValue As Integer) As DataTable
        Return _dbData.CISummary1FormGetPercentData5(Measure, YearValue)
    End Function


    Public Function GetCIGoalsObjectivesUnitsOfMeasure() As DataTable
        ' Takes no arguments; the DataTable comes straight from DBData.
        Return _dbData.GetCIGoalsObjectivesUnitsOfMeasure()
    End Function

    Public Function GetMeasuresWithTypeAndSubtypeData(Optional ByVal MeasureType As ContinuousImprovementCommon.MeasureType = ContinuousImprovementCommon.MeasureType.None, Optional ByVal Selected As Boolean = False) As String
        ' Despite the Data in its name, this returns the String produced by DBData's
        ' GetMeasuresWithTypeAndSubtypeSQL. The defaults None and False are forwarded unchanged
        ' when the caller omits them.
        Return _dbData.GetMeasuresWithTypeAndSubtypeSQL(MeasureType, Selected)
    End Function

    Public Function GetMedicaidURL(ByVal state As String) As String
        ' The state string is forwarded as given, and the returned string comes from the data
        ' store.
        Return _dbData.GetMedicaidURL(state)
    End Function

    Public Function GetCILastTrackPerformanceEntryDate()
        Return _dbData.GetCILastTrackPerformanceEntryDate()
    End Function

    Public Function GetJumpToPageList(ByVal toolID As RendaVia.Common.Tools) As DataTable
        ' Page list for one tool, taken from the data store; the lookup variables for the same
        ' tool come from the content store below.
        Return _dbData.GetJumpToPageList(toolID)
    End Function

    Public Function GetLookupVariablesForTool(ByVal toolID As RendaVia.Common.Tools) As DataTable
        ' Read from the content store, while GetJumpToPageList reads from the data store for the
        ' same tool enum.
        Return _dbContent.GetLookupVariablesForTool(toolID)
    End Function

    Public Function GetContentDataTableFromSQL(ByVal SQL As String) As DataTable
        ' Routed to _dbData even though its name mentions content. The caller's SQL string is
        ' forwarded unchanged.
        Return _dbData.GetContentDataTableFromSQL(SQL)
    End Function

    Public Function GetYesNoValues() As DataTable
        ' Comes from the content store, like the GetLookupValue overloads.
        Return _dbContent.GetYesNoValues
    End Function

    Public Function GetDiseaseType(ByVal diseaseValue As String) As String
        ' Forwards the disease value string and returns DBData's string result.
        Return _dbData.GetDiseaseType(diseaseValue)
    End Function

    Public Function GetLookupValue(ByVal lookupID As Integer) As String
        ' Three GetLookupValue overloads are chosen by argument types: an Integer ID, a tool plus
        ' key, or a key alone. All of them read from the content store.
        Return _dbContent.GetLookupValue(lookupID)
    End Function

    Public Function GetLookupValue(ByVal toolID As RendaVia.Common.Tools, ByVal key As String) As String
        Return _dbContent.GetLookupValue(toolID, key)
    End Function

    Public Function GetLookupValue(ByVal key As String) As String
        Return _dbContent.GetLookupValue(key)
    End Function

    Public Function GetDescription(ByVal key As String) As String
        ' Description by key from the data store, not from the content store's lookup values.
        Return _dbData.GetDescription(key)
    End Function


    Public Sub UpdateLookupValue(ByVal lookupID As Integer, ByVal lookupValue As String)
        ' The one method here that changes data in the content store, keyed by the same Integer
        ' lookup ID the first GetLookupValue overload reads.
        _dbContent.UpdateLookupValue(lookupID, lookupValue)
    End Sub

    Public Sub SaveResponse(ByVal toolID As RendaVia.Common.Tools, ByVal key As String, ByVal value As String, Optional ByVal PracticeID As Integer = 1)
        ' Stored against the tool, key and practice; GetResponse reads a value back with the same
        ' three arguments.
        _dbData.SaveResponse(toolID, key, value, PracticeID)
    End Sub

    Public Sub StaffInsert(ByVal Year As Integer, Optional ByVal PracticeID As Integer = 1)
        ' Takes a year and a practice and passes both on.
        _dbData.StaffInsert(Year, PracticeID)
    End Sub

    Public Function GetStaffData(ByVal Year As Integer, Optional ByVal PracticeID As Integer = 1) As DataTable
        Return _dbData.GetStaffData(Year, PracticeID)
    End Function

    Public Sub SaveUpdateStaff(ByVal StaffID As Integer, ByVal Year As Integer, ByVal StaffTypeID As Integer, ByVal StaffName As String, ByVal IsActive As Boolean, ByVal StartDate As Date, ByVal EndDate As Date, ByVal TotalEmployees As Integer, ByVal FTE As Double, Optional ByVal PracticeID As Integer = 1)
        ' The facade takes PracticeID last so that it can be optional, but DBData.SaveUpdateStaff
        ' receives it first. Keep this reordering in step if either signature changes, or the
        ' arguments will shift into the wrong parameters.
        _dbData.SaveUpdateStaff(PracticeID, StaffID, Year, StaffTypeID, StaffName, IsActive, StartDate, EndDate, TotalEmployees, FTE)
    End Sub

    Public Sub SavePatientMix_old(ByVal Year As Integer, ByVal bto9 As Integer, ByVal a10to19 As Integer, ByVal a20to29 As Integer, ByVal a30to39 As Integer, ByVal a40to49 As Integer, ByVal a50to59 As Integer, ByVal a60to64 As Integer, ByVal over65 As Integer, ByVal patientvisits As Integer, Optional ByVal PracticeID As Integer = 1)
        ' The eight age-band counts and the visit count are passed positionally in the same order
        ' they are declared, followed by PracticeID.
        _dbData.SavePatientMix_old(Year, bto9, a10to19, a20to29, a30to39, a40to49, a50to59, a60to64, over65, patientvisits, PracticeID)
    End Sub

    Public Sub SavePatientMix(ByVal Year As Integer, ByVal Patientnum As Integer, ByVal Variable As String, Optional ByVal PracticeID As Integer = 1)
        ' Saves one count per call, named by Variable, so a full patient mix needs one call per
        ' variable instead of the single call of SavePatientMix_old.
        _dbData.SavePatientMix(Year, Patientnum, Variable, PracticeID)
    End Sub


    Public Function GetPatientMixData(ByVal Year As Integer, Optional ByVal PracticeID As Integer = 1) As DataTable
        ' Returns the stored patient mix for one year and practice.
        Return _dbData.GetPatientMixData(Year, PracticeID)
    End Function

    Public Function GetStaffType() As DataTable
        Return _dbData.GetStaffType
    End Function


    Public Function GetStaffStatus(ByVal StaffID As Integer) As Boolean
        ' Staff status for a single staff ID, returned as a Boolean.
        Return _dbData.GetStaffStatus(StaffID)
    End Function


    Public Sub DeleteStaffData(ByVal StaffID As Integer)
        ' Goes through the DBData property rather than the field; the property returns _dbData, so
        ' the call reaches the same object.
        Me.DBData.DeleteStaffData(StaffID)
    End Sub


    Public Sub AddStaff(ByVal Year As Integer, ByVal CopyYear As Integer, Optional ByVal PracticeID As Integer = 1)
        ' CopyYear is a plain Integer here, unlike the nullable one in AddIncomeStatement and
        ' AddGoalSetting, so callers must always supply a source year.
        _dbData.AddStaff(Year, CopyYear, PracticeID)
    End Sub


    Public Function StaffDateCheck(ByVal StaffID As Integer, ByVal DateType As String) As Boolean
        ' DateType is a free string passed through, so its accepted values are whatever
        ' DBData.StaffDateCheck compares against.
        Return _dbData.StaffDateCheck(StaffID, DateType)
    End Function


    Public Function StaffTypeCheck(ByVal StaffID As Integer) As Boolean
        ' Staff type check for one staff ID, returned as a Boolean.
        Return _dbData.StaffTypeCheck(StaffID)
    End Function


    Public Function GetHelpText(ByVal lookupID As Integer)
        ' Forwards the lookup ID to the data store, not to the content store that holds lookup
        ' values.
        Return _dbData.GetHelpText(lookupID)
    End Function


#Region "Form1 management tool Save"

    Public Sub SaveAnswer(ByVal vendorname As String, ByVal keyednum As Integer, ByVal questionid As Integer, ByVal note As String, ByVal score As Integer)
        ' One vendor answer per call, identified by vendor name, keyed number and question ID,
        ' with a note and an Integer score.
        _dbData.SaveAnswer(vendorname, keyednum, questionid, note, score)
    End Sub

#End Region

#Region "Form2 management tool Save"

    Public Sub SaveMU(ByVal qID As Integer, ByVal Note As String, ByVal YesNo As String, ByVal qtype As Integer)
        ' The yes/no answer travels as a String, together with the question ID, the note and the
        ' question type.
        _dbData.SaveMU(qID, Note, YesNo, qtype)
    End Sub

    Public Sub SaveIncome(ByVal Amount As Integer, ByVal YearID As Integer, ByVal ID As Integer)
        ' Amount is an Integer, so fractional amounts cannot pass through this method.
        _dbData.SaveIncome(Amount, YearID, ID)
    End Sub

#End Region


#Region "Reference management tool Save"

    Public Sub SaveReference(ByVal vendorname As String, ByVal reference As String, ByVal questionid As Integer, ByVal note As String, ByVal score As Integer)
        ' Same shape as SaveAnswer, except that a reference name replaces the keyed number.
        _dbData.SaveReference(vendorname, reference, questionid, note, score)
    End Sub

#End Region

    Public Function GetResponse(ByVal toolID As RendaVia.Common.Tools, ByVal key As String, Optional ByVal PracticeID As Integer = 1) As String
        ' Read counterpart of SaveResponse; PracticeID defaults to 1 just as it does there.
        Return _dbData.GetResponse(toolID, key, PracticeID)
    End Function

    Public Function GetApplicationLastLoadedPracticeID() As Integer
        ' Returns the practice ID the data store reports as last loaded, which callers can then
        ' pass to the practice methods below.
        Return _dbData.GetApplicationLastLoadedPracticeID()
    End Function

    Public Function GetPractice(ByVal id As Integer) As DataTable
        ' Returns the practice row or rows for the given ID as a DataTable.
        Return _dbData.GetPractice(id)
    End Function

    Public Function GetPracticeName(ByVal practiceID As Integer) As String
        ' Returns the practice name for the given ID as a string.
        Return _dbData.GetPracticeName(practiceID)
    End Function

    Public Function PracticeRecordExists(ByVal PracticeID) As Boolean
        ' Existence check by ID, typically paired with AddPracticeRecord to create a record only
        ' when it is absent.
        Return _dbData.PracticeRecordExists(PracticeID)
    End Function

    Public Sub AddPracticeRecord(ByVal PracticeID As Integer, ByVal PracticeName As String)
        ' The caller supplies both the ID and the name for the new record.
        _dbData.AddPracticeRecord(PracticeID, PracticeName)
    End Sub

    Public Sub UpdatePracticeName(ByVal ID As Integer, ByVal practiceName As String)
        ' Renames the practice identified by ID.
        _dbData.UpdatePracticeName(ID, practiceName)
    End Sub

    Public Function GetCIMeasureTypeID(ByVal Description As String, Optional ByVal LikeMatch As Boolean = False) As Integer
        ' LikeMatch defaults to False and is forwarded as given; the matching itself is done in
        ' DBData.
        Return _dbData.GetCIMeasureTypeID(Description, LikeMatch)
    End Function

    Public Function GetYearValues() As DataTable
        ' Two overloads: this one takes no fiscal year, and the next passes a FiscalYear object
        ' on.
        Return _dbData.GetYearValues
    End Function

    Public Function GetYearValues(ByVal fiscalYear As FiscalYear) As DataTable
        ' Forwards the FiscalYear object unchanged to DBData's GetYearValues.
        Return _dbData.GetYearValues(fiscalYear)
    End Function

    Public Function GetMonthValues() As DataTable
        ' Month values as a DataTable, with no arguments.
        Return _dbData.GetMonthValues
    End Function

    Public Function GetCISparklineData(ByVal MeasureTemplateID As Integer, ByVal TrackingPeriod As ContinuousImprovementCommon.TrackingPeriods, ByVal FiscalYear As FiscalYear, Optional ByVal PracticeID As Integer = 1) As List(Of Double)
        ' Unlike the other chart methods here, this returns a List(Of Double) rather than a
        ' DataTable.
        Return _dbData.GetCISparklineData(MeasureTemplateID, TrackingPeriod, FiscalYear, PracticeID)
    End Function

    Public Function InsertPerformanceDataAndGetSQL(ByVal TrackingPeriod As ContinuousImprovementCommon.TrackingPeriods, ByVal FiscalYear As FiscalYear, ByVal Year As Integer, ByVal Quarter As Integer, ByVal Month As Integer, Optional ByVal PracticeID As Integer = 1) As String
        ' Year, Quarter and Month are all forwarded together with the tracking period and fiscal
        ' year, and the String result is DBData's.
        Return _dbData.InsertPerformanceDataAndGetSQL(TrackingPeriod, FiscalYear, Year, Quarter, Month, PracticeID)
    End Function

    Public Function InsertPerformanceProviderDataAndGetSQL(ByVal PerformanceID As Integer, ByVal Year As Integer) As String
        ' Takes a performance ID and a year but no practice ID.
        Return _dbData.InsertPerformanceProviderDataAndGetSQL(PerformanceID, Year)
    End Function

    Public Function ActiveProvidersExists(ByVal Year As Integer, Optional ByVal PracticeID As Integer = 1) As Boolean
        ' Boolean check for a year and practice.
        Return _dbData.ActiveProvidersExists(Year, PracticeID)
    End Function

    Public Function GetTrackPerformanceChartData(ByVal MeasureTemplateID As Integer, ByVal TrackingPeriod As ContinuousImprovementCommon.TrackingPeriods, Optional ByVal PracticeID As Integer = 1) As DataTable
        ' Chart data for a measure template and tracking period across the practice.
        Return _dbData.GetTrackPerformanceChartData(MeasureTemplateID, TrackingPeriod, PracticeID)
    End Function

    Public Function GetProvidersWhoHavePerformanceData(ByVal MeasureTemplateID As Integer, ByVal TrackingPeriod As ContinuousImprovementCommon.TrackingPeriods, Optional ByVal PracticeID As Integer = 1) As DataTable
        ' Takes the same measure, period and practice arguments as GetTrackPerformanceChartData
        ' but returns providers.
        Return _dbData.GetProvidersWhoHavePerformanceData(MeasureTemplateID, TrackingPeriod, PracticeID)
    End Function

    Public Function GetTrackPerformanceProviderChartData(ByVal StaffID As Integer, ByVal MeasureTemplateID As Integer, ByVal TrackingPeriod As ContinuousImprovementCommon.TrackingPeriods, Optional ByVal PracticeID As Integer = 1) As DataTable
        ' Adds a StaffID to the arguments of GetProvidersWhoHavePerformanceData to narrow the
        ' chart to one staff member.
        Return _dbData.GetTrackPerformanceProviderChartData(StaffID, MeasureTemplateID, TrackingPeriod, PracticeID)
    End Function

    Public Function GetEHRImplementationTimelineSQL() As String
        ' Takes no arguments and returns query text.
        Return _dbData.GetEHRImplementationTimelineSQL()
    End Function

    Public Function IsPageMarkedAsFavorite(ByVal ToolID As Common.Tools, ByVal StepID As Integer) As Boolean
        ' Forwards to ISPageMarkedAsFavorite; Visual Basic identifiers ignore case, so this is the
        ' same member as IsPageMarkedAsFavorite.
        Return _dbData.ISPageMarkedAsFavorite(ToolID, StepID)
    End Function

    Public Function MarkUnMarkPageAsFavorite(ByVal IsMarked As Boolean, ByVal ToolID As Common.Tools, ByVal StepID As Integer) As Boolean
        ' Marking and unmarking use this one call, chosen by IsMarked, for a single tool and step.
        _dbData.MarkUnMarkPageAsFavorite(IsMarked, ToolID, StepID)
    End Function

    Public Function GetFavorites() As DataTable
        ' Returns the favourites as a DataTable, with no filter.
        Return _dbData.GetFavorites
    End Function

    Public Function GetToolsPageIndex() As DataTable
        ' Page index across all tools.
        Return _dbData.GetToolsPageIndex
    End Function

    Public Sub DeleteFavorites()
        ' Takes no tool or step, unlike MarkUnMarkPageAsFavorite.
        _dbData.DeleteFavorites()
    End Sub

    Public Function GetToolPagesMatchingSearchCriteria(ByVal SearchCriteria As String) As DataTable
        ' The search text is forwarded as given.
        Return _dbData.GetToolPagesMatchingSearchCriteria(SearchCriteria)
    End Function

    Public Function GetImplementationPlanGoLiveDate(Optional ByVal PracticeID As Integer = 1)
        ' PracticeID defaults to 1 like the other practice-scoped calls.
        Return _dbData.GetImplementationPlanGoLiveDate(PracticeID)
    End Function

    Public Function GetPracticeReadinessResources() As DataTable
        ' Calls getPracticeReadinessResources; because Visual Basic identifiers ignore case, the
        ' lowercase spelling resolves to the same member.
        Return _dbData.getPracticeReadinessResources()
    End Function

    Public Function GetPracticeReadinessSurveyIDFromPassword(ByVal Password As String) As Integer
        ' Maps a survey password to an Integer survey ID.
        Return _dbData.GetPracticeReadinessSurveyIDFromPassword(Password)
    End Function

    Public Function GetPracticeReadinessSurveyCount(Optional ByVal SurveyType As String = "") As Integer
        ' SurveyType defaults to an empty string, which is forwarded as is.
        Return _dbData.GetPracticeReadinessSurveyCount(SurveyType)
    End Function


    Public Function PracticeReadinessSurveySelectSQL(ByVal SurveyID As Integer) As String
        ' Returns query text for one survey ID.
        Return _dbData.PracticeReadinessSurveySelectSQL(SurveyID)
    End Function

    Public Function InsertPracticeReadinessStaffSurvey(ByVal surveyPassword As String) As Integer
        ' Creates a staff survey for the password and returns the Integer DBData gives back.
        Return _dbData.InsertPracticeReadinessStaffSurvey(surveyPassword)
    End Function

    Public Sub DeletePracticeReadinessSurvey(ByVal SurveyID As Integer)
        ' Removes one survey by its ID.
        _dbData.DeletePracticeReadinessSurvey(SurveyID)
    End Sub

    Public Function GetPracticeReadinessLeadershipSurveyID() As Integer
        ' Takes no arguments, unlike staff surveys, which are looked up by password.
        Return _dbData.GetPracticeReadinessLeadershipSurveyID
    End Function

    Public Function InsertPracticeReadinessLeadershipSurvey() As Integer
        ' Returns the Integer result of the insert.
        Return _dbData.InsertPracticeReadinessLeadershipSurvey
    End Function

    Public Function PracticeReadinessPracticeResultsSQL() As String
        ' Query text with no arguments.
        Return _dbData.PracticeReadinessPracticeResultsSQL
    End Function

    Public Function PracticeReadinessNonZeroAverageScorebySectionTopic(ByVal SectionTopicID As Integer) As String
        ' Despite being a score, the result is returned as a String.
        Return _dbData.PracticeReadinessNonZeroAverageScorebySectionTopic(SectionTopicID)
    End Function

    Public Function GetPracticeReadinessChartData() As DataTable
        ' Chart data as a DataTable, with no arguments.
        Return _dbData.GetPracticeReadinessChartData
    End Function

    Public Function GetSurveyDetailData() As DataTable
        ' Survey detail rows as a DataTable, with no arguments.
        Return _dbData.GetSurveyDetailData
    End Function

    Public Sub DeleteAllPracticeReadinessSurveyData()
        ' Takes no survey ID, unlike DeletePracticeReadinessSurvey.
        _dbData.DeleteAllPracticeReadinessSurveyData()
    End Sub

    Public Function GetPracticeReadinessGuidanceText(ByVal SectionTopicID As Integer) As String
        ' Guidance text for one section topic ID.
        Return _dbData.GetPracticeReadinessGuidanceText(SectionTopicID)
    End Function

    Public Function GetPracticeReadinessLinks(ByVal sectionTopicID As Integer) As DataTable
        ' Links for one section topic ID as a DataTable.
        Return _dbData.GetPracticeReadinessLinks(sectionTopicID)
    End Function

    'Vendor Management
    Public Function GetVendorManagementAssessment(ByVal Mtype As Integer) As DataTable
        ' Takes the type as an Integer, while the SQL variant below takes it as a String.
        Return _dbData.GetVendorManagementAssessment(Mtype)
    End Function
    Public Function GetVendorManagementAssessmentSQL(ByVal MType As String) As String
        ' MType is a String here, so callers holding the Integer form must convert it themselves.
        Return _dbData.GetVendorManagementAssessmentSQL(MType)
    End Function

    Public Function GetVendorManagementPostGoLiveMergeData(ByVal mType As Integer) As DataTable
        ' mType is an Integer, matching GetVendorManagementAssessment.
        Return _dbData.GetVendorManagementPostGoLiveMergeData(mType)
    End Function

    Public Function VendorManagementAssessmentExists() As Boolean
        ' Takes no arguments; pairs with AddVendorManagementAssessment below.
        Return _dbData.VendorManagementAssessmentExists
    End Function

    Public Sub AddVendorManagementAssessment()
        ' Takes no arguments and creates the assessment.
        _dbData.AddVendorManagementAssessment()
    End Sub
    Public Function GetVendorSelectionMergeData() As DataTable
        ' Merge data as a DataTable, with no arguments.
        Return _dbData.GetVendorSelectionMergeData()
    End Function
    Public Function GetVendorSelectionDemoEvaluation() As DataTable
        ' Demo evaluation rows as a DataTable.
        Return _dbData.GetVendorSelectionDemoEvaluation()
    End Function
    Public Function GetVendorSelectionVendorList() As DataTable
        ' Vendor list as a DataTable.
        Return _dbData.GetVendorSelectionVendorList()
    End Function

    Public Function GetVendorSelectionEvaluationScore() As DataTable
        ' Evaluation scores as a DataTable.
        Return _dbData.GetVendorSelectionEvaluationScore()
    End Function
    Public Function getVendorSelectionCalculatedTextToInsert(ByVal field As VendorSelectionCommon.VendorSelectionCalculatedInsertSampleTextFields, Optional ByVal additionalData As String = "") As String
        ' The enum chooses the field, and additionalData defaults to an empty string when omitted.
        Return _dbData.getVendorSelectionCalculatedTextToInsert(field, additionalData)
    End Function
    'Vendor Selection
    Public Function VendorSelectionEvaluationScoreExists(StaffMemberName As String, VendorName As String) As Boolean
        ' Vendor scoring is keyed by the pair of staff member name and vendor name; the Exists,
        ' Add, Delete and SelectSQL methods all take that same pair.
        Return _dbData.VendorSelectionEvaluationScoreExists(StaffMemberName, VendorName)
    End Function
    Public Sub AddVendorSelectionVendorScoringQuestions(StaffMemberName As String, VendorName As String)
        ' Uses the same staff member and vendor pair that VendorSelectionEvaluationScoreExists
        ' checks.
        _dbData.AddVendorSelectionVendorScoringQuestions(StaffMemberName, VendorName)
    End Sub
    Public Sub DeleteVendorSelectionVendorScoringQuestions(ByVal staffMemberName As String, ByVal vendorName As String)
        ' Deletes the scoring questions stored for one staff member and vendor pair.
        _dbData.DeleteVendorSelectionVendorScoringQuestions(staffMemberName, vendorName)
    End Sub
    Public Function VendorSelectionVendorScoringQuestionsSelectSQL(ByVal StaffMemberName As String, ByVal VendorName As String) As String
        ' Returns query text for one staff member and vendor pair.
        Return _dbData.VendorSelectionVendorScoringQuestionsSelectSQL(StaffMemberName, VendorName)
    End Function
    Public Function GetVendorSelectionScoringQuestionsScores() As DataTable
        ' Question scores across all evaluations.
        Return _dbData.GetVendorSelectionScoringQuestionsScores()
    End Function
    Public Function VendorSelectionVendorScoringExistingEvaluationsList() As DataTable
        ' Existing evaluations as a DataTable.
        Return _dbData.VendorSelectionVendorScoringExistingEvaluationsList()
    End Function
    Public Function VendorSelectionReferenceScoreExists(ReferenceName As String, VendorName As String) As Boolean
        ' Reference scoring mirrors vendor scoring, with a reference name in place of the staff
        ' member name.
        Return _dbData.VendorSelectionReferenceScoreExists(ReferenceName, VendorName)
    End Function
    Public Sub AddVendorSelectionReferenceScoringQuestions(ReferenceName As String, VendorName As String)
        ' Uses the same reference and vendor pair that the Exists check takes.
        _dbData.AddVendorSelectionReferenceScoringQuestions(ReferenceName, VendorName)
    End Sub
    Public Sub DeleteVendorSelectionReferenceScoringQuestions(ByVal ReferenceName As String, ByVal vendorName As String)
        ' Deletes the scoring questions stored for one reference and vendor pair.
        _dbData.DeleteVendorSelectionReferenceScoringQuestions(ReferenceName, vendorName)
    End Sub
    Public Function VendorSelectionReferenceScoringQuestionsSelectSQL(ByVal ReferenceName As String, ByVal VendorName As String) As String
        ' Returns query text for one reference and vendor pair.
        Return _dbData.VendorSelectionReferenceScoringQuestionsSelectSQL(ReferenceName, VendorName)
    End Function
    Public Function GetVendorSelectionReferenceQuestionsScores() As DataTable
        ' Reference question scores across all evaluations.
        Return _dbData.GetVendorSelectionReferenceQuestionsScores()
    End Function
    Public Function VendorSelectionReferenceScoringExistingEvaluationsList() As DataTable
        ' Existing reference evaluations as a DataTable.
        Return _dbData.VendorSelectionReferenceScoringExistingEvaluationsList()
    End Function


#End Region

#Region " Disposal "

    ''' <summary>
    ''' Guards Dispose(Boolean) so that the owned stores are disposed at most once.
    ''' </summary>
    Private disposedValue As Boolean

    ''' <summary>
    ''' Standard dispose pattern: the owned managed objects are disposed only when disposing is
    ''' True, that is, when called from the public Dispose.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' Content is disposed before data, which is the reverse of the order Close uses.
                Me._dbContent.Dispose()
                Me._dbData.Dispose()
            End If
        End If
        ' Set after the check, so every later call finds it True and does nothing.
        Me.disposedValue = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Passes True so that both owned stores are disposed.
        Dispose(True)
        ' Tells the garbage collector that finalization is no longer needed for this object.
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
