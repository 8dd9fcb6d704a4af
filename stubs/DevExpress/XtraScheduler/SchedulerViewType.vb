' Stands in for the DevExpress type DevExpress.XtraScheduler.SchedulerViewType (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler

    Public Enum SchedulerViewType
        [Day] = 0
        [Week] = 1
        [Month] = 2
        [Timeline] = 3
        [WorkWeek] = 4
        [Gantt] = 5
        [FullWeek] = 6
        [Agenda] = 7
        [Year] = 8
    End Enum

End Namespace
