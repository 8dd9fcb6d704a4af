' Stands in for the DevExpress type DevExpress.XtraReports.UserDesigner.ReportCommand (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UserDesigner

    Public Enum ReportCommand
        [None] = 0
        [Save] = 1
        [SaveFile] = 2
        [SaveFileAs] = 3
        [ShowGrid] = 4
        [ShowRuler] = 5
        [ShowRulerH] = 6
        [ShowRulerV] = 7
        [OpenFile] = 8
        [NewReport] = 9
        [Closing] = 10
    End Enum

End Namespace
