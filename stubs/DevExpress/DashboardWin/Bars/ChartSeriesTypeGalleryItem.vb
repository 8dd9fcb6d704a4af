' Stands in for the DevExpress type DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardWin.Bars

    ''' <summary>Gallery entry of the dashboard designer.</summary>
    Public Class ChartSeriesTypeGalleryItem
        Inherits DevExpress.XtraBars.Ribbon.GalleryItem

        Public Property SeriesTypeCaption As String = ""
    End Class

End Namespace
