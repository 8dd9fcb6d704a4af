' Stands in for the DevExpress type DevExpress.DashboardWin.Bars.ChartToolsRibbonPageCategory (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardWin.Bars

    ''' <summary>Contextual ribbon page category of the dashboard designer.</summary>
    Public Class ChartToolsRibbonPageCategory
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageCategory

        Public Property Control As DevExpress.DashboardWin.DashboardDesigner
    End Class

End Namespace
