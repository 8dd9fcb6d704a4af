' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.BackstageViewItemImageOptions (plain stand-in written from the program's calls).
Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>Images of a backstage view item by state.</summary>
    Public Class BackstageViewItemImageOptions
        Public ReadOnly Property ItemNormal As New DevExpress.Utils.ImageOptions()
    End Class

End Namespace
