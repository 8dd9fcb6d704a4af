' Stands in for the DevExpress type DevExpress.XtraScheduler.UI.DeleteAppointmentsItem (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler.UI

    ''' <summary>Ribbon drop-down command item of the scheduler (a plain sub-menu item).</summary>
    Public Class DeleteAppointmentsItem
        Inherits DevExpress.XtraBars.BarSubItem
    End Class

End Namespace
