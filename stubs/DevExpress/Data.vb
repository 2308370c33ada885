' Stand-in for DevExpress.Data: the data enums and the invalid-row constant the grids use.
Namespace DevExpress.Data

    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum

    Public Enum SummaryItemType
        None
        Sum
        Min
        Max
        Count
        Average
        Custom
    End Enum

    Public Enum UnboundColumnType
        Bound
        [Integer]
        [Decimal]
        [DateTime]
        [String]
        [Boolean]
        [Object]
    End Enum

    Public Class CurrencyDataController
        ''' <summary>The row handle meaning "no row".</summary>
        Public Const InvalidRow As Integer = Integer.MinValue
    End Class

End Namespace
