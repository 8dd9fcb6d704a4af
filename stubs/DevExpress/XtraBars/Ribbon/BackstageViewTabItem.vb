' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.BackstageViewTabItem (plain stand-in written from the program's calls).
Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>A tab of a backstage view showing its content control.</summary>
    Public Class BackstageViewTabItem
        Inherits BackstageViewItemBase

        Public Property ContentControl As BackstageViewClientControl
        Public Property Selected As Boolean
    End Class

End Namespace
