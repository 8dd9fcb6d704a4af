' Stands in for the DevExpress type DevExpress.XtraScheduler.UI.PrintRibbonPageGroup (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler.UI

    ''' <summary>Ribbon page group of the scheduler.</summary>
    Public Class PrintRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

End Namespace
