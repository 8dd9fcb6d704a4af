' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.BackstageViewItemCollection (plain stand-in written from the program's calls).
Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>The entries of a backstage view.</summary>
    Public Class BackstageViewItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of BackstageViewItemBase)
    End Class

End Namespace
