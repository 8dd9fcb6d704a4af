' Stands in for the DevExpress type DevExpress.Data.ColumnSortOrder (plain stand-in written from the program's calls).
Namespace DevExpress.Data

    Public Enum ColumnSortOrder
        None = 0
        Ascending = 1
        Descending = 2
    End Enum

End Namespace
