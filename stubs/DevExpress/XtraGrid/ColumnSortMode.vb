' Stands in for the DevExpress type DevExpress.XtraGrid.ColumnSortMode (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid

    Public Enum ColumnSortMode
        [Default] = 0
        Value = 1
        DisplayText = 2
        Custom = 3
    End Enum

End Namespace
