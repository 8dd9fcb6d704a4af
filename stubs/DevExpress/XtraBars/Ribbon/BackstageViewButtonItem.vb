' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.BackstageViewButtonItem (plain stand-in written from the program's calls).
Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>A button of a backstage view.</summary>
    Public Class BackstageViewButtonItem
        Inherits BackstageViewItemBase
    End Class

End Namespace
