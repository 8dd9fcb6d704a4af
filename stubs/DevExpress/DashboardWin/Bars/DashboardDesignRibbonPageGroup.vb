' Stands in for the DevExpress type DevExpress.DashboardWin.Bars.DashboardDesignRibbonPageGroup (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardWin.Bars

    ''' <summary>Ribbon page group of the dashboard designer.</summary>
    Public Class DashboardDesignRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

End Namespace
