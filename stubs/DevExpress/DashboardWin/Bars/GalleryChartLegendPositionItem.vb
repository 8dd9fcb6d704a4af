' Stands in for the DevExpress type DevExpress.DashboardWin.Bars.GalleryChartLegendPositionItem (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardWin.Bars

    ''' <summary>Ribbon gallery command item of the dashboard designer (a plain gallery item).</summary>
    Public Class GalleryChartLegendPositionItem
        Inherits DevExpress.XtraBars.RibbonGalleryBarItem
    End Class

End Namespace
