' Stands in for the DevExpress type DevExpress.XtraScheduler.UsedAppointmentType (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler

    Public Enum UsedAppointmentType
        [None] = 0
        [Recurring] = 1
        [NonRecurring] = 2
        [All] = 3
        [Custom] = 4
    End Enum

End Namespace
