' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.RibbonPageCategoryCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>Page categories of a ribbon.</summary>
    Public Class RibbonPageCategoryCollection
        Inherits DevExpress.Utils.StandInCollection(Of RibbonPageCategory)
    End Class

End Namespace
