' Stands in for the DevExpress type DevExpress.DashboardCommon.DashboardImageExportOptions (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardCommon

    ''' <summary>Settings of a dashboard's image export.</summary>
    Public Class DashboardImageExportOptions
        Public Property ExportFilters As Boolean
        Public Property Resolution As Integer = 96
    End Class

End Namespace
