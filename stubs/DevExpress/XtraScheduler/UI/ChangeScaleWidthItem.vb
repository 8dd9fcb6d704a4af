' Stands in for the DevExpress type DevExpress.XtraScheduler.UI.ChangeScaleWidthItem (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler.UI

    ''' <summary>Ribbon editor command item of the scheduler (a plain edit item).</summary>
    Public Class ChangeScaleWidthItem
        Inherits DevExpress.XtraBars.BarEditItem

        Public Property UseCommandCaption As Boolean
    End Class

End Namespace
