''' <summary>
''' Keeps the identifier and name of the practice the application last loaded, both filled by
''' Refresh from the database.
''' </summary>
Public Class CurrentPractice
    Private _id As Integer = 0
    Private _name As String = ""
    Private _disposed As Boolean
    Private _db As DB

    Public Sub New(ByVal db As DB)
        _db = db
        Refresh()
    End Sub

    ''' <summary>
    ''' Reads the identifier first because the name lookup is keyed on it; both fields are
    ''' overwritten together.
    ''' </summary>
    Public Sub Refresh()
        Dim practiceId As Integer = _db.GetApplicationLastLoadedPracticeID()
        _id = practiceId
        _name = _db.GetPracticeName(_id)
    End Sub

    ''' <summary>
    ''' Returns the value cached at construction or at the last Refresh, so it can lag behind the
    ''' database unless Name or Refresh was called since.
    ''' </summary>
    Public ReadOnly Property ID()
        Get
            Return _id
        End Get
    End Property

    Public ReadOnly Property Name()
        Get
            ' Also reloads the identifier, so reading Name updates what ID returns afterwards.
            Refresh() 'So this name is always fresh.
            Return _name
        End Get
    End Property

End Class

''' <summary>
''' Every date is computed on demand from _year and _startmonth, so changing either moves all
''' derived dates together.
''' </summary>
Public Class FiscalYear

    ''' <summary>
    ''' Holds the calendar year in which the fiscal year begins, not the year in which it ends.
    ''' </summary>
    Private _year As Integer = 0
    Private _startmonth As Integer
    Private _disposed As Boolean
    Private _db As DB
    Private Const januaryMonthNumber As Integer = 1

    Public Sub New(ByVal aDate As Date, ByVal db As DB)
        _db = db

        ' Falls back to 1 when the setting is absent.
        Dim sm As String = _db.GetResponse(Common.Tools.SharedNotToolSpecific, "fiscal_start_month", 1)

        ' An empty or zero setting means a January start; any other value is converted with CInt
        ' and must be a month from 1 to 12 for the Date constructors below.
        If sm = "" Or sm = "0" Then _startmonth = januaryMonthNumber Else _startmonth = CInt(sm)


        ' A date before the first day of the start month belongs to the fiscal year that began in
        ' the previous calendar year; with start month 7, a February date in year Y gives _year
        ' Y-1, covering July Y-1 to June Y.
        If aDate >= New Date(aDate.Year, _startmonth, 1) Then
            _year = aDate.Year
        Else
            _year = CDate(DateAdd(DateInterval.Year, -1, aDate)).Year 'account for 1 year before the normal date (important for end of year calculations, in case the fiscal year goes over 2 calendar years)
        End If

        ' Writes every derived date to the console, so constructing the object also calls each
        ' date getter once.
        Console.WriteLine("Date passed in = " + aDate.ToShortDateString)
        Console.WriteLine("Fiscal Year = " + _year.ToString)
        Console.WriteLine("Fiscal Start Month = " + StartMonthNumber.ToString)
        Console.WriteLine("Start Date = " + StartDate.ToShortDateString)
        Console.WriteLine("End Date = " + EndDate.ToShortDateString)
        Console.WriteLine("Q1 Date Range = " + Q1StartDate.ToShortDateString + " to " + Q1EndDate.ToShortDateString)
        Console.WriteLine("Q2 Date Range = " + Q2StartDate.ToShortDateString + " to " + Q2EndDate.ToShortDateString)
        Console.WriteLine("Q3 Date Range = " + Q3StartDate.ToShortDateString + " to " + Q3EndDate.ToShortDateString)
        Console.WriteLine("Q4 Date Range = " + Q4StartDate.ToShortDateString + " to " + Q4EndDate.ToShortDateString)

        For x As Integer = 1 To 12
            Console.WriteLine("Month # " + x.ToString + " = " + MonthNumberDate(x).ToShortDateString)
        Next

    End Sub

    Public ReadOnly Property StartMonthNumber() As Integer
        Get
            Return _startmonth
        End Get
    End Property
    Public ReadOnly Property StartMonthName() As String
        Get
            Return MonthName(_startmonth, False)
        End Get
    End Property
    Public ReadOnly Property EndMonthNumber() As Integer
        Get
            ' Always the month before the start month, wrapping so a January start gives 12.
            Return Month(Me.EndDate)
        End Get
    End Property
    Public ReadOnly Property EndMonthName() As String
        Get
            Return MonthName(Me.EndMonthNumber, False)
        End Get
    End Property
    ''' <summary>
    ''' Only the year changes; the start month read at construction stays, and every date follows
    ''' the new year.
    ''' </summary>
    Public Sub SetFiscalYear(ByVal year As Integer)
        _year = year
    End Sub
    Public ReadOnly Property StartYear() As Integer
        Get
            Return _year
        End Get
    End Property
    Public ReadOnly Property EndYear() As Integer
        Get
            ' Equals StartYear for a January start and StartYear+1 otherwise, because the year
            ' ends the day before the next start.
            Return Year(Me.EndDate)
        End Get
    End Property
    Public ReadOnly Property CurrentQuarter() As Integer
        Get
            ' Projects today's month and day into this fiscal year: months before the start month
            ' fall in the later calendar year, so with start month 7 a March today maps to March
            ' of _year+1, which lies in Q3.
            Dim calendarYear As Integer = _year
            If Date.Today.Month < _startmonth Then calendarYear = _year + 1
            Dim dt As Date = New Date(calendarYear, Date.Today.Month, Math.Min(Date.Today.Day, Date.DaysInMonth(calendarYear, Date.Today.Month)))

            If dt >= Me.Q1StartDate AndAlso dt <= Me.Q1EndDate Then Return 1
            If dt >= Me.Q2StartDate AndAlso dt <= Me.Q2EndDate Then Return 2
            If dt >= Me.Q3StartDate AndAlso dt <= Me.Q3EndDate Then Return 3
            If dt >= Me.Q4StartDate AndAlso dt <= Me.Q4EndDate Then Return 4

            ' Reached only when the projected date falls outside all four quarter ranges.
            Throw New ApplicationException("Unknown quarter")
        End Get
    End Property
    Public Function StartDate() As Date
        Return New Date(_year, _startmonth, 1)
    End Function
    Public Function FiscalYearDateRangeAsMonthYearString() As String
        Return Me.StartDate.ToString("MMMM yyyy") & " to " & Me.EndDate.ToString("MMMM yyyy")
    End Function
    Public Function FiscalYearDateRangeAsListboxItemDescription() As String
        Return " " & Me.StartYear.ToString & " (" & Me.StartDate.ToString("MMM yyyy") & " to " & Me.EndDate.ToString("MMM yyyy") & ")"
    End Function
    Public Function QuarterDateRangeAsListboxItemDescription(ByVal Quarter As Integer) As String
        Dim result As String = " Q" & Quarter.ToString & " ("
        Select Case Quarter
            Case 1
                result &= Me.Q1StartDate.ToString("MMM yyyy") & " to " & Me.Q1EndDate.ToString("MMM yyyy")
            Case 2
                result &= Me.Q2StartDate.ToString("MMM yyyy") & " to " & Me.Q2EndDate.ToString("MMM yyyy")
            Case 3
                result &= Me.Q3StartDate.ToString("MMM yyyy") & " to " & Me.Q3EndDate.ToString("MMM yyyy")
            Case 4
                result &= Me.Q4StartDate.ToString("MMM yyyy") & " to " & Me.Q4EndDate.ToString("MMM yyyy")
        End Select
        result &= ")"
        Return result
    End Function
    Public Function StartDateAsMonthYearString() As String
        Return Me.StartDate.ToString("MMMM yyyy")
    End Function
    Public Function StartDateAsAbbreviatedMonthYearString() As String
        Return Me.StartDate.ToString("MMM yyyy")
    End Function
    Public Function EndDate() As Date
        ' Twelve months on from the first day, minus one day, gives the last day of the month
        ' before the start month; a July start in year Y ends on June 30 of Y+1.
        Return Me.StartDate.AddMonths(12).Date.AddDays(-1)
    End Function
    Public Function EndDateAsMonthYearString() As String
        Return Me.EndDate.ToString("MMMM yyyy")
    End Function
    Public Function EndDateAsAbbreviatedMonthYearString() As String
        Return Me.EndDate.ToString("MMM yyyy")
    End Function
    Public Function MonthNumberDate(ByVal monthNumber As Integer) As Date
        ' Month numbers are 1-based, counted from the start month; 1 returns StartDate, and 13
        ' runs into the next fiscal year.
        Return Me.StartDate.AddMonths(monthNumber - 1)
    End Function
    Public Function MonthNumberEndOfMonthDate(ByVal MonthNumber As Integer) As Date
        ' Taking the first day of the following month minus one day copes with month lengths and
        ' leap years.
        Return Me.StartDate.AddMonths(MonthNumber).AddDays(-1)
    End Function
    Public Function QuarterNumberEndOfQuarterDate(ByVal QuarterNumber As Integer) As Date
        ' A number outside 1 to 4 matches no case and returns the default Date value.
        Select Case QuarterNumber
            Case 1
                Return Me.Q1EndDate
            Case 2
                Return Me.Q2EndDate
            Case 3
                Return Me.Q3EndDate
            Case 4
                Return Me.Q4EndDate
        End Select
    End Function
    ''' <summary>
    ''' The quarters are consecutive three-month blocks from StartDate; each end date is the day
    ''' before the next block starts, so there are no gaps or overlaps.
    ''' </summary>
    Public Function Q1StartDate() As Date
        Return Me.StartDate.AddMonths(0)
    End Function
    Public Function Q2StartDate() As Date
        Return Me.StartDate.AddMonths(3)
    End Function
    Public Function Q3StartDate() As Date
        Return Me.StartDate.AddMonths(6)
    End Function
    Public Function Q4StartDate() As Date
        Return Me.StartDate.AddMonths(9)
    End Function
    Public Function Q1EndDate() As Date
        Return Me.StartDate.AddMonths(3).AddDays(-1)
    End Function
    Public Function Q2EndDate() As Date
        Return Me.StartDate.AddMonths(6).AddDays(-1)
    End Function
    Public Function Q3EndDate() As Date
        Return Me.StartDate.AddMonths(9).AddDays(-1)
    End Function
    Public Function Q4EndDate() As Date
        Return Me.StartDate.AddMonths(12).AddDays(-1)
    End Function

End Class
