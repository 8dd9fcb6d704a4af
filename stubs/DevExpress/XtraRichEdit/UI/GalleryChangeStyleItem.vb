' Stands in for the DevExpress type DevExpress.XtraRichEdit.UI.GalleryChangeStyleItem (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit.UI

    ''' <summary>Ribbon gallery command item of the rich text editor (a plain gallery item).</summary>
    Public Class GalleryChangeStyleItem
        Inherits DevExpress.XtraBars.RibbonGalleryBarItem
    End Class

End Namespace
