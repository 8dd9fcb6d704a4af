' Stands in for the DevExpress type DevExpress.DashboardWin.DashboardDataSourceOptions (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardWin

    ''' <summary>How a viewer treats the data sources of the dashboards it loads.</summary>
    Public Class DashboardDataSourceOptions
        Public Property ObjectDataSourceLoadingBehavior As DevExpress.DataAccess.DocumentLoadingBehavior = DevExpress.DataAccess.DocumentLoadingBehavior.Default
    End Class

End Namespace
