' Stands in for the DevExpress type DevExpress.XtraReports.UI.SummaryRunning (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    Public Enum SummaryRunning
        [None] = 0
        [Group] = 1
        [Page] = 2
        [Report] = 3
    End Enum

End Namespace
