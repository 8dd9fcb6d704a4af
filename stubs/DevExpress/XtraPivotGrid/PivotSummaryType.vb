' Stands in for the DevExpress type DevExpress.XtraPivotGrid.PivotSummaryType (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPivotGrid

    Public Enum PivotSummaryType
        Count = 0
        Sum = 1
        Min = 2
        Max = 3
        Average = 4
        StdDev = 5
        StdDevp = 6
        Var = 7
        Varp = 8
        Custom = 9
        CountDistinct = 10
        Median = 11
        Mode = 12
    End Enum

End Namespace
