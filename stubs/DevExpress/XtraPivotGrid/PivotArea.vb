' Stands in for the DevExpress type DevExpress.XtraPivotGrid.PivotArea (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPivotGrid

    Public Enum PivotArea
        RowArea = 0
        ColumnArea = 1
        FilterArea = 2
        DataArea = 3
    End Enum

End Namespace
