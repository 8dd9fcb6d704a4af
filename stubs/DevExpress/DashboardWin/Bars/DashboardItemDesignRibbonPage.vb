' Stands in for the DevExpress type DevExpress.DashboardWin.Bars.DashboardItemDesignRibbonPage (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardWin.Bars

    ''' <summary>Ribbon page of the dashboard designer.</summary>
    Public Class DashboardItemDesignRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

End Namespace
