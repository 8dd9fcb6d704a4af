' Stands in for the DevExpress type DevExpress.XtraReports.UI.XRColumnSortOrder (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    Public Enum XRColumnSortOrder
        [None] = 0
        [Ascending] = 1
        [Descending] = 2
    End Enum

End Namespace
