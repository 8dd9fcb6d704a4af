' Stands in for the DevExpress type DevExpress.XtraPivotGrid.UnboundExpressionMode (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPivotGrid

    Public Enum UnboundExpressionMode
        [Default] = 0
        DataSource = 1
        UseSummaryValues = 2
        UseAggregateFunctions = 3
    End Enum

End Namespace
