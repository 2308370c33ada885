' Stand-in for DevExpress.Data.PivotGrid: the pivot field summary types.

Namespace DevExpress.Data.PivotGrid

    Public Enum PivotSummaryType
        Sum
        Count
        Average
        Min
        Max
        Custom
    End Enum

End Namespace
