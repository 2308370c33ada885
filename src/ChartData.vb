Public Class ChartData

    ''' <summary>
    ''' The three field-name constants are the column names that the table builders below use, so
    ''' code that fills or reads those tables should use these constants rather than repeating the
    ''' strings.
    ''' </summary>
    Public Const NameValueFieldName As String = "NameValue"

    Public Const DateValueFieldName As String = "DateValue"

    Public Const GraphValueFieldName As String = "GraphValue"

    Public Property Title As String = ""

    Public Property SubTitle As String = ""

    Public Property PeriodType As PeriodTypes = PeriodTypes.Month

    Public Property ChartType As ChartTypes = ChartTypes.LineOrBar

    Public Property ValueFormat As ValueFormats = ValueFormats.Percent

    ''' <summary>
    ''' Defaults to -1, the same value as the constructor's optional argument, so an object built
    ''' either way holds -1 when no goal value is given.
    ''' </summary>
    Public Property GoalLineValue As Integer = -1

    Public Property ManualYAxisTopValue As Integer = -1

    ''' <summary>
    ''' Starts as a new empty list, but the full constructor replaces it with the caller's list
    ''' reference. Later changes to that list therefore show up in this ChartData, and passing
    ''' Nothing leaves the property Nothing.
    ''' </summary>
    Public Property ChartSeries As New List(Of SeriesData)

    Public Sub New()


    End Sub
    ''' <summary>
    ''' The parameters have the same names as the properties, so each assignment needs Me; without
    ''' it, a parameter would be assigned to itself.
    ''' </summary>
    Public Sub New(ByVal Title As String, ByVal Subtitle As String, ByVal PeriodType As PeriodTypes, ByVal ChartSeries As List(Of SeriesData), Optional ByVal GoalLineValue As Integer = -1, Optional ByVal ValueFormat As ValueFormats = ValueFormats.Percent, Optional ByVal ChartType As ChartTypes = ChartTypes.LineOrBar, Optional ByVal ManualYAxisTopValue As Integer = -1)
        Me.Title = Title
        Me.SubTitle = Subtitle
        Me.PeriodType = PeriodType
        Me.GoalLineValue = GoalLineValue
        Me.ChartSeries = ChartSeries
        Me.ValueFormat = ValueFormat
        Me.ChartType = ChartType
        Me.ManualYAxisTopValue = ManualYAxisTopValue
    End Sub

    Public Enum ValueFormats
        None
        Percent
        Dollar
    End Enum

    ''' <summary>
    ''' Each call returns a new, empty table, so separate series never share rows. All three
    ''' builders use the same TableName, which means the name does not tell the table layouts apart.
    ''' </summary>
    Public Shared Function ChartSeriesDateValueDataTable() As DataTable
        Dim dt As New DataTable

        dt.TableName = "ChartData"
        dt.Columns.Add(DateValueFieldName, GetType(DateTime))
        dt.Columns.Add(GraphValueFieldName, GetType(Integer))

        Return dt
    End Function

    Public Shared Function ChartSeriesNameValueDataTable() As DataTable
        Dim dt As New DataTable

        dt.TableName = "ChartData"
        dt.Columns.Add(NameValueFieldName, GetType(String))
        dt.Columns.Add(GraphValueFieldName, GetType(Integer))

        Return dt
    End Function

    ''' <summary>
    ''' Unlike the other two builders, this one stores the graph value as Single, not Integer. It
    ''' also adds an integer SectionTopicID column and a Color column for each row.
    ''' </summary>
    Public Shared Function ChartSeriesPracticeReadinessDataTable() As DataTable
        Dim dt As New DataTable

        dt.TableName = "ChartData"
        dt.Columns.Add("SectionTopicID", GetType(Integer))
        dt.Columns.Add(NameValueFieldName, GetType(String))
        dt.Columns.Add(GraphValueFieldName, GetType(Single))
        dt.Columns.Add("Color", GetType(System.Drawing.Color))

        Return dt
    End Function

    ''' <summary>
    ''' The values are set explicitly and are not in sequence. Converting a member to Integer gives
    ''' 0, 10, 5 or 43, and reordering the members does not change those values.
    ''' </summary>
    Public Enum SeriesTypes
        Bar = 0
        Line = 10
        Pie = 5
        Pie3D = 43
    End Enum

    Public Class SeriesData

        Public Sub New()
        End Sub
        ''' <summary>
        ''' The DataTable is stored by reference, so rows added to it later also appear in this
        ''' series.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal Title As String, ByVal LegendTitle As String, ByVal SeriesType As SeriesTypes, ByVal Data As DataTable, Optional ByVal ShowTrendLine As Boolean = False, Optional ByVal DataType As DataTypes = DataTypes.Practice)
            Me.Name = Name
            Me.Title = Title
            Me.LegendTitle = LegendTitle
            Me.SeriesType = SeriesType
            Me.Data = Data
            Me.ShowTrendLine = ShowTrendLine
            Me.DataType = DataType
        End Sub

        Public Property Name As String = ""

        Public Property Title As String = ""

        Public Property LegendTitle As String = ""

        Public Property ShowTrendLine As Boolean = False

        Public Property SeriesType As SeriesTypes = SeriesTypes.Line

        ''' <summary>
        ''' Stays Nothing when the parameterless constructor is used, until a table is assigned.
        ''' </summary>
        Public Property Data As DataTable = Nothing

        Public Property DataType As DataTypes = DataTypes.Practice

    End Class

    Public Enum DataTypes
        Practice
        Provider
    End Enum

    Public Enum PeriodTypes
        None
        Month
        Quarter
        Year
    End Enum

    Public Enum ChartTypes
        PieOr3DPie
        LineOrBar
        PracticeReadinessBarChart
    End Enum

End Class
