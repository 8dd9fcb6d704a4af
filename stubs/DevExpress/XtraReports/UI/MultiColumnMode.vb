' Stands in for the DevExpress type DevExpress.XtraReports.UI.MultiColumnMode (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    Public Enum MultiColumnMode
        [None] = 0
        [UseColumnCount] = 1
        [UseColumnWidth] = 2
    End Enum

End Namespace
