' Stands in for the DevExpress type DevExpress.XtraScheduler.UI.ViewRibbonPage (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler.UI

    ''' <summary>Ribbon page of the scheduler.</summary>
    Public Class ViewRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

End Namespace
