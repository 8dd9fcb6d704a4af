' Stands in for the DevExpress type DevExpress.XtraReports.UI.SummaryFunc (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    Public Enum SummaryFunc
        [Sum] = 0
        [Avg] = 1
        [Count] = 2
        [Min] = 3
        [Max] = 4
        [RecordNumber] = 5
        [DCount] = 6
    End Enum

End Namespace
