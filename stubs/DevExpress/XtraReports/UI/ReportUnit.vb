' Stands in for the DevExpress type DevExpress.XtraReports.UI.ReportUnit (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    Public Enum ReportUnit
        [HundredthsOfAnInch] = 0
        [TenthsOfAMillimeter] = 1
        [Pixels] = 2
    End Enum

End Namespace
