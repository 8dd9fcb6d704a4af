' Stands in for the DevExpress type DevExpress.DashboardWin.Bars.DashboardBackstageRecentTab (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardWin.Bars

    ''' <summary>The backstage tab of recently opened dashboards.</summary>
    Public Class DashboardBackstageRecentTab
        Inherits DevExpress.XtraBars.Ribbon.BackstageViewTabItem

        Public Property RecentDashboardsControl As RecentDashboardsControl
    End Class

End Namespace
