' Stands in for the DevExpress type DevExpress.XtraScheduler.SchedulerGroupType (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler

    Public Enum SchedulerGroupType
        [None] = 0
        [Date] = 1
        [Resource] = 2
    End Enum

End Namespace
