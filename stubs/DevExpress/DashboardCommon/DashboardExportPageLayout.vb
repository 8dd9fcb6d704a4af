' Stands in for the DevExpress type DevExpress.DashboardCommon.DashboardExportPageLayout (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardCommon

    Public Enum DashboardExportPageLayout
        [Portrait] = 0
        [Landscape] = 1
        [Continuous] = 2
    End Enum

End Namespace
