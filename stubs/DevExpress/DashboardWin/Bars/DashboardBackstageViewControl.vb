' Stands in for the DevExpress type DevExpress.DashboardWin.Bars.DashboardBackstageViewControl (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardWin.Bars

    ''' <summary>The dashboard designer's application menu.</summary>
    Public Class DashboardBackstageViewControl
        Inherits DevExpress.XtraBars.Ribbon.BackstageViewControl

        Public Property DashboardRecentTab As DashboardBackstageRecentTab
    End Class

End Namespace
