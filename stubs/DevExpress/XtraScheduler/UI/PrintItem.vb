' Stands in for the DevExpress type DevExpress.XtraScheduler.UI.PrintItem (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler.UI

    ''' <summary>Ribbon command item of the scheduler (a plain bar button).</summary>
    Public Class PrintItem
        Inherits DevExpress.XtraBars.BarButtonItem
    End Class

End Namespace
