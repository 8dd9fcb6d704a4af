' Stands in for the DevExpress type DevExpress.XtraScheduler.UI.ChangeAppointmentReminderItem (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler.UI

    ''' <summary>Ribbon editor command item of the scheduler (a plain edit item).</summary>
    Public Class ChangeAppointmentReminderItem
        Inherits DevExpress.XtraBars.BarEditItem
    End Class

End Namespace
