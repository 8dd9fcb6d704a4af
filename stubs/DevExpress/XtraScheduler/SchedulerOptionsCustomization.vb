' Stands in for the DevExpress type DevExpress.XtraScheduler.SchedulerOptionsCustomization (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler

    ''' <summary>What the user may change in the scheduler.</summary>
    Public Class SchedulerOptionsCustomization
        Public Property AllowAppointmentCopy As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentCreate As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentDelete As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentDrag As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentDragBetweenResources As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentEdit As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentResize As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentMultiSelect As Boolean = True
        Public Property AllowDisplayAppointmentForm As AllowDisplayAppointmentForm = AllowDisplayAppointmentForm.Auto
    End Class

End Namespace
