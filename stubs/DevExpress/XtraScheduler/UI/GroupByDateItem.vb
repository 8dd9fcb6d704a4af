' Stands in for the DevExpress type DevExpress.XtraScheduler.UI.GroupByDateItem (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler.UI

    ''' <summary>Ribbon command item of the scheduler (a plain bar button).</summary>
    Public Class GroupByDateItem
        Inherits DevExpress.XtraBars.BarButtonItem
    End Class

End Namespace
