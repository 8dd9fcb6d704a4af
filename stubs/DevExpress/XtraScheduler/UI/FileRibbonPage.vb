' Stands in for the DevExpress type DevExpress.XtraScheduler.UI.FileRibbonPage (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler.UI

    ''' <summary>Ribbon page of the scheduler.</summary>
    Public Class FileRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

End Namespace
