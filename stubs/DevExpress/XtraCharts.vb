' Stand-in for DevExpress.XtraCharts: the chart model (series, points, data binding and filters,
' views, diagrams, axes, constant lines, indicators, titles, legend, custom-draw event args).
' ChartControl, which draws it with System.Drawing, is in XtraChartsControl.vb.
Imports System.ComponentModel

Namespace DevExpress.XtraCharts

    ' Bar, Pie, Line and Pie3D keep the numbers the program's ChartData.SeriesTypes passes in.
    Public Enum ViewType
        Bar = 0
        Pie = 5
        Line = 10
        Gantt = 41
        Pie3D = 43
    End Enum
    Public Enum ScaleType
        Qualitative
        Numerical
        DateTime
    End Enum
    Public Enum ConjunctionTypes
        [And]
        [Or]
    End Enum
    Public Enum ConstantLineTitleAlignment
        Near
        Far
    End Enum
    Public Enum DashStyle
        Solid
        Dash
        DashDot
    End Enum
    ''' <summary>
    ''' Only four conditions exist in this stub; DevExpress also offers GreaterThan and NotEqual,
    ''' and Passes treats every condition other than the first three as LessThanOrEqual.
    ''' </summary>
    Public Enum DataFilterCondition
        Equal
        GreaterThanOrEqual
        LessThan
        LessThanOrEqual
    End Enum
    Public Enum DateTimeFormat
        ShortDate
        MonthAndYear
        QuarterAndYear
        Custom
    End Enum
    Public Enum DateTimeGridAlignment
        Day
        Month
        Quarter
        Year
    End Enum
    ''' <summary>
    ''' Only day-to-year units exist in this stub, while DevExpress also has finer units such as
    ''' hours, minutes and weeks.
    ''' </summary>
    Public Enum DateTimeMeasureUnit
        Day
        Month
        Quarter
        Year
    End Enum
    Public Enum FillMode
        Empty
        Solid
    End Enum
    ''' <summary>
    ''' Only two alignments exist in this stub; DevExpress also offers left and centre positions for
    ''' the legend.
    ''' </summary>
    Public Enum LegendAlignmentHorizontal
        RightOutside
        Right
    End Enum
    Public Enum NumericFormat
        General
        Number
    End Enum
    Public Enum ValueLevel
        Value
    End Enum

    Public Class ChartCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)
        Public Sub AddRange(items As IEnumerable(Of T))
            For Each i In items
                Add(i)
            Next
        End Sub
        ''' <summary>
        ''' BeginUpdate and EndUpdate do nothing in this stub, so every Add inside an update block
        ''' takes effect at once, whereas DevExpress holds back change notifications and redrawing
        ''' until EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub
        Public Sub EndUpdate()
        End Sub
    End Class

    Public Class ChartElement
        Implements ISupportInitialize
        ''' <summary>
        ''' BeginInit and EndInit are empty in this stub, so nothing is deferred during designer
        ''' initialisation, unlike DevExpress chart elements, which suspend updates between the two
        ''' calls.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SeriesPoint
        Public Sub New(argument As Object, ParamArray values As Double())
            SetArgument(argument) : Me.Values = values
        End Sub
        Public Sub New(argument As Object, values As DateTime())
            SetArgument(argument) : IsDate = True
            Me.Values = values.Select(Function(d) d.ToOADate()).ToArray()
        End Sub
        Private Sub SetArgument(a As Object)
            ArgumentValue = a : Argument = If(a Is Nothing, "", a.ToString())
        End Sub
        Public Property Argument As String
        Public Property Values As Double()
        Public ReadOnly Property Relations As New List(Of SeriesPoint)
        Friend ArgumentValue As Object
        Friend IsDate As Boolean
    End Class

    Public Class DataFilter
        Public Sub New(columnName As String, dataType As String, condition As DataFilterCondition, value As Object)
            Me.ColumnName = columnName : Me.DataType = dataType : Me.Condition = condition : Me.Value = value
        End Sub
        Public Property ColumnName As String
        Public Property DataType As String
        Public Property Condition As DataFilterCondition
        Public Property Value As Object

        Friend Function Passes(v As Object) As Boolean
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return False
            Dim c As Integer
            If TypeOf v Is Date OrElse TypeOf Value Is Date Then
                c = CDate(v).CompareTo(CDate(Value))
            ElseIf IsNumeric(v) AndAlso IsNumeric(Value) Then
                c = CDbl(v).CompareTo(CDbl(Value))
            Else
                c = String.Compare(CStr(v), CStr(Value))
            End If
            Select Case Condition
                Case DataFilterCondition.Equal : Return c = 0
                Case DataFilterCondition.GreaterThanOrEqual : Return c >= 0
                Case DataFilterCondition.LessThan : Return c < 0
                Case Else : Return c <= 0
            End Select
        End Function
    End Class

    Public Class PointSeriesLabel
        Inherits ChartElement
        Public Property LineVisible As Boolean
    End Class

    Public Class Series
        Inherits ChartElement
        Private ReadOnly _points As New ChartCollection(Of SeriesPoint)

        Public Sub New()
            Me.New("", ViewType.Bar)
        End Sub
        Public Sub New(name As String, viewType As ViewType)
            Me.Name = name : View = SeriesViewBase.Create(viewType)
        End Sub

        Public Property Name As String
        Public Property ArgumentDataMember As String = ""
        Public Property ArgumentScaleType As ScaleType
        Public Property ValueScaleType As ScaleType = ScaleType.Numerical
        Public ReadOnly Property ValueDataMembers As New ChartCollection(Of String)
        Public Property DataSource As Object
        Public ReadOnly Property DataFilters As New ChartCollection(Of DataFilter)
        Public Property DataFiltersConjunctionMode As ConjunctionTypes
        Public Property LabelsVisibility As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property ShowInLegend As Boolean = True
        Public Property Tag As Object
        Public Property View As SeriesViewBase
        Public Property Visible As Boolean = True
        Public Property Label As New PointSeriesLabel

        Public Sub ChangeView(viewType As ViewType)
            View = SeriesViewBase.Create(viewType)
        End Sub

        ''' <summary>The points added in code, or, when DataSource is set, the rows that pass
        ''' DataFilters turned into points (ArgumentDataMember, ValueDataMembers).</summary>
        Public ReadOnly Property Points As ChartCollection(Of SeriesPoint)
            Get
                If DataSource Is Nothing OrElse ArgumentDataMember = "" OrElse ValueDataMembers.Count = 0 Then Return _points
                Dim list As New ChartCollection(Of SeriesPoint)
                Dim rows As IEnumerable = If(TypeOf DataSource Is DataTable, CType(DataSource, DataTable).DefaultView, TryCast(DataSource, IEnumerable))
                If rows Is Nothing Then Return list
                For Each item In rows
                    Dim filters = DataFilters.Where(Function(f) f IsNot Nothing).ToList()
                    If filters.Count > 0 Then
                        Dim ok = filters.Select(Function(f) f.Passes(Field(item, f.ColumnName)))
                        If Not If(DataFiltersConjunctionMode = ConjunctionTypes.And, ok.All(Function(b) b), ok.Any(Function(b) b)) Then Continue For
                    End If
                    Dim vals = ValueDataMembers.Select(Function(m) Field(item, m)).ToList()
                    If vals.Any(Function(v) v Is Nothing OrElse TypeOf v Is DBNull OrElse Not (IsNumeric(v) OrElse TypeOf v Is Date)) Then Continue For
                    Dim arg = Field(item, ArgumentDataMember)
                    If TypeOf vals(0) Is Date Then
                        list.Add(New SeriesPoint(arg, vals.Select(Function(v) CDate(v)).ToArray()))
                    Else
                        list.Add(New SeriesPoint(arg, vals.Select(Function(v) CDbl(v)).ToArray()))
                    End If
                Next
                Return list
            End Get
        End Property

        Friend Shared Function Field(item As Object, member As String) As Object
            If TypeOf item Is DataRowView Then item = CType(item, DataRowView).Row
            If TypeOf item Is DataRow Then
                Dim row = CType(item, DataRow)
                Return If(row.Table.Columns.Contains(member), row(member), Nothing)
            End If
            Dim p = TypeDescriptor.GetProperties(item)(member)
            Return If(p Is Nothing, Nothing, p.GetValue(item))
        End Function
    End Class

    Public Class SeriesViewBase
        Inherits ChartElement
        Friend Kind As ViewType = ViewType.Bar
        Friend Shared Function Create(kind As ViewType) As SeriesViewBase
            Dim v As SeriesViewBase
            ' Pie and Pie3D series get a plain SeriesViewBase, and Bar (like any other unlisted
            ' kind) gets an XYDiagram2DSeriesViewBase, so code that casts View to PieSeriesView,
            ' Pie3DSeriesView or SideBySideBarSeriesView fails in this stub, unlike DevExpress,
            ' which creates those view types.
            Select Case kind
                Case ViewType.Line : v = New LineSeriesView()
                Case ViewType.Gantt : v = New GanttSeriesView()
                Case ViewType.Pie, ViewType.Pie3D : v = New SeriesViewBase()
                Case Else : v = New XYDiagram2DSeriesViewBase()
            End Select
            v.Kind = kind
            Return v
        End Function
    End Class

    Public Class XYDiagram2DSeriesViewBase
        Inherits SeriesViewBase
        Public ReadOnly Property Indicators As New IndicatorCollection
    End Class

    Public Class LineSeriesView
        Inherits XYDiagram2DSeriesViewBase
        Public Sub New()
            Kind = ViewType.Line
        End Sub
        Public ReadOnly Property LineMarkerOptions As New MarkerOptions
    End Class
    Public Class MarkerOptions
        Public Property Size As Integer = 7
    End Class

    Public Class GanttSeriesView
        Inherits XYDiagram2DSeriesViewBase
        Public Sub New()
            Kind = ViewType.Gantt
        End Sub
        Public Property BarWidth As Double = 0.6
        Public ReadOnly Property LinkOptions As New TaskLinkOptions
    End Class
    Public Class TaskLinkOptions
        Public Property ArrowHeight As Integer = 5
        Public Property ArrowWidth As Integer = 7
    End Class

    Public Class LineStyle
        Public Property DashStyle As DashStyle
        Public Property Thickness As Integer = 1
    End Class

    Public Class IndicatorCollection
        Inherits ChartCollection(Of Indicator)
    End Class

    Public Class Indicator
        Public Sub New(name As String)
            IndicatorName = name
        End Sub
        Public Property IndicatorName As String
        Public Property Visible As Boolean = True
        Public Property Color As Color = Color.DarkRed
        Public ReadOnly Property LineStyle As New LineStyle
        Public Property ShowInLegend As Boolean = True
    End Class

    Public Class TrendLine
        Inherits Indicator
        Public Sub New(name As String)
            MyBase.New(name)
        End Sub
        Public ReadOnly Property Point1 As New TrendLinePoint
        Public ReadOnly Property Point2 As New TrendLinePoint
        Public Property ExtrapolateToInfinity As Boolean
    End Class
    Public Class TrendLinePoint
        Public Property Argument As String
    End Class

    Public Class RegressionLine
        Inherits Indicator
        Public Sub New(name As String, valueLevel As ValueLevel)
            MyBase.New(name)
            Me.ValueLevel = valueLevel
        End Sub
        Public Property ValueLevel As ValueLevel
    End Class

    Public Class Diagram
        Inherits ChartElement
        Friend Chart As ChartControl
    End Class

    Public Class XYDiagram
        Inherits Diagram
        Public Sub New()
            AxisX = New AxisX(Me) : AxisY = New AxisY(Me)
        End Sub
        Public ReadOnly Property AxisX As AxisX
        Public ReadOnly Property AxisY As AxisY
    End Class

    Public Class GanttDiagram
        Inherits XYDiagram
    End Class

    Public Class AxisBase
        Friend ReadOnly Owner As Diagram
        Friend Sub New(owner As Diagram)
            Me.Owner = owner : Range = New AxisRange(Me)
        End Sub
        Public ReadOnly Property Title As New AxisTitle
        Public ReadOnly Property Range As AxisRange
        Public ReadOnly Property Label As New AxisLabel
        Public ReadOnly Property DateTimeOptions As New DateTimeOptions
        Public ReadOnly Property DateTimeScaleOptions As New DateTimeScaleOptions
        Public ReadOnly Property NumericOptions As New NumericOptions
        Public ReadOnly Property ConstantLines As New ChartCollection(Of ConstantLine)
        Public Property Interlaced As Boolean
        Public Property GridSpacing As Double
        Public Property VisibleInPanesSerializable As String
    End Class
    Public Class AxisX
        Inherits AxisBase
        Friend Sub New(owner As Diagram)
            MyBase.New(owner)
        End Sub
    End Class
    Public Class AxisY
        Inherits AxisBase
        Friend Sub New(owner As Diagram)
            MyBase.New(owner)
        End Sub
    End Class
    Public Class AxisY3D
        Inherits AxisBase
        Private Sub New()
            MyBase.New(Nothing)
        End Sub
    End Class
    Public Class RadarAxisY
        Inherits AxisBase
        Private Sub New()
            MyBase.New(Nothing)
        End Sub
    End Class

    Public Class AxisTitle
        Public Property Text As String = ""
        Public Property Font As Font
        Public Property Visible As Boolean
    End Class
    Public Class AxisLabel
        Public Property Angle As Integer
        Public ReadOnly Property DateTimeOptions As New DateTimeOptions
    End Class
    Public Class DateTimeOptions
        Public Property Format As DateTimeFormat
        Public Property FormatString As String = ""
        Friend Function Apply(d As Date) As String
            Select Case Format
                Case DateTimeFormat.MonthAndYear : Return d.ToString("MMMM yyyy")
                Case DateTimeFormat.QuarterAndYear : Return "Q" & ((d.Month - 1) \ 3 + 1) & " " & d.Year
                Case DateTimeFormat.Custom : If FormatString <> "" Then Return d.ToString(FormatString)
            End Select
            Return d.ToShortDateString()
        End Function
    End Class
    Public Class DateTimeScaleOptions
        Public Property GridAlignment As DateTimeGridAlignment
        Public Property MeasureUnit As DateTimeMeasureUnit
    End Class
    Public Class NumericOptions
        Public Property Format As NumericFormat
        Public Property Precision As Integer = 2
        Friend Function Apply(v As Double) As String
            Return If(Format = NumericFormat.Number, v.ToString("N" & Precision), v.ToString("G"))
        End Function
    End Class
    Public Class ScrollingRange
        Public Property SideMarginsEnabled As Boolean
    End Class

    ''' <summary>Axis range: MaxValue is the value set in code, or else worked out from the data.</summary>
    Public Class AxisRange
        Private ReadOnly _axis As AxisBase
        Private _max As Double?
        Friend Sub New(axis As AxisBase)
            _axis = axis
        End Sub
        Public Property AlwaysShowZeroLevel As Boolean = True
        Public Property SideMarginsEnabled As Boolean = True
        Public ReadOnly Property ScrollingRange As New ScrollingRange
        Public Property Auto As Boolean
            Get
                Return Not _max.HasValue
            End Get
            Set(value As Boolean)
                If value Then _max = Nothing
            End Set
        End Property
        ''' <summary>
        ''' Only the upper bound can be set in this stub; DevExpress axis ranges also expose
        ''' MinValue, which is absent here.
        ''' </summary>
        Public Property MaxValue As Double
            Get
                If _max.HasValue Then Return _max.Value
                Dim ch = _axis.Owner?.Chart
                Return If(ch Is Nothing, 0, ChartControl.NiceMax(ch.ValueExtent()(1)))
            End Get
            Set(value As Double)
                _max = value
            End Set
        End Property
    End Class

    Public Class ConstantLineTitle
        Public Property Alignment As ConstantLineTitleAlignment
        Public Property ShowBelowLine As Boolean
        Public Property Text As String
        Public Property TextColor As Color = Color.Empty
        Public Property Visible As Boolean = True
    End Class

    Public Class ConstantLine
        Public Sub New(name As String)
            Me.Name = name : Title.Text = name
        End Sub
        Public Sub New(name As String, axisValue As Object)
            Me.New(name)
            Me.AxisValue = axisValue
        End Sub
        Public Property Name As String
        Public Property AxisValue As Object
        Public Property Color As Color = Color.Empty
        Public ReadOnly Property LineStyle As New LineStyle
        Public Property ShowBehind As Boolean
        Public Property ShowInLegend As Boolean = True
        Public ReadOnly Property Title As New ConstantLineTitle
        Public Property Visible As Boolean = True
    End Class

    Public Class ChartTitle
        Public Property Text As String = ""
    End Class

    Public Class Legend
        Public Property Visible As Boolean = True
        Public Property AlignmentHorizontal As LegendAlignmentHorizontal
    End Class

    Public Class ChartBorderOptions
        Public Property Color As Color = Color.Empty
    End Class
    Public Class ChartEmptyText
        Public Property Text As String = ""
    End Class

    Public Class DrawOptions
        Public Property Color As Color
    End Class
    Public Class BarDrawOptions
        Inherits DrawOptions
        Public ReadOnly Property FillStyle As New FillStyleOptions
    End Class
    Public Class FillStyleOptions
        Public Property FillMode As FillMode
    End Class

    Public Class CustomDrawSeriesPointEventArgs
        Inherits EventArgs
        Friend Sub New(series As Series, point As SeriesPoint, options As DrawOptions)
            Me.Series = series : SeriesPoint = point : SeriesDrawOptions = options
        End Sub
        Public ReadOnly Property Series As Series
        Public ReadOnly Property SeriesPoint As SeriesPoint
        Public ReadOnly Property SeriesDrawOptions As DrawOptions
    End Class

    Public Class AxisLabelItem
        Friend Sub New(axis As AxisBase, text As String)
            Me.Axis = axis : Me.Text = text
        End Sub
        Public ReadOnly Property Axis As AxisBase
        Public Property Text As String
    End Class

    Public Class CustomDrawAxisLabelEventArgs
        Inherits EventArgs
        Friend Sub New(item As AxisLabelItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As AxisLabelItem
    End Class

End Namespace
