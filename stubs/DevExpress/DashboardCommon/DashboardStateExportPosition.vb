' Stands in for the DevExpress type DevExpress.DashboardCommon.DashboardStateExportPosition (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardCommon

    Public Enum DashboardStateExportPosition
        [Below] = 0
        [Bottom] = 1
        [SeparatePage] = 2
    End Enum

End Namespace
