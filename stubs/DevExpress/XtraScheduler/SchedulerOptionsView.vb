' Stands in for the DevExpress type DevExpress.XtraScheduler.SchedulerOptionsView (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler

    ''' <summary>Display settings of the scheduler.</summary>
    Public Class SchedulerOptionsView
        Public Property FirstDayOfWeek As FirstDayOfWeek = FirstDayOfWeek.SystemSettings
        Public Property ShowOnlyResourceAppointments As Boolean
    End Class

End Namespace
