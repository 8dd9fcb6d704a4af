' Stands in for the DevExpress type DevExpress.XtraScheduler.WorkWeekView (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler

    ''' <summary>Settings of the work week view.</summary>
    Public Class WorkWeekView
        Inherits DayView
    End Class

End Namespace
