' Stands in for the DevExpress type DevExpress.Data.SummaryItemType (plain stand-in written from the program's calls).
Namespace DevExpress.Data

    Public Enum SummaryItemType
        Sum = 0
        Min = 1
        Max = 2
        Count = 3
        Average = 4
        Custom = 5
        None = 6
    End Enum

End Namespace
