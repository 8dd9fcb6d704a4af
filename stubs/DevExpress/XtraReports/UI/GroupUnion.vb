' Stands in for the DevExpress type DevExpress.XtraReports.UI.GroupUnion (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    Public Enum GroupUnion
        [None] = 0
        [WholePage] = 1
        [WithFirstDetail] = 2
    End Enum

End Namespace
