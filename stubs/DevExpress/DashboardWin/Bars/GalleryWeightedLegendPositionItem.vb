' Stands in for the DevExpress type DevExpress.DashboardWin.Bars.GalleryWeightedLegendPositionItem (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardWin.Bars

    ''' <summary>Ribbon gallery command item of the dashboard designer (a plain gallery item).</summary>
    Public Class GalleryWeightedLegendPositionItem
        Inherits DevExpress.XtraBars.RibbonGalleryBarItem
    End Class

End Namespace
