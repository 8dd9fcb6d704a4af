' Stands in for the DevExpress type DevExpress.DashboardWin.Bars.ContentArrangementCountBarItem (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardWin.Bars

    ''' <summary>Ribbon editor command item of the dashboard designer (a plain edit item).</summary>
    Public Class ContentArrangementCountBarItem
        Inherits DevExpress.XtraBars.BarEditItem
    End Class

End Namespace
