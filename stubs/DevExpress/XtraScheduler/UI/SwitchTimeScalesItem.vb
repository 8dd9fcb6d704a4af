' Stands in for the DevExpress type DevExpress.XtraScheduler.UI.SwitchTimeScalesItem (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler.UI

    ''' <summary>Ribbon toggle command item of the scheduler (a plain check item).</summary>
    Public Class SwitchTimeScalesItem
        Inherits DevExpress.XtraBars.BarCheckItem
    End Class

End Namespace
