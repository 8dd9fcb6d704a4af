' Stands in for the DevExpress type DevExpress.DashboardWin.Bars.MapSouthAmericaBarItem (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardWin.Bars

    ''' <summary>Ribbon command item of the dashboard designer (a plain bar button).</summary>
    Public Class MapSouthAmericaBarItem
        Inherits DevExpress.XtraBars.BarButtonItem
    End Class

End Namespace
