' Stands in for the DevExpress type DevExpress.XtraRichEdit.UI.GalleryChangeTableStyleItem (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit.UI

    ''' <summary>Ribbon gallery command item of the rich text editor (a plain gallery item).</summary>
    Public Class GalleryChangeTableStyleItem
        Inherits DevExpress.XtraBars.RibbonGalleryBarItem

        Public Property CurrentItem As DevExpress.XtraBars.Ribbon.GalleryItem
        Public Property PopupGallery As Object
        Public Property NewItemLink As Object
        Public Property ModifyItemLink As Object
        Public Property DeleteItemLink As Object
    End Class

End Namespace
