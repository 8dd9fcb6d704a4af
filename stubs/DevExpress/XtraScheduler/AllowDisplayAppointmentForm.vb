' Stands in for the DevExpress type DevExpress.XtraScheduler.AllowDisplayAppointmentForm (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler

    Public Enum AllowDisplayAppointmentForm
        [Auto] = 0
        [Always] = 1
        [Never] = 2
    End Enum

End Namespace
