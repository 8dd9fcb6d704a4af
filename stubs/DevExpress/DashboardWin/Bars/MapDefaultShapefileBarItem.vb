' Stands in for the DevExpress type DevExpress.DashboardWin.Bars.MapDefaultShapefileBarItem (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardWin.Bars

    ''' <summary>Ribbon drop-down command item of the dashboard designer (a plain sub-menu item).</summary>
    Public Class MapDefaultShapefileBarItem
        Inherits DevExpress.XtraBars.BarSubItem
    End Class

End Namespace
