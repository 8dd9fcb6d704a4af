' Stands in for the DevExpress type DevExpress.XtraScheduler.UI.CalendarToolsRibbonPageCategory (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler.UI

    ''' <summary>Contextual ribbon page category of the scheduler.</summary>
    Public Class CalendarToolsRibbonPageCategory
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageCategory

        Public Property Control As DevExpress.XtraScheduler.SchedulerControl
    End Class

End Namespace
