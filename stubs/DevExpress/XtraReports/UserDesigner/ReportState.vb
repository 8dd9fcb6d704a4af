' Stands in for the DevExpress type DevExpress.XtraReports.UserDesigner.ReportState (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UserDesigner

    Public Enum ReportState
        [None] = 0
        [Opening] = 1
        [Changed] = 2
        [Saved] = 3
    End Enum

End Namespace
