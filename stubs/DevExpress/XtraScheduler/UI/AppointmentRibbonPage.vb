' Stands in for the DevExpress type DevExpress.XtraScheduler.UI.AppointmentRibbonPage (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler.UI

    ''' <summary>Ribbon page of the scheduler.</summary>
    Public Class AppointmentRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

End Namespace
